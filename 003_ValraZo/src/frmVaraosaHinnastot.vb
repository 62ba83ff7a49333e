''' <summary>
''' Shows the spare-part price list from tblHinnastot in a grid, narrows it by part name or code,
''' and copies the selected rows to stock through Tietokanta. It can also empty the whole list after
''' a Yes/No confirmation, then reload the grid.
''' </summary>
Public Class frmVaraosaHinnastot

    Private Sub frmVaraosavarasto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Rows are added with the navigator's Add new (Mono, frmAjoneuvoRekisteri).
        Me.DataGridView1.AllowUserToAddRows = False
        Cursor = Cursors.WaitCursor
        Me.TblHinnastotTableAdapter.Fill(Me.ValraZoDataSet.tblHinnastot)
        ' Offsets the form 40 px right and 60 px down from FrmMDIpää.
        Left = FrmMDIpää.Left + 40
        Top = FrmMDIpää.Top + 60
        Cursor = Cursors.Default
    End Sub

    Private Sub btnSulje_Click(sender As Object, e As EventArgs) Handles btnSulje.Click

    End Sub

    Private Sub btnHae_Click(sender As Object, e As EventArgs) Handles btnHae.Click
        ' The two checks are independent; if neither option is checked, the table keeps its
        ' current rows.
        If optNimike.Checked Then
            Me.TblHinnastotTableAdapter.FillByNimike(Me.ValraZoDataSet.tblHinnastot, txtOsa.Text)
        End If
        If optNumero.Checked Then
            Me.TblHinnastotTableAdapter.FillByKoodi(Me.ValraZoDataSet.tblHinnastot, txtOsa.Text)
        End If
    End Sub

    Private Sub btnKopioi_Click(sender As Object, e As EventArgs) Handles btnKopioi.Click
        Dim rivit As Long = 0

        For Each rivi As DataGridViewRow In DataGridView1.SelectedRows
            ' The value of the eighth cell (index 7) of each selected row is passed as text.
            Tietokanta.KopioiHinnstostaVarastoon(rivi.Cells(7).Value.ToString)
            rivit += 1
        Next

        ' With no rows selected, the message reports 0.
        MessageBox.Show("Kopioitiin " & rivit.ToString & " riviä!", "ValraZo")
    End Sub

    Private Sub btnPoistaKaikki_Click(sender As Object, e As EventArgs) Handles btnPoistaKaikki.Click
        If MessageBox.Show("Koko varaosahinnasto tyhjennetään, kaikki tieto poistuu! Tätä ei voi perua, haluatko jatkaa?", "Hinnaston tyhjennys", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Cursor = Cursors.WaitCursor
            Tietokanta.TyhjennäHinnasto()

            ' Refilling after the delete leaves the grid showing the emptied table.
            Me.TblHinnastotTableAdapter.Fill(Me.ValraZoDataSet.tblHinnastot)
            Cursor = Cursors.Default
        End If
    End Sub
End Class
