''' <summary>
''' Loads the customer, company and car tables and the invoice, work and parts rows for the invoice
''' row in Lasku.LaskuRivi into ValraZoDataSet, then shows them as a report in ReportViewer1 beside
''' the main window.
''' </summary>
Public Class frmTulostaKustannusarvio


    Private Sub frmTulostaKustannusarvio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.tblAsiakkaatTableAdapter.Fill(Me.ValraZoDataSet.tblAsiakkaat)
        ' The invoice, work and parts rows are filtered by Lasku.LaskuRivi, so that value must be
        ' set before this form opens.
        Me.tblLaskutTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblLaskut, Lasku.LaskuRivi)
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
        Me.tblTyöerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblTyöerittely, Lasku.LaskuRivi)
        Me.tblAutotTableAdapter.Fill(Me.ValraZoDataSet.tblAutot)
        Me.tblOsaerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblOsaerittely, Lasku.LaskuRivi)
        ' Also filtered by Asiakas.MaNro, just as the next line also uses Auto.Rivi.
        Me.tblLaskunbAsiakkaatTableAdapter.FillByMA(Me.ValraZoDataSet.tblLaskunbAsiakkaat, Lasku.LaskuRivi, Asiakas.MaNro)
        Me.tblLaskunAutotTableAdapter.Fill(Me.ValraZoDataSet.tblLaskunAutot, Lasku.LaskuRivi, Auto.Rivi)
        '------------------------------------------------
        '   Raportin asetukset
        '------------------------------------------------
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' External images are enabled before the refresh, so the rendered report can show them.
        Me.ReportViewer1.RefreshReport()

        'sijoitetaan lomake suhteessa pääikkunaan

        Me.Left = FrmMDIpää.Left + 40
        ' The form sits 40 pixels right of and 60 pixels below the main window's top-left corner.
        Me.Top = FrmMDIpää.Top + 60

        Me.ReportViewer1.RefreshReport()

        Me.ReportViewer1.RefreshReport()


    End Sub
End Class
