' Fills ValraZoDataSet's tblAsiakasrekisteri table before refreshing ReportViewer2, so the report
' renders the loaded rows.
Imports Microsoft.Reporting.WinForms

Public Class frmTulostaAsiakasrekisteri

    Private Sub frmTulostaAsiakasrekisteri_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        tblAsiakasrekisteriTableAdapter.Fill(Me.ValraZoDataSet.tblAsiakasrekisteri)
        Me.ReportViewer2.RefreshReport()

        ' Offsets this form 40 pixels right and 60 pixels down from FrmMDIpää's position.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

    End Sub

End Class
