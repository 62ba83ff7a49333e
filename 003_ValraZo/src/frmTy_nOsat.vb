''' <summary>
''' Loads data through HaeVaraosat and HaeTyönOsat on opening, then each button calls a routine
''' keyed by lblTyöRivi's text and reloads the lower grid with HaeTyönOsat so it shows the stored
''' result.
''' </summary>
Public Class frmTyönOsat
    Private Sub frmTyönOsat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = frmMDIpää.Left + 40
        Me.Top = frmMDIpää.Top + 60

        HaeVaraosat()
        HaeTyönOsat(lblTyöRivi.Text)

    End Sub

    Private Sub btnLisää_Click(sender As Object, e As EventArgs) Handles btnLisää.Click
        Dim n As Integer
        n = dgvOmatVaraosat.CurrentRow.Index

        ' Column 7 of the selected row identifies the part; Convert.ToString turns an empty cell
        ' into an empty string.
        LisääTyönOsa(lblTyöRivi.Text, Convert.ToString(dgvOmatVaraosat(7, n).Value))

        HaeTyönOsat(lblTyöRivi.Text)

    End Sub

    Private Sub btnPoista_Click(sender As Object, e As EventArgs) Handles btnPoista.Click
        Dim n As Integer
        n = dgvTyönVaraosat.CurrentRow.Index

        PoistaTyönOsa(lblTyöRivi.Text, Convert.ToString(dgvTyönVaraosat(7, n).Value))

        HaeTyönOsat(lblTyöRivi.Text)

    End Sub

    Private Sub btnTallenna_Click(sender As Object, e As EventArgs) Handles btnTallenna.Click
        Dim n As Integer

        ' Stops at RowCount - 2, so with 5 rows n runs 0 to 3 and the last row is never saved.
        For n = 0 To dgvTyönVaraosat.RowCount - 2
            TallennaTyönOsat(Convert.ToString(dgvTyönVaraosat(5, n).Value), lblTyöRivi.Text, Convert.ToString(dgvTyönVaraosat(7, n).Value))
        Next

        HaeTyönOsat(lblTyöRivi.Text)

    End Sub

End Class
