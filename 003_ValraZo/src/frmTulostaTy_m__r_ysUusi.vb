Option Explicit On
Option Strict On

Public Class frmTulostaTyömääräysUusi
    Private Sub frmTulostaTyömääräysUusi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any failing Fill is skipped silently, so the report can still render with some tables
        ' empty.
        On Error Resume Next

        Me.tblAsiakkaatTableAdapter.Fill(Me.ValraZoDataSet.tblAsiakkaat)
        Me.tblLaskutTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblLaskut, Lasku.LaskuRivi)
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
        ' The TyoRiveja and OsaRiveja settings are passed as extra query parameters.
        Me.tblTyöerittelyTableAdapter.FillByTyömääräys(Me.ValraZoDataSet.tblTyöerittely, Lasku.LaskuRivi, My.Settings.TyoRiveja, My.Settings.OsaRiveja)
        Me.tblAutotTableAdapter.Fill(Me.ValraZoDataSet.tblAutot)
        Me.tblOsaerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblOsaerittely, Lasku.LaskuRivi)
        Me.tblLaskunAutotTableAdapter.Fill(Me.ValraZoDataSet.tblLaskunAutot, Lasku.LaskuRivi, Auto.Rivi)
        Me.tblLaskunbAsiakkaatTableAdapter.FillByMA(Me.ValraZoDataSet.tblLaskunbAsiakkaat, Lasku.LaskuRivi, Asiakas.MaNro)

        ' Set before refreshing so the report can load images from outside the report.
        ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.RefreshReport()
        Me.Left = FrmMDIpää.Left + 40 : Me.Top = FrmMDIpää.Top + 60
        Me.ReportViewer1.RefreshReport()
    End Sub

End Class
