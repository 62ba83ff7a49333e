''' <summary>
''' Shows the ValraZo_kayttoohje.mht user guide from the company and assembly folders under
''' application data in a browser control offset from the MDI parent.
''' </summary>
Public Class frmSelain


    Private Sub frmSelain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strTiedostonimi As String = "file:///" & System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.AssemblyName & "\ValraZo_kayttoohje.mht"
        Me.Left = (FrmMDIpää.Left + 40)
        Me.Top = (FrmMDIpää.Top + 60)
        WebBrowser1.Navigate(strTiedostonimi)
    End Sub
End Class
