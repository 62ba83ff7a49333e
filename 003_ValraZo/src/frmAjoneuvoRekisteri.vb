Public Class frmAjoneuvoRekisteri

    Private Sub frmAjoneuvoRekisteri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without the new-row line while rows arrive: Mono's grid otherwise starts a new row of its own
        ' at the first one and shows none of them.
        Me.DataGridView1.AllowUserToAddRows = False
        Me.TblAutotTableAdapter.Fill(Me.ValraZoDataSet.tblAutot)
        Me.DataGridView1.AllowUserToAddRows = True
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
