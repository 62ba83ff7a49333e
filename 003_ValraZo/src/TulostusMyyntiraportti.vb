' On load, fills the sales report data for the month and year entered on frmMyyntiraportti, passes
' the same values as report parameters, then places this form offset from FrmMDIpää.
Imports Microsoft.Reporting.WinForms
Public Class TulostusMyyntiraportti
    Private Sub TulostusMyyntiraportti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Convert.ToDecimal throws if either field is empty or not numeric, so loading stops here.
        Me.qryMyyntiraporttiTableAdapter.Fill(Me.ValraZoDataSet.qryMyyntiraportti, Convert.ToDecimal(frmMyyntiraportti.cboKuukausi.Text), Convert.ToDecimal(frmMyyntiraportti.txtVuosi.Text))


        Dim parameters As New List(Of ReportParameter)()
        parameters.Add(New ReportParameter("Kuukausi", frmMyyntiraportti.cboKuukausi.Text))
        parameters.Add(New ReportParameter("Vuosi", frmMyyntiraportti.txtVuosi.Text))
        Me.ReportViewer1.LocalReport.SetParameters(parameters)

        Me.ReportViewer1.RefreshReport()
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
        Me.ReportViewer1.RefreshReport()
    End Sub

End Class
