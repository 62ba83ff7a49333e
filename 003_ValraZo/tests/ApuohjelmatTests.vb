' The Apuohjelmat and Tietoja menus: the invoices' VAT recalculated, deleted parts brought
' back from a ;-file, the registration that refuses a key and removes a stored one, the
' previous version's restorer started, the about box, and the program's end from the
' menu and after the idle time.
Public Class ApuohjelmatTests

    ' ---- the invoices' VAT recalculated ----

    <Fact>
    Public Sub KorjaaLaskujenAlvt_LaskeeOsienJaToidenAlvitLaskuille()
        Ohjelma.Aja("ApuohjelmatTests.KorjaaAlvt")
    End Sub

    Public Shared Sub KorjaaAlvt()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("INSERT INTO tblLaskut (Valmis, ALV_nolla, Maksettu, ALV_eur) VALUES (0, 0, 0, 99); INSERT INTO tblLaskut (Valmis, ALV_nolla, Maksettu, ALV_eur) VALUES (0, 0, 0, 99)")
        Dim laskut = Ohjelma.Kysely("SELECT Rivi FROM tblLaskut ORDER BY Rivi").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))).ToArray()
        ' Parts with a VAT percent, or none given, count; a part at 0 % does not; every labour row counts.
        Ohjelma.Kysely("INSERT INTO tblOsaerittely (Laskurivi, ALV, AlvPro) VALUES (@p0, 12.40, 24); INSERT INTO tblOsaerittely (Laskurivi, ALV, AlvPro) VALUES (@p0, 1.10, NULL);" &
                       "INSERT INTO tblOsaerittely (Laskurivi, ALV, AlvPro) VALUES (@p0, 5.00, 0); INSERT INTO tblTyöerittely (Laskurivi, ALV) VALUES (@p0, 24.00)", laskut(0))
        Ohjelma.Vastaukset("haluatko jatkaa?") = "Yes"
        ikkuna.LaskeALVtUudelleenToolStripMenuItem.PerformClick()
        Assert.Equal({37.5D, 0D}, Ohjelma.Kysely("SELECT ALV_eur FROM tblLaskut ORDER BY Rivi").Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))))
        Assert.Equal("ALVn korjaus: Laskenta on valmis.", Ohjelma.Viestit.Last())
    End Sub

    ' ---- deleted parts rows back from a ;-file ----

    <Fact>
    Public Sub PalautaPoistetutVaraosarivit_TuoRivitVarastoon()
        Ohjelma.Aja("ApuohjelmatTests.PalautaVaraosarivit")
    End Sub

    Public Shared Sub PalautaVaraosarivit()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' Koodi;Nimike;Yksikköhinta;Yksikkö;Toimittaja;Määrä;Netto;(unread);KuvaPolku, with a header;
        ' a row without a name is counted but not stored. The file is read in the system's code page.
        Dim polku = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "varaosat.csv")
        File.WriteAllLines(polku, {"Koodi;Varaosanimike;Yksikköhinta;Yksikkö;Toimittaja;Määrä;Netto;x;KuvaPolku",
                                   "K-1;Kytkinsarja 'iso';199,00;kpl;Oma;2;150,00;;file:///kuvat/k1.png",
                                   "K-2; ;5;kpl;Oma;1;4;;"}, Text.Encoding.Default)
        Ohjelma.Tiedostodialogissa(AddressOf ikkuna.PalautaPoistetutVaraosarivitToolStripMenuItem.PerformClick, polku)
        Assert.Equal({"K-1|Kytkinsarja ""iso""|199,00|kpl|Oma|2|150,00|file:///kuvat/k1.png"},
                     Ohjelma.Kysely("SELECT Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Toimittaja, Määrä, Netto, KuvaPolku FROM tblVaraosaVarasto").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        Assert.Equal(": Tuotiin 3 riviä", Ohjelma.Viestit.Last())
    End Sub

    ' ---- registration ----

    <Fact>
    Public Sub Rekisterointi_HylkaaAvaimenJaPoistaaTallennetun()
        Ohjelma.Aja("ApuohjelmatTests.Rekisterointi")
    End Sub

    Public Shared Sub Rekisterointi()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim kokeilu = Ohjelma.Kysely("SELECT Demopvm, Demopvm2 FROM tblYritys").Rows(0).ItemArray
        Ohjelma.Dialogissa(Of frmRekisteröi)(AddressOf ikkuna.RekisteröiToolStripMenuItem.PerformClick,
            Sub(f)
                Assert.True(f.OK_Button.Enabled)
                f.TunnusTextBox.Text = "Autokorjaamo Oy"
                f.LisenssiTextBox.Text = "ABCDE-FGHJK-LMNPR-STVWX-YZ012-3"
                f.OK_Button.PerformClick()
            End Sub)
        ' Refused with the program's own message; nothing stored, the trial goes on.
        Assert.Equal("Rekisteröinti ei onnistunut!", Ohjelma.Viestit.Last().Split({": "}, 2, StringSplitOptions.None)(1))
        Assert.Equal({"", ""}, Ohjelma.Kysely("SELECT ISNULL(Tunnus, ''), ISNULL(Lisenssi, '') FROM tblYritys").Rows(0).ItemArray.Select(Function(o) o.ToString()))
        Assert.Equal(kokeilu, Ohjelma.Kysely("SELECT Demopvm, Demopvm2 FROM tblYritys").Rows(0).ItemArray)
        Assert.Equal("", GetSetting("ValraZo", "Param", "Lisenssi", ""))
        ' A key stored earlier (its check is not made here) is removed from the database, the
        ' registry and the settings.
        Dim salattu = New Salaus(Muuttujat.key, Muuttujat.iv).Encrypt("ABCD-EFGH")
        Ohjelma.Kysely("UPDATE tblYritys SET Tunnus = @p0, Lisenssi = @p1", "Autokorjaamo Oy", salattu)
        SaveSetting("ValraZo", "Param", "Lisenssi", salattu)
        Global.ValraZo.My.MySettings.Default.Lisenssi = salattu
        Ohjelma.Vastaukset("poistaa lisenssin") = "Yes"
        Ohjelma.Dialogissa(Of frmRekisteröi)(AddressOf ikkuna.RekisteröiToolStripMenuItem.PerformClick,
            Sub(f)
                Assert.Equal("ABCD-EFGH", f.LisenssiTextBox.Text)
                Assert.False(f.OK_Button.Enabled)
                f.btnPoistaLisenssi.PerformClick()
            End Sub)
        Assert.Equal({"", ""}, Ohjelma.Kysely("SELECT ISNULL(Tunnus, ''), ISNULL(Lisenssi, '') FROM tblYritys").Rows(0).ItemArray.Select(Function(o) o.ToString()))
        Assert.Equal("", GetSetting("ValraZo", "Param", "Lisenssi", "x"))
        Assert.Equal("", Global.ValraZo.My.MySettings.Default.Lisenssi)
        Assert.Equal(": Lisenssi on poistettu, tulostaminen ei ole mahdollista!", Ohjelma.Viestit.Last())
    End Sub

    ' ---- the previous version's restorer, the about box ----

    <Fact>
    Public Sub PalautaEdellinenOhjelmaversio_KaynnistaaPalautaWanhan()
        Ohjelma.Aja("ApuohjelmatTests.PalautaWanha")
    End Sub

    Public Shared Sub PalautaWanha()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' As start.sh: a program started by a backslash path finds its assemblies here.
        Environment.SetEnvironmentVariable("MONO_PATH", AppDomain.CurrentDomain.BaseDirectory)
        ikkuna.PalautaEdellinenOhjelmaversioToolStripMenuItem.PerformClick()
        Dim wanha As Process = Nothing
        Ohjelma.Odota(Function()
                          wanha = Process.GetProcesses().FirstOrDefault(Function(p) Komentorivi(p.Id).Contains("PalautaWanha.exe"))
                          Return wanha IsNot Nothing
                      End Function)
        Try
            ' It stays up with its window, waiting for the user.
            Dim loppu = Date.Now.AddSeconds(3)
            Ohjelma.Odota(Function() Date.Now > loppu OrElse wanha.HasExited)
            Assert.False(wanha.HasExited)
        Finally
            If Not wanha.HasExited Then wanha.Kill()
        End Try
    End Sub

    Private Shared Function Komentorivi(id As Integer) As String
        Try
            Return File.ReadAllText("/proc/" & id & "/cmdline")
        Catch
            Return ""
        End Try
    End Function

    <Fact>
    Public Sub TietojaOhjelmasta_NayttaaNimenVersionJaTekijan()
        Ohjelma.Aja("ApuohjelmatTests.TietojaOhjelmasta")
    End Sub

    Public Shared Sub TietojaOhjelmasta()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Dialogissa(Of frmTietoja)(AddressOf ikkuna.TietojaOhjelmastaToolStripMenuItem.PerformClick,
            Sub(f)
                ' The running program's title: here the tests' own exe.
                Assert.Equal("ValraZo.Tests", f.LabelProductName.Text)
                Assert.Equal("Versio " & Muuttujat.VersioNro, f.LabelVersion.Text)
                Assert.Equal("Copyright © 2014-" & Date.Now.Year & " IT-Apu Norrivex", f.LabelCopyright.Text)
            End Sub)
        Assert.Matches("^\d+\.\d+\.\d+\.\d+$", Muuttujat.VersioNro)
    End Sub

    ' ---- "Lopeta ohjelma" and the idle exit: the program ends (seen as the child's exit) ----

    <Fact>
    Public Sub LopetaOhjelma_PaattaaOhjelman()
        Dim tuloste = Ohjelma.Aja("ApuohjelmatTests.LopetaOhjelma")
        ' Ended in the menu's handler: the scenario did not go on, nor the harness print its messages.
        Assert.EndsWith("Lopetetaan" & vbLf, tuloste.Replace(vbCrLf, vbLf))
    End Sub

    Public Shared Sub LopetaOhjelma()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Console.WriteLine("Lopetetaan")
        Console.Out.Flush()
        ikkuna.LopetaOhjelmaToolStripMenuItem.PerformClick()
        Throw New Exception("Ohjelma ei loppunut")
    End Sub

    <Fact>
    Public Sub Joutoaika_SulkeeOhjelmanAsetuksenJalkeen()
        Ohjelma.Aja("ApuohjelmatTests.Joutoaika")
    End Sub

    Public Shared Sub Joutoaika()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' A second past the default three hours: nothing happens.
        Dim loppu = Date.Now.AddSeconds(1.5)
        Ohjelma.Odota(Function() Date.Now > loppu)
        Assert.True(ikkuna.Visible)
        ' The IdleTime setting (hours) at 0: the next tick without input closes the program.
        Directory.CreateDirectory(Muuttujat.Datapolku)
        ikkuna.AsetuksetToolStripMenuItem.PerformClick()
        Dim asetukset = Global.ValraZo.My.MyProject.Forms.frmAsetukset
        Ohjelma.Odota(Function() asetukset.Visible)
        ' The form shows nothing the first time (it has no copy of the settings yet): all filled in.
        asetukset.radPalvelin.Checked = True
        asetukset.txtPalvelin.Text = Global.ValraZo.My.MySettings.Default.Palvelin
        asetukset.txtTietokanta.Text = Global.ValraZo.My.MySettings.Default.Tietokanta
        asetukset.txtKäyttäjätunnus.Text = Global.ValraZo.My.MySettings.Default.Käyttäjätunnus
        asetukset.txtSalasana.Text = Global.ValraZo.My.MySettings.Default.Salasana
        asetukset.txtTyoRiveja.Text = "8"
        asetukset.txtOsaRiveja.Text = "16"
        asetukset.txtIdleTime.Text = "0"
        asetukset.OK_Button.PerformClick()
        Ohjelma.Odota(Function() Application.OpenForms.Count = 0)
    End Sub

End Class
