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
    Private Shared ReadOnly Hoidetut As New HashSet(Of Form)
    ''' <summary>The dialogs that Dialogissa acted on, in the order they first opened.</summary>
    Private Shared ReadOnly Dialogit As New List(Of Form)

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
            ' Mono finalizes the forms still alive at exit, and a dialog finalized after its owner or
            ' owned forms lays them out from the finalizer thread, which fails: the dialogs are
            ' disposed before, the newest first.
            Dialogit.AsEnumerable().Reverse().ToList().ForEach(Sub(f) f.Dispose())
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

    ' Runs on a timer, also inside the modal loops of message boxes and dialogs. Mono's MessageBox is a
    ' managed form with its text in msgbox_text.
    Private Shared Sub Vastaa(sender As Object, e As EventArgs)
        For Each lomake In Application.OpenForms.Cast(Of Form)().Where(Function(l) l.GetType().Name = "MessageBoxForm" AndAlso l.Visible AndAlso Not Hoidetut.Contains(l)).ToList()
            Hoidetut.Add(lomake)
            Dim teksti = CStr(lomake.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(lomake))
            Viestit.Add(lomake.Text & ": " & teksti)
            Dim napit = lomake.Controls.OfType(Of Button)().ToList()
            Dim vastaus = Vastaukset.FirstOrDefault(Function(v) teksti.Contains(v.Key)).Value
            Dim nappi = If(napit.FirstOrDefault(Function(b) b.Text = vastaus),
                           If(napit.FirstOrDefault(Function(b) b.Text = "OK"), napit.First(Function(b) b.Text = "No")))
            nappi.BeginInvoke(New MethodInvoker(AddressOf nappi.PerformClick))
        Next
    End Sub

    ''' <summary>
    ''' Opens the dialog T by avaa (a click), runs toimi in it once it is ready, then closes it and
    ''' returns when it has closed. The dialog is the first form of type T that shows during avaa, so a
    ''' default instance that the program shows again is acted on again, and a dialog that opens from
    ''' another one is acted on by a Dialogissa inside the other's toimi. Ready is: no message box open
    ''' and valmis holds (a Load that pumps messages may still be running when the form shows). A
    ''' failure in toimi, or a dialog not ready in 20 s, fails the caller.
    ''' </summary>
    Public Shared Sub Dialogissa(Of T As Form)(avaa As Action, toimi As Action(Of T), Optional valmis As Func(Of T, Boolean) = Nothing)
        Dim näkyvät = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToList()
        Dim dialogi As T = Nothing, suljettu = False, virhe As Exception = Nothing, loppu As Date
        Dim ajastin As New Timer With {.Interval = 50}
        AddHandler ajastin.Tick,
            Sub()
                If dialogi Is Nothing Then
                    dialogi = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso Not näkyvät.Contains(f) AndAlso f.GetType().Name <> "MessageBoxForm")
                    If dialogi Is Nothing Then Return
                    loppu = Date.Now.AddSeconds(20)
                End If
                Dim valmiina = (valmis Is Nothing OrElse valmis(dialogi)) AndAlso Not Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = "MessageBoxForm")
                If Not valmiina AndAlso Date.Now < loppu Then Return
                ajastin.Dispose()
                If Not Dialogit.Contains(dialogi) Then Dialogit.Add(dialogi)
                Try
                    If Not valmiina Then Throw New TimeoutException("valmis")
                    toimi(dialogi)
                Catch ex As Exception
                    virhe = ex
                End Try
                dialogi.Close()
                suljettu = True
            End Sub
        ajastin.Start()
        avaa()
        Odota(Function() suljettu AndAlso Not dialogi.Visible)
        If virhe IsNot Nothing Then Throw New Exception(GetType(T).Name & ": " & virhe.Message, virhe)
    End Sub

    ''' <summary>
    ''' Opens a file dialog by avaa (a click) and answers it with the file polku and its Open or Save
    ''' button. Mono's FileDialog shows a form of its own that holds the dialog (owner), and fills its
    ''' file list from a thread of its own, which fails when the dialog has closed before it has done:
    ''' the dialog is answered once the list is there.
    ''' </summary>
    Public Shared Sub Tiedostodialogissa(avaa As Action, polku As String)
        Const Kentat = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim kenttä = Function(f As Form, nimi As String) GetType(FileDialog).GetField(nimi, Kentat).GetValue(f.GetType().GetField("owner", Kentat).GetValue(f))
        Dialogissa(Of Form)(avaa,
            Sub(f)
                CType(kenttä(f, "fileNameComboBox"), ComboBox).Text = polku
                CType(kenttä(f, "openSaveButton"), Button).PerformClick()
            End Sub,
            Function(f) TypeOf f.GetType().GetField("owner", Kentat)?.GetValue(f) Is FileDialog AndAlso CType(kenttä(f, "mwfFileView"), ListView).Items.Count > 0)
    End Sub

    ''' <summary>The controls inside kontrolli, at every depth, each before those inside it.</summary>
    Public Shared Function Kaikki(kontrolli As Control) As IEnumerable(Of Control)
        Return kontrolli.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Kaikki(c)))
    End Function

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

    ''' <summary>Raises a grid's cell event (CellClick, CellDoubleClick) on a row, as a click does.</summary>
    Public Shared Sub Klikkaa(taulukko As DataGridView, tapahtuma As String, rivi As Integer)
        taulukko.CurrentCell = taulukko.Rows(rivi).Cells(1)
        taulukko.GetType().GetMethod("On" & tapahtuma, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(taulukko, {New DataGridViewCellEventArgs(1, rivi)})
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
