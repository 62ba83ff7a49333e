' On load, fills the dataset tables for the row LaskuRivi plus tblYritys, passes strLaskuOtsikko
' as the Otsikko parameter, routes subreport data through YleisetApurit, renders the report and
' places the form relative to FrmMDIpää.
Imports Microsoft.Reporting.WinForms
Public Class frmTulostaLaskuPankkisiirrolla

    Private Sub frmTulostaLaskuPankkisiirrolla_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim OtsikkoParameter As New ReportParameter("Otsikko", strLaskuOtsikko)
        Dim ArrParameters() As ReportParameter = {OtsikkoParameter}

        'Lasku
        Me.qryLaskuntiedotRaportilleTableAdapter.Fill(Me.ValraZoDataset.qryLaskuntiedotRaportille, LaskuRivi)
        Me.tblTyöerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataset.tblTyöerittely, LaskuRivi)
        Me.tblOsaerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataset.tblOsaerittely, LaskuRivi)
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)

        ' Attached before RefreshReport, because subreports request their data while the report
        ' renders.
        AddHandler ReportViewer1.LocalReport.SubreportProcessing, AddressOf YleisetApurit.PankkisiirtoSubreportEventHandler

        ReportViewer1.LocalReport.EnableExternalImages = True

        ReportViewer1.LocalReport.SetParameters(ArrParameters)

        ReportViewer1.RefreshReport()

        ' The offsets are added to FrmMDIpää's position, so the form opens 40 right and 60 below
        ' it.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

        ReportViewer1.RefreshReport()

    End Sub
End Class
