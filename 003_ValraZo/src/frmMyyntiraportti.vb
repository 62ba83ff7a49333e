''' <summary>
''' The period of the sales report: a date range for TulostaMyyntirapsa (txtAlku, txtLoppu) or a
''' month and year for TulostusMyyntiraportti (cboKuukausi, txtVuosi). Both reports read these
''' controls from this form's default instance.
''' </summary>
Public Class frmMyyntiraportti

    Private Sub frmMyyntiraportti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The defaults are the previous month, as in FrmLaskutCSV.
        Dim alku As Date = New Date(Date.Today.Year, Date.Today.Month, 1).AddMonths(-1)
        txtAlku.Text = alku.ToString("d.M.yyyy")
        txtLoppu.Text = alku.AddMonths(1).AddDays(-1).ToString("d.M.yyyy")
        cboKuukausi.Text = alku.Month.ToString
        txtVuosi.Text = alku.Year.ToString
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
    End Sub

    Private Sub btnAikavali_Click(sender As Object, e As EventArgs) Handles btnAikavali.Click
        TulostaMyyntirapsa.ShowDialog()
    End Sub

    Private Sub btnKuukausi_Click(sender As Object, e As EventArgs) Handles btnKuukausi.Click
        TulostusMyyntiraportti.ShowDialog()
    End Sub

End Class
