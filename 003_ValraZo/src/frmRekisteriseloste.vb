' Loads tblYritys into the dataset and then refreshes ReportViewer2 so the report draws from that
' data.
Imports Microsoft.Reporting

Public Class frmRekisteriseloste

    Private Sub frmRekisteriseloste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)

        Me.ReportViewer2.RefreshReport()
    End Sub
End Class
