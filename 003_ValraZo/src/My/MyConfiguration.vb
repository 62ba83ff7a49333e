' Stand-in for one member of System.Configuration.ConfigurationManager: OpenExeConfiguration, whose
' FilePath frmAsetukset and the backup copy as the user's settings file. Under Mono it names another
' file than the one My.Settings is saved in; Mono's settings provider keeps that in
' LocalApplicationData\<company>\<exe>_Url_<SHA-1 of the exe's URL>\user.config. This answers as
' .NET does, with the file the settings are in.
Imports System.Configuration
Imports System.Reflection

Public Class ConfigurationManager

    Public Shared Function OpenExeConfiguration(ByVal userLevel As ConfigurationUserLevel) As Configuration
        If Type.GetType("Mono.Runtime") Is Nothing OrElse userLevel = ConfigurationUserLevel.None Then
            Return System.Configuration.ConfigurationManager.OpenExeConfiguration(userLevel)
        End If
        Dim exe As Assembly = Assembly.GetEntryAssembly()
        Dim hash As Byte() = Security.Cryptography.SHA1.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(exe.EscapedCodeBase))
        Dim company As String = CType(Attribute.GetCustomAttribute(exe, GetType(AssemblyCompanyAttribute)), AssemblyCompanyAttribute).Company
        Dim file As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), company,
            AppDomain.CurrentDomain.FriendlyName & "_Url_" & String.Concat(hash.Select(Function(b) b.ToString("x2"))), "user.config")
        Dim map As New ExeConfigurationFileMap With {.ExeConfigFilename = exe.Location & ".config", .RoamingUserConfigFilename = file, .LocalUserConfigFilename = file}
        Return System.Configuration.ConfigurationManager.OpenMappedExeConfiguration(map, userLevel)
    End Function

End Class
