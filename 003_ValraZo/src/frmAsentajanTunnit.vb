''' <summary>
''' On load, fills AsentajanTunnit with the rows for Muuttujat.Asentaja, refreshes the report and
''' places the form below and right of FrmMDIpää.
''' </summary>
Public Class frmAsentajanTunnit

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.AsentajanTunnitTableAdapter.FillByNimi(Me.ValraZoDataSet.AsentajanTunnit, Muuttujat.Asentaja)
        Me.ReportViewer1.RefreshReport()

        'Vaihdetaan lomakkeen paikka
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

        Me.ReportViewer1.RefreshReport()
    End Sub

End Class
