''' <summary>
''' On load, fills the report tables for the current Lasku and Auto rows, then offsets the form from
''' FrmMDIpää.
''' </summary>
Public Class frmLisätiedot

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.tblLaskutTableAdapter.Fill(Me.ValraZoDataSet.tblLaskut)
        ' Lasku.LaskuRivi and Auto.Rivi must both be set before this form opens, because they
        ' choose the rows.
        Me.tblLaskunAutotTableAdapter.Fill(Me.ValraZoDataSet.tblLaskunAutot, Lasku.LaskuRivi, Auto.Rivi)
        Me.tblLaskutTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblLaskut, Lasku.LaskuRivi)
        Me.ReportViewer1.RefreshReport()

        'Vaihdetaan lomakkeen paikka
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

    End Sub

End Class
