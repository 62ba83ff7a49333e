''' <summary>
''' Displays Gmail.pdf from the company and assembly folder under the user's ApplicationData, placed
''' 40 pixels right of and 60 below frmMDIpää.
''' </summary>
Public Class frmGmailOhje

    Private Sub frmGmailOhje_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim polku As String = "file:///" + Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" + My.Application.Info.CompanyName + "\" + My.Application.Info.AssemblyName & "\Gmail.pdf"

        Me.Left = frmMDIpää.Left + 40
        Me.Top = frmMDIpää.Top + 60

        WebBrowser1.Navigate(polku)
    End Sub
End Class
