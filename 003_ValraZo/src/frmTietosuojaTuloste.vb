''' <summary>
''' Loading fills tblYritys and, when AsiakasRivi is non-empty, copies it into txtAsNro and reuses
''' the button handler, which fills qryTietosuoja for that number and refreshes ReportViewer2.
''' </summary>
Public Class frmTietosuojaTuloste

    Private Sub frmTietosuojaTuloste_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
        If AsiakasRivi <> "" Then
            txtAsNro.Text = AsiakasRivi
            btnNaytaTiedot_Click(sender, e)
        End If

        ' Offsets the form 40 right and 60 below FrmMDIpää's top-left corner.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

        Me.ReportViewer2.RefreshReport()
    End Sub

    Private Sub btnNaytaTiedot_Click(sender As Object, e As EventArgs) Handles btnNaytaTiedot.Click
        ' Empty or non-numeric text is skipped, as CLng would throw on it.
        If Not IsNumeric(txtAsNro.Text) Then Exit Sub
        Me.qryTietosuojaTableAdapter.Fill(Me.ValraZoDataSet.qryTietosuoja, CLng(txtAsNro.Text))

        Me.ReportViewer2.RefreshReport()
    End Sub
End Class
