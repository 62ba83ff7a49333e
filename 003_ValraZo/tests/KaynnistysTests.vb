' The program's start (FrmMDIpää_Load): the schema upgrade on a new database and again on the same
' one, the company data, payment methods and mechanics it reads, the trial check and the idle timer.
Public Class KaynnistysTests

    <Fact>
    Public Sub Kaynnistys_PaivittaaKannanJaLukeePerustiedot_KahdestiSamaanKantaan()
        Dim kanta = "T" & Guid.NewGuid().ToString("N")
        Dim koti = Path.Combine(Path.GetTempPath(), "ValraZo.Tests." & kanta)
        Try
            Ohjelma.Aja("KaynnistysTests.EnsimmainenKaynnistys", kanta, koti)
            Ohjelma.Aja("KaynnistysTests.ToinenKaynnistys", kanta, koti)
        Finally
            Directory.Delete(koti, True)
        End Try
    End Sub

    Public Shared Sub EnsimmainenKaynnistys()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' The idle timer ticks once a second (GetLastInputInfo through the Win32 stand-in).
        Dim loppu = Date.Now.AddSeconds(1.5)
        Ohjelma.Odota(Function() Date.Now > loppu)
        Assert.Equal({"ValraZo: Olisiko aika tehdä varmuuskopiointi?"}, Ohjelma.Viestit)
        Assert.True(Perus.LisenssiOK)
        Assert.Equal(1L, Perus.Seuraavanro)
        ' The tables and columns that the start-up creates and adds.
        Ohjelma.Kysely("SELECT Koodi, Työnimike, Yksikkö, Ahinta FROM tblOmatTyöt")
        Ohjelma.Kysely("SELECT TyöRivi, OsaRivi, Määrä FROM tblOmienTöidenOsat")
        Ohjelma.Kysely("SELECT KuvaPolku, Hälytysraja, Tuoteryhmä, Hylly FROM tblVaraosaVarasto")
        Ohjelma.Kysely("SELECT Koodi, Viivakoodi FROM tblHinnastot")
        Ohjelma.Kysely("SELECT VirtuaaliViivakoodi, Viivakoodi, AlvPro FROM tblLaskut")
        Ohjelma.Kysely("SELECT AlkuAika, LoppuAika, Asentaja FROM tblAjanvaraus")
        ' The trial's dates are set 30 days ahead on the first start.
        Assert.Equal(Date.Today.AddDays(30), CDate(Ohjelma.Kysely("SELECT Demopvm FROM tblYritys").Rows(0)(0)).Date)
        Ohjelma.Kysely("INSERT INTO tblMaksutavat (Tapa) VALUES (@p0); INSERT INTO tblAsentajat (Tunnus) VALUES (@p1); UPDATE tblYritys SET Nimi = @p2",
                       "Käteinen", "Matti", "Autokorjaamo Oy")
    End Sub

    Public Shared Sub ToinenKaynnistys()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Assert.Equal({"ValraZo: Olisiko aika tehdä varmuuskopiointi?"}, Ohjelma.Viestit)
        Assert.True(Perus.LisenssiOK)
        Assert.Contains("Käteinen", ikkuna.cboMaksutapa.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        Assert.Contains("Matti", ikkuna.cboAsentaja.Items.Cast(Of Object).Select(Function(o) o.ToString()))
    End Sub

    ' An exception that no handler takes, such as "Add new" twice in Maksutavat (the empty key),
    ' shows Windows Forms' exception dialog, as the start-up sets it: Ignore goes on, Abort quits.
    <Fact>
    Public Sub KasittelematonPoikkeus_DialogiJatkaaTaiLopettaa()
        Dim tuloste = Ohjelma.Aja("KaynnistysTests.KasittelematonPoikkeus")
        Assert.Contains("Ignore: jatkuu", tuloste)
        Assert.DoesNotContain("Abort: jatkuu", tuloste)
    End Sub

    Public Shared Sub KasittelematonPoikkeus()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' The application framework raises Startup as the program starts.
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnStartup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(Global.ValraZo.My.MyProject.Application, {New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))})
        ikkuna.AsetuksetToolStripMenuItem.PerformClick()
        Dim asetukset = Global.ValraZo.My.MyProject.Forms.frmAsetukset
        Ohjelma.Odota(Function() asetukset.Visible)
        Dim poikkeus As Exception = Nothing
        Ohjelma.Dialogissa(Of frmMaksutavat)(AddressOf asetukset.btnMaksutavat.PerformClick,
            Sub(m)
                m.BindingNavigatorAddNewItem.PerformClick()
                poikkeus = Record.Exception(AddressOf m.BindingNavigatorAddNewItem.PerformClick)
            End Sub)
        Assert.IsType(Of NoNullAllowedException)(poikkeus)
        ' The message loop hands such an exception to Application.OnThreadException.
        For Each nappi In {"Ignore", "Abort"}
            Ohjelma.Dialogissa(Of ThreadExceptionDialog)(Sub() Application.OnThreadException(poikkeus),
                Sub(d)
                    Assert.Contains(Ohjelma.Kaikki(d), Function(c) c.Text.Contains(poikkeus.Message))
                    Ohjelma.Kaikki(d).OfType(Of Button)().Single(Function(b) b.Text.Replace("&", "") = nappi).PerformClick()
                End Sub)
            Assert.True(ikkuna.Visible)
            Console.WriteLine(nappi & ": jatkuu")
        Next
    End Sub

End Class
