Imports System.ServiceProcess
Imports System.IO
Imports System.Environment
Imports System.Xml

Public NotInheritable Class SplashScreen1
    Private Sub SplashScreen1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim dataDirectory As String = GetFolderPath(SpecialFolder.ApplicationData) & "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.AssemblyName
        Dim Polkunimi As String = GetFolderPath(SpecialFolder.LocalApplicationData)

        ' Set the text of the version information
        Dim doc As New XmlDocument
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        ' From here on every error is ignored, so a missing or differently shaped manifest, a
        ' failed delete or service start never stops the splash.
        On Error Resume Next
        ' Reads the version attribute from the second child node of the executable's .manifest
        ' file; if that fails, the version text stays as it is.
        doc.Load(Application.ExecutablePath & ".manifest")
        Version.Text = doc.ChildNodes.Item(1).ChildNodes.Item(0).Attributes.GetNamedItem("version").Value
        Copyright.Text = "Copyright © 2014-" & Date.Now.Year.ToString & " IT-Apu Norrivex"

        ' The EkaKerta.txt marker makes the database folder delete happen once, because the marker
        ' is removed once the folder is gone.
        If My.Computer.FileSystem.FileExists(dataDirectory & "\EkaKerta.txt") Then
            'Poistetaan kopioitu tietokanta
            Directory.Delete(Polkunimi & "\Microsoft\Microsoft SQL Server Data\KORJAAMOSQL", True)
            If Not Directory.Exists(Polkunimi & "\Microsoft\Microsoft SQL Server Data\KORJAAMOSQL") Then My.Computer.FileSystem.DeleteFile(dataDirectory & "\EkaKerta.txt")
        End If

        StartService()

    End Sub

    ''' <summary>
    ''' Acts only when the service is Stopped. It runs "net stop" and then "net start" elevated
    ''' through "runas", which raises a consent prompt. Neither process is waited for before
    ''' sc.Start, and errors are ignored.
    ''' </summary>
    Private Sub StartService()

        'SQL-palvelimen käynnistäminen
        Using sc As New ServiceController("SQL Server (KORJAAMOSQL)")

            Dim psi As New System.Diagnostics.ProcessStartInfo
            Dim psi2 As New System.Diagnostics.ProcessStartInfo

            psi.Verb = "runas"
            psi.FileName = "cmd.exe"
            psi.Arguments = "/c net stop MSSQL$KORJAAMOSQL"
            psi2.Verb = "runas"
            psi2.FileName = "cmd.exe"
            psi2.Arguments = "/c net start MSSQL$KORJAAMOSQL"

            If sc.Status = ServiceControllerStatus.Stopped Then
                'Start the service if the current status is stopped.
                Try
                    If sc.Status = ServiceControllerStatus.Paused Then
                        'Continue a service after it is paused.
                        sc.Continue()
                    Else
                        Using p As System.Diagnostics.Process = System.Diagnostics.Process.Start(psi)
                        End Using
                        Using p2 As System.Diagnostics.Process = System.Diagnostics.Process.Start(psi2)
                        End Using
                        'Start a service immediately. 
                        sc.Start()
                    End If
                Catch ex As Exception

                End Try
            End If
        End Using

    End Sub

End Class
