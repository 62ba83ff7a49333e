' Stand-in for one member of Visual Basic's My.Computer: Registry.GetValue. Under Mono the
' framework's RegistryProxy.GetValue returns the default value when the key is missing; on .NET it
' returns Nothing, which FrmMDIpää_Load tests for. This answers as .NET does.
Imports Microsoft.Win32

Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property Registry As New MyRegistry

        Friend Class MyRegistry
            ''' <summary>
            ''' Nothing when the key is missing; the default when only the value is missing.
            ''' </summary>
            Public Function GetValue(ByVal keyName As String, ByVal valueName As String, ByVal defaultValue As Object) As Object
                Dim hive As RegistryKey
                Select Case keyName.Substring(0, keyName.IndexOf("\")).ToUpperInvariant()
                    Case "HKEY_LOCAL_MACHINE"
                        hive = Microsoft.Win32.Registry.LocalMachine
                    Case "HKEY_CURRENT_USER"
                        hive = Microsoft.Win32.Registry.CurrentUser
                    Case Else
                        hive = Microsoft.Win32.Registry.Users
                End Select
                Using key As RegistryKey = hive.OpenSubKey(keyName.Substring(keyName.IndexOf("\") + 1))
                    If key Is Nothing Then Return Nothing
                    Return key.GetValue(valueName, defaultValue)
                End Using
            End Function
        End Class
    End Class
End Namespace
