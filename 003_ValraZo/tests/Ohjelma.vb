Imports System.Data.SqlClient
Imports System.Reflection
Imports Microsoft.Win32

' Runs ValraZo's jobs as the program itself runs them. Under dotnet test on Mono the test host stands
' in Application.ExecutablePath, and ValraZo reads its version from the manifest beside its own exe
' (the rest of FrmMDIpää_Load depends on it), so each test runs its scenario in a child process of
' this assembly (Main below, beside ValraZo.Tests.exe.manifest). The child has HOME, the AppData
' folders and Mono's machine registry in a temporary folder of its own, and a database catalog of its
' own on the SQL Server stand-in that test.sh starts (VALRAZO_TEST_SQL_PORT).
Partial Public Class Ohjelma

    ''' <summary>
    ''' Runs the Shared Sub named "Class.Method" of this assembly in a child process on the catalog
    ''' given (a new one when Nothing) and returns what it wrote; fails the test when it fails.
    ''' </summary>
    Public Shared Function Aja(skenaario As String, Optional tietokanta As String = Nothing, Optional koti As String = Nothing) As String
        Dim juuri = If(koti, Path.Combine(Path.GetTempPath(), "ValraZo.Tests." & Guid.NewGuid().ToString("N")))
        Directory.CreateDirectory(juuri)
        Try
            Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ValraZo.Tests.exe")
            Dim start As New ProcessStartInfo("mono", """" & exe & """ " & skenaario & " " & If(tietokanta, "T" & Guid.NewGuid().ToString("N"))) With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True,
                .WorkingDirectory = juuri}
            start.EnvironmentVariables("HOME") = juuri
            start.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(juuri, "config")
            start.EnvironmentVariables("XDG_DATA_HOME") = Path.Combine(juuri, "data")
            start.EnvironmentVariables("MONO_REGISTRY_PATH") = Path.Combine(juuri, "registry")
            start.EnvironmentVariables("MONO_IOMAP") = "all"
            start.EnvironmentVariables("LANG") = "fi_FI"
            Using lapsi = Process.Start(start)
                Dim tuloste = lapsi.StandardOutput.ReadToEndAsync()
                Dim virheet = lapsi.StandardError.ReadToEndAsync()
                If Not lapsi.WaitForExit(180000) Then lapsi.Kill()
                lapsi.WaitForExit()
                Assert.True(lapsi.ExitCode = 0, skenaario & ":" & vbLf & tuloste.Result & virheet.Result)
                Return tuloste.Result
            End Using
        Finally
            If koti Is Nothing Then Directory.Delete(juuri, True)
        End Try
    End Function

    ' ---- The child ----

    ''' <summary>Message boxes shown so far, as "title: text".</summary>
    Public Shared ReadOnly Viestit As New List(Of String)
    ''' <summary>Answers to message boxes, by a part of their text; others get OK, or else No.</summary>
    Public Shared ReadOnly Vastaukset As New Dictionary(Of String, String)
    Private Shared ReadOnly Toimet As New List(Of Tuple(Of Type, Action(Of Form)))
    Private Shared ReadOnly Hoidetut As New HashSet(Of Form)

    Public Shared Function Main(args As String()) As Integer
        Dim tulos = 1
        Console.OutputEncoding = Text.Encoding.UTF8
        Try
            ' The SQL Server instance is installed (001's job is tested on its own).
            Registry.LocalMachine.CreateSubKey("Software\Microsoft\Microsoft SQL Server\Instance Names\SQL").SetValue("KORJAAMOSQL", "MSSQL11.KORJAAMOSQL")
            ' The program's server mode, pointed at the stand-in.
            With Global.ValraZo.My.MySettings.Default
                .radValinta = "Palvelin"
                .Palvelin = "127.0.0.1," & Environment.GetEnvironmentVariable("VALRAZO_TEST_SQL_PORT")
                .Tietokanta = args(1)
                .Käyttäjätunnus = "sa"
                .Salasana = "valrazo"
            End With
            Vastaukset("Olisiko aika tehdä varmuuskopiointi?") = "No"
            Dim vastaaja As New Timer With {.Interval = 100}
            AddHandler vastaaja.Tick, AddressOf Vastaa
            vastaaja.Start()
            Dim nimi = args(0).Split("."c)
            Dim metodi = GetType(Ohjelma).Assembly.GetTypes().Single(Function(t) t.Name = nimi(0)).GetMethod(nimi(1))
            metodi.Invoke(Nothing, Nothing)
            tulos = 0
        Catch ex As TargetInvocationException
            Console.WriteLine(ex.InnerException.ToString())
        Catch ex As Exception
            Console.WriteLine(ex.ToString())
        End Try
        Console.WriteLine(String.Join(vbLf, Viestit))
        Console.Out.Flush()
        Environment.Exit(tulos)
        Return tulos
    End Function

    ''' <summary>Runs toimi on each form of type T that opens from now on (modal dialogs too).</summary>
    Public Shared Sub Kun(Of T As Form)(toimi As Action(Of T))
        Toimet.Add(Tuple.Create(Of Type, Action(Of Form))(GetType(T), Sub(f) toimi(CType(f, T))))
    End Sub

    ' Runs on a timer, also inside the modal loops of message boxes and dialogs. Mono's MessageBox is a
    ' managed form with its text in msgbox_text. A click is queued with BeginInvoke, so a dialog that it
    ' opens is answered too.
    Private Shared Sub Vastaa(sender As Object, e As EventArgs)
        For Each lomake In Application.OpenForms.Cast(Of Form)().ToList()
            If Hoidetut.Contains(lomake) OrElse Not lomake.Visible Then Continue For
            If lomake.GetType().Name = "MessageBoxForm" Then
                Hoidetut.Add(lomake)
                Dim teksti = CStr(lomake.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(lomake))
                Viestit.Add(lomake.Text & ": " & teksti)
                Dim napit = lomake.Controls.OfType(Of Button)().ToList()
                Dim vastaus = Vastaukset.FirstOrDefault(Function(v) teksti.Contains(v.Key)).Value
                Dim nappi = If(napit.FirstOrDefault(Function(b) b.Text = vastaus),
                               If(napit.FirstOrDefault(Function(b) b.Text = "OK"), napit.First(Function(b) b.Text = "No")))
                nappi.BeginInvoke(New MethodInvoker(AddressOf nappi.PerformClick))
            Else
                For Each toimi In Toimet.Where(Function(t) t.Item1.IsInstanceOfType(lomake)).ToList()
                    Hoidetut.Add(lomake)
                    Dim f = lomake
                    lomake.BeginInvoke(New MethodInvoker(Sub() toimi.Item2.Invoke(f)))
                Next
            End If
        Next
    End Sub

    ''' <summary>Starts the main window as the program does (its Load runs) and returns it.</summary>
    Public Shared Function Pääikkuna() As FrmMDIpää
        Dim ikkuna = Global.ValraZo.My.MyProject.Forms.FrmMDIpää
        ikkuna.Show()
        Odota(Function() ikkuna.Visible)
        Return ikkuna
    End Function

    ''' <summary>Pumps the message loop until ehto holds (at most 20 s).</summary>
    Public Shared Sub Odota(ehto As Func(Of Boolean))
        Dim loppu = Date.Now.AddSeconds(20)
        Do Until ehto()
            If Date.Now > loppu Then Throw New TimeoutException("Odota")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Application.DoEvents()
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does (OnLeave, OnLostFocus, ...).</summary>
    Public Shared Sub Laukaise(kontrolli As Control, tapahtuma As String)
        kontrolli.GetType().GetMethod("On" & tapahtuma, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kontrolli, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Reads the program's database (the test's own SQL, values as parameters @p0, @p1, ...).</summary>
    Public Shared Function Kysely(sql As String, ParamArray arvot() As Object) As DataTable
        Using yhteys As New SqlConnection(Global.ValraZo.Perus.ConnectionStr), komento As New SqlCommand(sql, yhteys)
            For i = 0 To arvot.Length - 1
                komento.Parameters.AddWithValue("@p" & i, arvot(i))
            Next
            Dim taulu As New DataTable
            yhteys.Open()
            taulu.Load(komento.ExecuteReader())
            Return taulu
        End Using
    End Function

End Class
