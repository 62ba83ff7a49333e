''' <summary>
''' On load, fills qryKaikkienAsentajienTunnit with no filter and shows it in ReportViewer1.
''' </summary>
Public Class frmKaikkienAsentajienTunnit

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.qryKaikkienAsentajienTunnitTableAdapter.Fill(Me.ValraZoDataSet.qryKaikkienAsentajienTunnit)

        Me.ReportViewer1.RefreshReport()
    End Sub

End Class
