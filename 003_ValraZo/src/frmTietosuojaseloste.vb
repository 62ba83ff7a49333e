''' <summary>
''' Offsets itself from FrmMDIpää, fills tblYritys, then refreshes ReportViewer2 to render it.
''' </summary>
Public Class frmTietosuojaseloste
    Private Sub frmTietosuojaseloste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)

        Me.ReportViewer2.RefreshReport()
    End Sub
End Class
