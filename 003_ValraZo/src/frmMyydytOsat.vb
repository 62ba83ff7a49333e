Imports System.Data.SqlClient

''' <summary>
''' "Myydyt varaosat": the parts rows of the invoices dated in the chosen period.
''' </summary>
Public Class frmMyydytOsat

    Private Sub frmMyydytOsat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The defaults are the previous month, as in FrmLaskutCSV.
        Dim alku As Date = New Date(Date.Today.Year, Date.Today.Month, 1).AddMonths(-1)
        txtAlku.Text = alku.ToString("d.M.yyyy")
        ' The end is the last day of that month: from 1.2.2026, one month on and one day back
        ' gives 28.2.2026, so month lengths and leap years come out right.
        txtLoppu.Text = alku.AddMonths(1).AddDays(-1).ToString("d.M.yyyy")
        ' The form opens offset from the main window's corner rather than at a fixed screen
        ' position.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
    End Sub

    Private Sub btnNäytä_Click(sender As Object, e As EventArgs) Handles btnNäytä.Click
        Dim connect As New SqlConnection(Perus.ConnectionStr)
        Try
            Dim command As New SqlCommand
            command.CommandTimeout = 600
            command.CommandText = "SELECT tblLaskut.Laskunumero, tblLaskut.Laskunpvm, tblOsaerittely.Kuvaus, tblOsaerittely.Määrä, " &
                "tblOsaerittely.Yksikkö, tblOsaerittely.Veloitus, tblOsaerittely.AleProsentti, tblOsaerittely.Yhteensä " &
                "FROM tblOsaerittely INNER JOIN tblLaskut ON tblOsaerittely.Laskurivi = tblLaskut.Rivi " &
                "WHERE tblLaskut.Laskunpvm >= @alkaen AND tblLaskut.Laskunpvm <= @paattyen " &
                "ORDER BY tblLaskut.Laskunpvm, tblLaskut.Laskunumero, tblOsaerittely.Rivi"
            command.Connection = connect
            ' Both bounds drop any time part, so both are midnight. The end bound therefore takes
            ' an invoice on the last day only if its Laskunpvm time is 00:00.
            command.Parameters.Add("@alkaen", SqlDbType.DateTime).Value = CDate(txtAlku.Text).Date
            command.Parameters.Add("@paattyen", SqlDbType.DateTime).Value = CDate(txtLoppu.Text).Date
            Dim taulu As New DataTable
            ' Fill opens the closed connection itself and closes it again. Each click binds a new
            ' table, so the grid shows only the latest period.
            Dim adapter As New SqlDataAdapter(command)
            adapter.Fill(taulu)
            OsatDataGridView.DataSource = taulu
        Catch ex As Exception
            ' A date text that CDate cannot read lands here too. The grid then keeps whatever it
            ' showed before.
            MessageBox.Show(ex.Message, "Virhe_MyydytOsat")
        Finally
            connect.Close()
        End Try
    End Sub

End Class
