' Fills the dataset with one invoice's rows, work lines, part lines, linked customer and car, plus
' the full customer, car and company tables, then shows them in an A4 print-layout report placed
' beside the MDI parent.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Drawing.Printing 'Kay lapi jo tuon paperName:ssa
Imports Microsoft.Reporting.WinForms


Public Class frmTulostaKuittiUusi

   Private Sub frmTulostaKuittiUusi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

      Me.tblAsiakkaatTableAdapter.Fill(Me.ValraZoDataSet.tblAsiakkaat)
      ' Invoice-specific tables are filtered by Lasku.LaskuRivi, so it must be set before the form
      ' loads.
      Me.tblLaskutTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblLaskut, Lasku.LaskuRivi)
      Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
      Me.tblTyöerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblTyöerittely, Lasku.LaskuRivi)
      Me.tblAutotTableAdapter.Fill(Me.ValraZoDataSet.tblAutot)
      Me.tblOsaerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblOsaerittely, Lasku.LaskuRivi)
      ' Filtered by both the invoice row and Asiakas.MaNro.
      Me.tblLaskunbAsiakkaatTableAdapter.FillByMA(Me.ValraZoDataSet.tblLaskunbAsiakkaat, Lasku.LaskuRivi, Asiakas.MaNro)
      Me.tblLaskunAutotTableAdapter.Fill(Me.ValraZoDataSet.tblLaskunAutot, Lasku.LaskuRivi, Auto.Rivi)

      ReportViewer1.LocalReport.EnableExternalImages = True
      ' PaperSize takes hundredths of an inch, so 210 mm gives 826.77, rounded to 827, and 297 mm
      ' gives 1169.
      Dim psize As New PaperSize("A4", CInt(210 / 25.4 * 100), CInt(297 / 25.4 * 100)) 'mm->inch->100=dpi
      psize.PaperName = PaperKind.A4.ToString

      ReportViewer1.PrinterSettings.DefaultPageSettings.PaperSize = psize
      ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
      ReportViewer1.ZoomMode = ZoomMode.Percent
      ReportViewer1.ZoomPercent = 99

      ReportViewer1.RefreshReport()

      ' Offsets the form from the MDI parent's top-left corner.
      Me.Left = FrmMDIpää.Left + 40
      Me.Top = FrmMDIpää.Top + 60

      ReportViewer1.RefreshReport()

   End Sub


End Class
