Imports System.IO
Imports Xunit

' Form1 copies over ValraZo.exe in the folder of Application.ExecutablePath, which under dotnet test on Mono
' is the test host in the SDK's folder. So the job runs in a child process: a copy of this assembly in a
' temporary folder (Driver.Main), with HOME and XDG_CONFIG_HOME (AppData, the VB registry) there too.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "PalautaWanha.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly program As String = Path.Combine(root, "program")
    Private ReadOnly appData As String = Path.Combine(root, "config")

    Public Sub New()
        ' The job ends every running ValraZo: none runs but the test's own.
        Assert.Empty(Process.GetProcessesByName("ValraZo"))
        Directory.CreateDirectory(program)
        File.WriteAllText(Path.Combine(program, "ValraZo.exe"), "current")
        Dim company = New ApplicationServices.AssemblyInfo(GetType(Form1).Assembly).CompanyName
        Dim archive = Path.Combine(appData, company, "ValraZo", "WanhatVersiot")
        Directory.CreateDirectory(archive)
        File.WriteAllText(Path.Combine(archive, "ValraZo_old.exe"), "old")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(root, True)
    End Sub

    ' Clicks "Tee wanhan palautus" in the child, answering the question with answer; returns the dialogs
    ' answered and the recorded WanhaPalautettu.
    Private Function Run(answer As String) As String
        Dim tests = AppDomain.CurrentDomain.BaseDirectory
        Dim driver = Path.Combine(program, "PalautaWanha.Tests.exe")
        File.Copy(Path.Combine(tests, "PalautaWanha.Tests.exe"), driver)
        Dim start As New ProcessStartInfo("mono", """" & driver & """ " & answer & " """ & tests & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        start.EnvironmentVariables("HOME") = root
        start.EnvironmentVariables("XDG_CONFIG_HOME") = appData
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Using child = Process.Start(start)
            Dim output = child.StandardOutput.ReadToEndAsync()
            Dim errors = child.StandardError.ReadToEndAsync()
            If Not child.WaitForExit(30000) Then child.Kill()
            child.WaitForExit()
            Assert.True(child.ExitCode = 0, output.Result & errors.Result)
            Return output.Result
        End Using
    End Function

    <Fact>
    Public Sub TeeWanhanPalautus_EndsValraZoCopiesChosenFileOverItAndRecordsDate()
        ' A ValraZo as start.sh starts it: a program hosted by bin/ValraZo (stubs/Launcher), the process "ValraZo".
        Dim tests = AppDomain.CurrentDomain.BaseDirectory
        Dim launcher = Path.Combine(tests, "..", "..", "..", "..", "..", "bin", "ValraZo")
        Dim valrazo = Process.Start(New ProcessStartInfo(launcher, """" & Path.Combine(tests, "PalautaWanha.Tests.exe") & """ odota") With {.UseShellExecute = False})
        Try
            Assert.True(Threading.SpinWait.SpinUntil(Function() Process.GetProcessesByName("ValraZo").Any(), 10000))
            Assert.Equal("PalautaWanha Yes" & vbLf & "PalautaWanha Open" & vbLf & "PalautaWanha OK" & vbLf &
                         "WanhaPalautettu=" & Now.ToString("d.M.yyyy"), Run("Yes"))
            Assert.True(valrazo.WaitForExit(10000))
        Finally
            If Not valrazo.HasExited Then valrazo.Kill()
        End Try
        Assert.Equal("old", File.ReadAllText(Path.Combine(program, "ValraZo.exe")))
    End Sub

    <Fact>
    Public Sub TeeWanhanPalautus_AnsweredNo_ChangesNothing()
        Assert.Equal("PalautaWanha No" & vbLf & "WanhaPalautettu=", Run("No"))
        Assert.Equal("current", File.ReadAllText(Path.Combine(program, "ValraZo.exe")))
    End Sub
End Class

' The child: args are the answer to the question and the folder of the built tests. Form1 runs in an
' AppDomain of its own, as under the test host, so My.Application.Info is PalautaWanha's. With "odota"
' it only waits, as a running ValraZo.
Public Module Driver
    Public Function Main(args As String()) As Integer
        If args(0) = "odota" Then Threading.Thread.Sleep(Threading.Timeout.Infinite)
        Dim domain = AppDomain.CreateDomain("PalautaWanha", Nothing, New AppDomainSetup With {.ApplicationBase = args(1)})
        domain.SetData("answer", args(0))
        domain.DoCallBack(AddressOf ClickRestore)
        Return 0
    End Function

    Private Sub ClickRestore()
        Dim answer = CStr(AppDomain.CurrentDomain.GetData("answer"))
        Using form As New Form1, timer As New Timer With {.Interval = 100}
            form.Show()
            AddHandler timer.Tick, Sub() AnswerDialogs(form, answer)
            timer.Start()
            CType(form.Controls("btnKopioi"), Button).PerformClick()
        End Using
        Console.Write("WanhaPalautettu=" & GetSetting("ValraZo", "Param", "WanhaPalautettu"))
    End Sub

    Private typedName As Boolean

    Private Function Descendants(control As Control) As IEnumerable(Of Control)
        Return control.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ' Mono's MessageBox and file dialog are managed forms. The file dialog gets the bare file name, so it
    ' opens the file only if it was opened in WanhatVersiot; shown again, it is cancelled.
    Private Sub AnswerDialogs(form As Form, answer As String)
        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
            Dim buttons = dialog.Controls.OfType(Of Button)()
            Dim button = buttons.FirstOrDefault(Function(b) b.Text = "Open")
            If button Is Nothing Then
                button = buttons.First(Function(b) b.Text = answer OrElse b.Text = "OK")
            ElseIf typedName Then
                button = buttons.First(Function(b) b.Text = "Cancel")
            ElseIf Not Descendants(dialog).OfType(Of ListView)().Any(Function(l) l.Items.Count > 0) Then
                Continue For ' Mono fills the file list from a thread of its own, which fails if the dialog closes first
            Else
                Dim fileName = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Text = "*.exe")
                If fileName IsNot Nothing Then fileName.Text = "ValraZo_old.exe"
                typedName = True
            End If
            Console.WriteLine(dialog.Text & " " & button.Text)
            button.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick)) ' after Tick, so a box it opens is answered too
        Next
    End Sub
End Module
