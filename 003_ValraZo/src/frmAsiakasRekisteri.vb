Public Class frmAsiakasRekisteri
    Private Sub frmAsiakasRekisteri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mono's grid shows the rows only when they arrive without its new-row line (frmAjoneuvoRekisteri).
        Me.DataGridView1.AllowUserToAddRows = False
        Me.TblAsiakkaatTableAdapter.Fill(Me.ValraZoDataSet.tblAsiakkaat)
        Me.DataGridView1.AllowUserToAddRows = True

        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        'TALLENTAA ASIAKASREKISTERIN PÄIVITYKSET

        Try
            ' Validate and EndEdit must run before Update, or the cell and row still being edited
            ' are not saved.
            Me.Validate()
            Me.TblAsiakkaatBindingSource.EndEdit()
            Me.TblAsiakkaatTableAdapter.Update(Me.ValraZoDataSet.tblAsiakkaat)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_TallennaAsiakasrekisteri")
        End Try
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        'Luo asiakkaille tietosuoja_raportin

        Try
            Dim i As Integer = DataGridView1.CurrentRow.Index
            ' Column 0 is the read-only Rivi column. Users can reorder columns, but that changes
            ' DisplayIndex, not Index, so this still reads Rivi.
            AsiakasRivi = Convert.ToString(DataGridView1.Item(0, i).Value)
            frmTietosuojaTuloste.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "DataGridView1_CellDoubleClick")
        End Try
    End Sub

    Private Sub PrintToolStripButton_Click(sender As Object, e As EventArgs) Handles PrintToolStripButton.Click
        frmTulostaAsiakasrekisteri.ShowDialog()
    End Sub

End Class
