''' <summary>
''' Loads sales report rows for the dates typed on frmMyyntiraportti's default instance, then shows
''' them in the report viewer with those same texts as parameters.
''' </summary>
Public Class TulostaMyyntirapsa

    Private Sub TulostaMyyntirapsa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CDate throws if either text box doesn't hold a date, so both must be valid before this
        ' form loads.
        Me.qryMyyntiraporttiTableAdapter.Fill(Me.ValraZoDataSet.qryMyyntiraportti, CDate(frmMyyntiraportti.txtAlku.Text), CDate(frmMyyntiraportti.txtLoppu.Text))

        Dim params(1) As Microsoft.Reporting.WinForms.ReportParameter
        params(0) = New Microsoft.Reporting.WinForms.ReportParameter("alku", frmMyyntiraportti.txtAlku.Text)
        params(1) = New Microsoft.Reporting.WinForms.ReportParameter("loppu", frmMyyntiraportti.txtLoppu.Text)

        Me.ReportViewer1.LocalReport.SetParameters(params)
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()

    End Sub
End Class
