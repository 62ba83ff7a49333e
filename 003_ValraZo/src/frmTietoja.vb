''' <summary>
''' About box: the program's title, version and copyright, as SplashScreen1 shows them.
''' </summary>
Public Class frmTietoja

    Private Sub frmTietoja_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Application.Info.Title <> "" Then
            LabelProductName.Text = My.Application.Info.Title
        Else
            LabelProductName.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        LabelVersion.Text = "Versio " & VersioNro
        LabelCopyright.Text = "Copyright © 2014-" & Date.Now.Year.ToString & " IT-Apu Norrivex"
    End Sub

End Class
