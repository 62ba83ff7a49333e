Public Class frmAjoneuvoRekisteri

    Private Sub frmAjoneuvoRekisteri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono's grid mishandles its new-row line: rows that arrive while it is shown stay hidden, and
        ' a new row started there adds another. Rows are added with the navigator's Add new.
        Me.DataGridView1.AllowUserToAddRows = False
        Me.TblAutotTableAdapter.Fill(Me.ValraZoDataSet.tblAutot)
        ' Opens 40 pixels right of and 60 below the main window.
        Me.Left = (My.Forms.FrmMDIpää.Left + 40)
        Me.Top = (My.Forms.FrmMDIpää.Top + 60)
    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        ' Validate and EndEdit commit the cell still being edited, or Update would not save it.
        Me.Validate()
        Me.TblAutotBindingSource.EndEdit()
        Me.TblAutotTableAdapter.Update(Me.ValraZoDataSet.tblAutot)

    End Sub
End Class
