Public Class frmAsentajat

    Private Sub TblAsentajatBindingNavigatorSaveItem_Click(sender As System.Object, e As System.EventArgs) Handles TblAsentajatBindingNavigatorSaveItem.Click
        ' Validate commits the cell being edited and EndEdit the current row; without both, the
        ' last change would not reach Update.
        Me.Validate()
        Me.TblAsentajatBindingSource.EndEdit()
        Me.TblAsentajatTableAdapter.Update(Me.ValraZoDataSet.tblAsentajat)

    End Sub

    Private Sub frmAsentajat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono's grid shows the rows only when they arrive without its new-row line (frmAjoneuvoRekisteri).
        Me.TblAsentajatDataGridView.AllowUserToAddRows = False
        Me.TblAsentajatTableAdapter.Fill(Me.ValraZoDataSet.tblAsentajat)
        Me.TblAsentajatDataGridView.AllowUserToAddRows = True
        Me.Left = My.Forms.FrmMDIpää.Left + 40
        Me.Top = My.Forms.FrmMDIpää.Top + 60
    End Sub

    Private Sub btnTunnit_Click(sender As Object, e As EventArgs) Handles btnTunnit.Click
        Try
            Dim rivi As Integer
            ' An empty grid has no CurrentRow; the Catch below shows that error.
            rivi = Me.TblAsentajatDataGridView.CurrentRow.Index

            ' Column 0 is bound to Tunnus. Asentaja must be set before the dialog opens.
            Muuttujat.Asentaja = Convert.ToString(Me.TblAsentajatDataGridView.Item(0, rivi).Value)

            My.Forms.frmAsentajanTunnit.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnTunnit_Click")
        End Try
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorDeleteItem.Click

        Dim rivi As Integer
        rivi = Me.TblAsentajatDataGridView.CurrentRow.Index
        Tietokanta.PoistaAsentaja(Convert.ToString(Me.TblAsentajatDataGridView.Item(0, rivi).Value))
        ' ClearBeforeFill empties the table before reloading it, so unsaved grid edits are
        ' discarded.
        Me.TblAsentajatTableAdapter.Fill(Me.ValraZoDataSet.tblAsentajat)

        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
