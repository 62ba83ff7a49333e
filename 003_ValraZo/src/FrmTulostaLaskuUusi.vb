''' <summary>
''' Loads the customer, company and car tables, plus the invoice, work, parts, invoice-customer and
''' invoice-car rows selected by Lasku.LaskuRivi, Asiakas.MaNro and Auto.Rivi, into ValraZoDataSet,
''' then renders them in ReportViewer1.
''' </summary>
Public Class frmTulostaLaskuUusi
    Private Sub frmTulostaLaskuUusi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.tblAsiakkaatTableAdapter.Fill(Me.ValraZoDataSet.tblAsiakkaat)
        ' The filtered fills need Lasku.LaskuRivi set before this form loads.
        Me.tblLaskutTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblLaskut, Lasku.LaskuRivi)
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
        Me.tblTyöerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblTyöerittely, Lasku.LaskuRivi)
        Me.tblAutotTableAdapter.Fill(Me.ValraZoDataSet.tblAutot)
        Me.tblOsaerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblOsaerittely, Lasku.LaskuRivi)
        Me.tblLaskunbAsiakkaatTableAdapter.FillByMA(Me.ValraZoDataSet.tblLaskunbAsiakkaat, Lasku.LaskuRivi, Asiakas.MaNro)
        Me.tblLaskunAutotTableAdapter.Fill(Me.ValraZoDataSet.tblLaskunAutot, Lasku.LaskuRivi, Auto.Rivi)

        ' Lets the local report load images from outside the report.
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.RefreshReport()

        ' Opens the form 40 pixels right of and 60 below FrmMDIpää's corner.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
