' Fills the dataset for one invoice row and the company, then renders it as a bank transfer report
' with the invoice title as its parameter.
Imports Microsoft.Reporting.WinForms

Public Class frmTulostaPankkisiirto_ALVerit

    Private Sub frmTulostaPankkisiirto_ALVerit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim pOtsikko = New ReportParameter("Otsikko", Muuttujat.strLaskuOtsikko)
        Dim params() As ReportParameter = {pOtsikko} 'Näin vain yksi parametri välitettävänä.

        ' Each invoice fill filters by Lasku.LaskuRivi, so that value must be set before this form
        ' loads.
        qryLaskuntiedotRaportilleTableAdapter.Fill(ValraZoDataSet.qryLaskuntiedotRaportille, Lasku.LaskuRivi)
        tblTyöerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblTyöerittely, Lasku.LaskuRivi)
        tblOsaerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblOsaerittely, Lasku.LaskuRivi)
        tblYritysTableAdapter.Fill(ValraZoDataSet.tblYritys)

        ' Attached before refreshing so subreport data requests raised while rendering reach the
        ' shared handler.
        AddHandler ReportViewer2.LocalReport.SubreportProcessing, New SubreportProcessingEventHandler(AddressOf YleisetApurit.PankkisiirtoSubreportEventHandler)
        Me.ReportViewer2.LocalReport.EnableExternalImages = True
        ReportViewer2.LocalReport.SetParameters(params)
        Me.ReportViewer2.RefreshReport()

        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
        ReportViewer2.RefreshReport()

    End Sub
End Class
