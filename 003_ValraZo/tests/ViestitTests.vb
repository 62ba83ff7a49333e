Imports System.Text.RegularExpressions

' E-mail, SMS and the invoice CSV export. The mail goes to the SMTP server
' that test.sh starts on loopback (VALRAZO_TEST_SMTP_PORT), which keeps each message as a file in
' VALRAZO_TEST_SMTP_DIR/new; the SMS modem is the stand-in on a pseudo-terminal linked as
' VALRAZO_TEST_MODEM (COM<n>), which writes what it was sent to VALRAZO_TEST_MODEM_LOG.
Partial Public Class Ohjelma

    ''' <summary>
    ''' The company's mail settings (as frmEmailSettings saves them) point at the test's SMTP server,
    ''' and its e-mail address, which every mail of the test is sent from, is the test's own; "Uusi"
    ''' reads them into the program. Call after Pääikkuna.
    ''' </summary>
    Public Shared Function Postiasetukset() As String
        Dim lähettäjä = Global.ValraZo.My.MySettings.Default.Tietokanta & "@korjaamo.example"
        Kysely("UPDATE tblYritys SET Nimi = @p0, Sähköposti = @p1, SMTP = @p2, Portti = @p3, Salaus = @p4, Allekirjoitus = @p5, IBAN = @p6",
               "Autokorjaamo Oy", lähettäjä, "127.0.0.1", Environment.GetEnvironmentVariable("VALRAZO_TEST_SMTP_PORT"), "Salaamaton",
               "Terveisin Autokorjaamo", "FI2112345600000785")
        Global.ValraZo.My.MyProject.Forms.FrmMDIpää.NewToolStripButton.PerformClick()
        Return lähettäjä
    End Function

    ''' <summary>
    ''' A finished invoice of the given date and number, made with parameterised SQL: the car
    ''' ABC-123, its owner who pays (GSM as given, e-mail maija@example.fi), one labour row
    ''' "Jarrujen huolto" and one parts row "Jarrupalat". With avaa it is loaded into the main window
    ''' as the user does, through "Hallinnoi laskuja" and "Valitse". Returns tblLaskut.Rivi.
    ''' </summary>
    Public Shared Function ViestiLasku(numero As Long, pvm As Date, Optional avaa As Boolean = True, Optional valmis As Boolean = True, Optional gsm As String = "0401234567") As Long
        Kysely("INSERT INTO tblAsiakkaat (AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, GSM, Sähköposti) VALUES (@p0, @p1, @p2, @p3, @p4, @p5); " &
               "INSERT INTO tblAutot (Rekisteritunnus, Merkki, Malli) VALUES (@p6, @p7, @p8)",
               "Maija Maksaja", "Kotikatu 1", "00100", "HELSINKI", gsm, "maija@example.fi", "ABC-123", "Volvo", "V70")
        Dim asiakas = CLng(Kysely("SELECT MAX(Rivi) FROM tblAsiakkaat").Rows(0)(0))
        Dim auto = CLng(Kysely("SELECT MAX(Rivi) FROM tblAutot").Rows(0)(0))
        Kysely("INSERT INTO tblLaskut (Valmis, Laskunpvm, Viitenumero, Eräpvm, Yhteensä_eur, ALV_eur, Laskutuslisä, ALV_nolla, Maksettu, Laskunumero, " &
               "TyötYhteensä_eur, OsatYhteensä_eur, Maksutapa, OmRivi, HaRivi, MaRivi, Autorivi, Maksaja, AlvPro) " &
               "VALUES (@p0, @p1, @p2, @p3, 124.00, 24.00, 0, 0, 0, @p4, 74.40, 49.60, 'Lasku', @p5, 0, @p5, @p6, 'OM', '24')",
               valmis, pvm, numero & "3", pvm.AddDays(14), numero, asiakas, auto)
        Dim rivi = CLng(Kysely("SELECT MAX(Rivi) FROM tblLaskut").Rows(0)(0))
        Kysely("INSERT INTO tblLaskunAutot (LaskuRivi, Rivi, Rekisteritunnus, Merkki, Malli) VALUES (@p0, @p1, 'ABC-123', 'Volvo', 'V70'); " &
               "INSERT INTO tblLaskunbAsiakkaat (LaskuRivi, AsiakasRivi, Rooli, AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, GSM, Sähköposti) " &
               "SELECT @p0, Rivi, 'OM', AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, GSM, Sähköposti FROM tblAsiakkaat WHERE Rivi = @p2; " &
               "INSERT INTO tblLaskunbAsiakkaat (LaskuRivi, AsiakasRivi, Rooli, AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, GSM, Sähköposti) " &
               "SELECT @p0, Rivi, 'MA', AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, GSM, Sähköposti FROM tblAsiakkaat WHERE Rivi = @p2; " &
               "INSERT INTO tblTyöerittely (Laskurivi, Rivi, Kuvaus, Määrä, Yksikkö, Veloitus, AleProsentti, Yhteensä, YhteensäALV, ALV, EiLaskulle, YhtEiAlv) VALUES (@p0, 1, 'Jarrujen huolto', 1.5, 'h', 49.60, 0, 74.40, 74.40, 14.40, '', 60); " &
               "INSERT INTO tblOsaerittely (Laskurivi, Rivi, Kuvaus, Määrä, Yksikkö, Veloitus, AleProsentti, Yhteensä, YhteensäALV, ALV, AlvPro, YhtEiAlv) VALUES (@p0, 1, 'Jarrupalat', 2, 'kpl', 24.80, 0, 49.60, 49.60, 9.60, 24, 40)",
               rivi, auto, asiakas)
        If avaa Then
            Dialogissa(Of frmValitseLasku)(AddressOf Global.ValraZo.My.MyProject.Forms.FrmMDIpää.HallinnoiLaskujaToolStripMenuItem.PerformClick,
                Sub(f)
                    f.LaskutDataGridView.CurrentCell = f.LaskutDataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells(0).Value) = rivi).Cells(1)
                    f.btnValitse.PerformClick()
                End Sub)
        End If
        Return rivi
    End Function

    ''' <summary>The messages that the test's SMTP server got from lähettäjä, as they were sent.</summary>
    Public Shared Function Postit(lähettäjä As String) As List(Of String)
        Dim kansio = Path.Combine(Environment.GetEnvironmentVariable("VALRAZO_TEST_SMTP_DIR"), "new")
        Return Directory.GetFiles(kansio).Select(Function(f) File.ReadAllText(f)).Where(Function(t) t.Contains("X-MailFrom: " & lähettäjä)).ToList()
    End Function

    ''' <summary>The attachment of a mail by its file name, decoded from Base64.</summary>
    Public Shared Function Liite(viesti As String, nimi As String) As Byte()
        Dim osa = Regex.Match(viesti, "name=""?" & Regex.Escape(nimi) & "[\s\S]*?\r?\n\r?\n([A-Za-z0-9+/=\r\n]+)")
        Assert.True(osa.Success, "liite " & nimi)
        Return Convert.FromBase64String(osa.Groups(1).Value)
    End Function

End Class

Public Class ViestitTests

    ' "Sähköpostiasetukset" of "Yrityksen tiedot" refuses a missing server, and a missing user
    ' for SSL, with its own messages; then saves the settings, the password encrypted, and "Uusi"
    ' reads them back.
    <Fact>
    Public Sub Sahkopostiasetukset_TarkistaaJaTallentaa()
        Ohjelma.Aja("ViestitTests.Sahkopostiasetukset")
    End Sub

    Public Shared Sub Sahkopostiasetukset()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Dialogissa(Of frmYritys)(AddressOf ikkuna.YrityksenTiedotToolStripMenuItem.PerformClick,
            Sub(y)
                Ohjelma.Dialogissa(Of frmEmailSettings)(AddressOf y.btnSähköposti.PerformClick,
                    Sub(f)
                        f.txtSMTP.Text = ""
                        f.btnTallenna.PerformClick()
                        f.txtSMTP.Text = "127.0.0.1"
                        f.cboTapa.Text = "SSL salattu"
                        f.btnTallenna.PerformClick()
                        f.txtTunnus.Text = "korjaamo"
                        f.btnTallenna.PerformClick()
                        f.txtSalasana.Text = "salainen"
                        f.cboPortti.Text = "2525"
                        f.txtAllekirjoitus.Text = "Terveisin Autokorjaamo"
                        f.btnTallenna.PerformClick()
                    End Sub)
                y.Cancel_Button.PerformClick()
            End Sub)
        Assert.Equal({"ValraZo: Olisiko aika tehdä varmuuskopiointi?", "Varoitus: Palvelimen osoite puuttuu!",
                      "Varoitus: Käyttäjätunnus puuttuu!", "Varoitus: Salasana puuttuu!"}, Ohjelma.Viestit)
        Dim yritys = Ohjelma.Kysely("SELECT SMTP, Salaus, Portti, MailTunnus, Salasana, Allekirjoitus FROM tblYritys").Rows(0)
        Assert.Equal({"127.0.0.1", "SSL salattu", "2525", "korjaamo", "Terveisin Autokorjaamo"},
                     {yritys("SMTP"), yritys("Salaus"), yritys("Portti"), yritys("MailTunnus"), yritys("Allekirjoitus")})
        Assert.NotEqual("salainen", CStr(yritys("Salasana")))
        ikkuna.NewToolStripButton.PerformClick()
        Assert.Equal({"127.0.0.1", "SSL salattu", "2525", "korjaamo", "salainen"}, {Perus.SMTP, Perus.Salaus, Perus.Portti, Perus.MailTunnus, Perus.Salasana})
    End Sub

    ' "Lähetä lasku sähköpostilla" saves the invoice with its bank barcode, renders it to a PDF
    ' and mails it to the payer; after "Uusi", the next invoice's mail shows that invoice's own barcode.
    <Fact>
    Public Sub LaskuSahkopostilla_LahettaaPdfnMaksajalle()
        Ohjelma.Aja("ViestitTests.LaskuSahkopostilla")
    End Sub

    Public Shared Sub LaskuSahkopostilla()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim lähettäjä = Ohjelma.Postiasetukset()
        Dim rivi = Ohjelma.ViestiLasku(1001, Date.Today)
        ' A send that fails (nothing listens on the port) shows the error and leaves the PDF closed, so
        ' that the next mail can rewrite it.
        Dim portti = Perus.Portti
        Perus.Portti = "1"
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        Ohjelma.Dialogissa(Of frmMail)(AddressOf ikkuna.btnMailPdf.PerformClick, Sub(f) f.OK_Button.PerformClick(), Function(f) f.txtLiite.Text <> "")
        Perus.Portti = portti
        Assert.Contains(Ohjelma.Viestit, Function(v) v.StartsWith("OK_Button_Click: "))
        Assert.DoesNotContain(AvoimetTiedostot(), Function(t) t.EndsWith("/Lasku_liite.pdf"))
        Dim pdf = Postita(ikkuna, lähettäjä, "maija@example.fi")
        Assert.StartsWith("%PDF", pdf)
        Assert.Contains("Jarrujen huolto", pdf)
        Assert.Contains("Jarrupalat", pdf)
        ' The bank barcode: 4, the IBAN's digits, the cents, 000, the reference, the due date; the
        ' report shows its first 39 digits.
        Dim koodi = CStr(Ohjelma.Kysely("SELECT VirtuaaliViivakoodi FROM tblLaskut WHERE Rivi = @p0", rivi).Rows(0)(0))
        Assert.Equal("4" & "2112345600000785" & "00012400" & "000" & "10013".PadLeft(20, "0"c) & Date.Today.AddDays(14).ToString("yyMMdd"), koodi)
        Assert.Contains(koodi.Substring(0, 39), pdf)

        ikkuna.NewToolStripButton.PerformClick()
        Dim toinen = Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "XYZ-999", Date.Today)
        pdf = Postita(ikkuna, lähettäjä, "liisa@example.com")
        Dim toinenKoodi = CStr(Ohjelma.Kysely("SELECT VirtuaaliViivakoodi FROM tblLaskut WHERE Rivi = @p0", toinen).Rows(0)(0))
        Assert.StartsWith("4211234560000078500014260", toinenKoodi)
        Assert.Contains(toinenKoodi.Substring(0, 39), pdf)
        Assert.DoesNotContain(koodi.Substring(0, 39), pdf)
    End Sub

    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function readlink(polku As String, puskuri As Byte(), koko As IntPtr) As IntPtr
    End Function

    ''' <summary>The files that this process holds open: the targets of the links in /proc/self/fd.</summary>
    Private Shared Function AvoimetTiedostot() As List(Of String)
        Dim puskuri(4095) As Byte
        Return Directory.GetFiles("/proc/self/fd").Select(Function(fd) Text.Encoding.UTF8.GetString(puskuri, 0, Math.Max(0, CInt(readlink(fd, puskuri, New IntPtr(puskuri.Length)))))).ToList()
    End Function

    ' Mails the invoice in the main window to vastaanottaja and returns the PDF that it got.
    Private Shared Function Postita(ikkuna As FrmMDIpää, lähettäjä As String, vastaanottaja As String) As String
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        ' The program's one frmMail, shown again for the next mail: its Load fills the attachment again.
        Global.ValraZo.My.MyProject.Forms.frmMail.txtLiite.Clear()
        Ohjelma.Dialogissa(Of frmMail)(AddressOf ikkuna.btnMailPdf.PerformClick,
            Sub(f)
                Assert.Equal(vastaanottaja, f.txtTo.Text)
                f.OK_Button.PerformClick()
            End Sub, Function(f) f.txtLiite.Text <> "")
        Dim viesti = Assert.Single(Ohjelma.Postit(lähettäjä).Where(Function(v) v.Contains("X-RcptTo: " & vastaanottaja)))
        Assert.Contains("Subject: Lasku", viesti)
        Return Text.Encoding.GetEncoding("iso-8859-1").GetString(Ohjelma.Liite(viesti, "Lasku_liite.pdf"))
    End Function

    ' An SMS by e-mail: "SMS" fills the text from the SMSviesti setting and the payer's GSM number and,
    ' with the Quriiri setting on, mails it to the gateway with the API key as the subject.
    <Fact>
    Public Sub TekstiviestiQuriirilla_LahettaaPostinaYhdyskaytavalle()
        Ohjelma.Aja("ViestitTests.TekstiviestiQuriirilla")
    End Sub

    Public Shared Sub TekstiviestiQuriirilla()
        With Global.ValraZo.My.MySettings.Default
            .Quriiri = True
            .QuriiriAPI = "avain-123"
            .ComPortti = "1"
            .SMSviesti = "Autonne [rekkari] ([merkki] [malli]) on valmis. [yritys], [vastuuhenkilö]"
        End With
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("UPDATE tblYritys SET Tunnus = @p0, Vastuuhenkilö = @p1", "Autokorjaamo Oy", "Pekka")
        Dim lähettäjä = Ohjelma.Postiasetukset()
        Ohjelma.ViestiLasku(1001, Date.Today)
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        Ohjelma.Dialogissa(Of frmSMS)(AddressOf ikkuna.btnSMS.PerformClick, Sub(f) f.OK_Button.PerformClick(), Function(f) f.txtBody.Text <> "")
        Assert.Contains("OK_Button_Click: Viesti lähetetty", Ohjelma.Viestit)
        Dim viesti = Assert.Single(Ohjelma.Postit(lähettäjä))
        Assert.Contains("X-RcptTo: +358401234567@smsapi.quriiri.fi", viesti)
        Assert.Contains("Subject: avain-123", viesti)
        Assert.Contains("Autonne ABC-123 (Volvo V70) on valmis. Autokorjaamo Oy, Pekka", viesti)
    End Sub

    ' An SMS by the modem: with Quriiri off, "Lähetä" sends the text through SMS.SMSCOMMS on the COM
    ' port of the ComPortti setting (Mono opens COM<n> from the working folder).
    <Fact>
    Public Sub TekstiviestiModeemilla_LahettaaAtKomennoin()
        Ohjelma.Aja("ViestitTests.TekstiviestiModeemilla")
    End Sub

    Public Shared Sub TekstiviestiModeemilla()
        Dim modeemi = Environment.GetEnvironmentVariable("VALRAZO_TEST_MODEM")
        Directory.SetCurrentDirectory(Path.GetDirectoryName(modeemi))
        With Global.ValraZo.My.MySettings.Default
            .Quriiri = False
            .ComPortti = Path.GetFileName(modeemi).Substring(3)
            .SMSviesti = "Autonne [rekkari] on valmis."
        End With
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.ViestiLasku(1001, Date.Today)
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        Ohjelma.Dialogissa(Of frmSMS)(AddressOf ikkuna.btnSMS.PerformClick,
            Sub(f)
                f.OK_Button.PerformClick()
                f.Cancel_Button.PerformClick()
            End Sub, Function(f) f.txtBody.Text <> "")
        Assert.EndsWith("AT" & vbLf & "AT+CMGF=1" & vbLf & "AT+CMGS=""+358401234567""" & vbLf & "+358401234567: Autonne ABC-123 on valmis." & vbLf,
                        File.ReadAllText(Environment.GetEnvironmentVariable("VALRAZO_TEST_MODEM_LOG")))
    End Sub

    ' "Vie laskujen tiedot tiedostoon" writes the finished invoices of the dates as ;-CSV with a
    ' header, and frmMailCSV mails the file.
    <Fact>
    Public Sub LaskutCsv_KirjoittaaKaudenLaskutJaLahettaa()
        Ohjelma.Aja("ViestitTests.LaskutCsv")
    End Sub

    Public Shared Sub LaskutCsv()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim lähettäjä = Ohjelma.Postiasetukset()
        Ohjelma.ViestiLasku(1001, #1/10/2024#, avaa:=False)
        Ohjelma.ViestiLasku(1002, #1/31/2024#, avaa:=False)
        Ohjelma.ViestiLasku(1003, #2/1/2024#, avaa:=False)
        Ohjelma.ViestiLasku(1004, #1/15/2024#, avaa:=False, valmis:=False)
        ' "OK" asks for the file, writes it and opens frmMailCSV, all in its own handler.
        Ohjelma.Dialogissa(Of FrmLaskutCSV)(AddressOf ikkuna.VieTiedotCSVToolStripMenuItem.PerformClick,
            Sub(f)
                f.txtAlku.Text = "1.1.2024"
                f.txtLoppu.Text = "31.1.2024"
                Ohjelma.Dialogissa(Of frmMailCSV)(Sub() Ohjelma.Tiedostodialogissa(AddressOf f.OK_Button.PerformClick, Path.GetFullPath("Laskut_tammikuu.csv")),
                    Sub(m)
                        Assert.Equal("Kuukauden 1/2024 laskut", m.txtHeader.Text)
                        m.txtTo.Text = "kirjanpito@example.fi"
                        m.OK_Button.PerformClick()
                    End Sub)
            End Sub)
        Dim viesti = Assert.Single(Ohjelma.Postit(lähettäjä))
        Assert.Contains("Subject: Kuukauden 1/2024 laskut", viesti)
        Dim rivit = Text.Encoding.UTF8.GetString(Ohjelma.Liite(viesti, "Laskut_tammikuu.csv")).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal("Laskunpvm;Rekisteritunnus;Merkki;Malli;Omistaja;Haltija;Maksaja;Tyot;Osat;Alv;Yhteensa;Viitenumero;Erapvm;Laskunumero;Maksutapa;OM_asnro;HA_asnro;MA_asnro", rivit(0))
        Assert.Equal({"1001", "1002"}, rivit.Skip(1).Select(Function(r) r.Split(";"c)(13)).OrderBy(Function(n) n))
    End Sub

    ' frmMail without the company's SMTP server: Load warns, and "Lähetä" refuses a missing recipient
    ' and then the missing server with the form's own messages; nothing is sent.
    <Fact>
    Public Sub Lasku_IlmanPalvelintaEiLaheta()
        Ohjelma.Aja("ViestitTests.IlmanPalvelinta")
    End Sub

    Public Shared Sub IlmanPalvelinta()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim lähettäjä = Ohjelma.Postiasetukset()
        Ohjelma.Kysely("UPDATE tblYritys SET SMTP = NULL")
        ikkuna.NewToolStripButton.PerformClick()
        Ohjelma.ViestiLasku(1001, Date.Today)
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        ' The program's one frmMail, shown again for the next mail: its Load fills the attachment again.
        Global.ValraZo.My.MyProject.Forms.frmMail.txtLiite.Clear()
        Ohjelma.Dialogissa(Of frmMail)(AddressOf ikkuna.btnMailPdf.PerformClick,
            Sub(f)
                f.txtTo.Text = ""
                f.OK_Button.PerformClick()
                f.txtTo.Text = "maija@example.fi"
                f.OK_Button.PerformClick()
                f.Cancel_Button.PerformClick()
            End Sub, Function(f) f.txtLiite.Text <> "")
        Assert.Equal({"Varoitus: SMTP-palvelimen osoite puuttuu!" & Environment.NewLine & "Lisää palvelin perustietoihin.",
                      "Varoitus: Vastaanottaja puuttuu!", "Varoitus: SMTP-palvelimen osoite puuttuu!"}, Ohjelma.Viestit.Skip(1))
        Assert.Empty(Ohjelma.Postit(lähettäjä))
    End Sub

    ' frmSMS: a number that starts with "+" is kept as it is; only the placeholders as written are
    ' replaced; a missing COM port is warned about, and a missing recipient refused.
    <Fact>
    Public Sub Tekstiviesti_NumeroJaPaikanpitajat()
        Ohjelma.Aja("ViestitTests.TekstiviestinTeksti")
    End Sub

    Public Shared Sub TekstiviestinTeksti()
        With Global.ValraZo.My.MySettings.Default
            .ComPortti = ""
            .SMSviesti = "[rekkari] [REKKARI] [merkki] [malli] [yritys]"
        End With
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("UPDATE tblYritys SET Tunnus = @p0", "Autokorjaamo Oy")
        ikkuna.NewToolStripButton.PerformClick()
        Ohjelma.ViestiLasku(1001, Date.Today, gsm:="+46701234567")
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        Ohjelma.Dialogissa(Of frmSMS)(AddressOf ikkuna.btnSMS.PerformClick,
            Sub(f)
                Assert.Equal("+46701234567", f.txtTo.Text)
                Assert.Equal("ABC-123 [REKKARI] Volvo V70 Autokorjaamo Oy", f.txtBody.Text)
                f.txtTo.Text = ""
                f.OK_Button.PerformClick()
                f.Cancel_Button.PerformClick()
            End Sub, Function(f) f.txtBody.Text <> "")
        Assert.Equal({"Varoitus: COM-portin tiedot puuttuu!" & Environment.NewLine & "Lisää portti perustietoihin.",
                      "Varoitus: Vastaanottaja puuttuu!"}, Ohjelma.Viestit.Skip(1))
    End Sub

    ' FrmLaskutCSV: a date that doesn't parse is refused; "Procountor testi" writes, without a header,
    ' the first N finished invoices of the dates, each as an M row followed by its labour and parts rows.
    <Fact>
    Public Sub LaskutCsv_ProcountorTesti()
        Ohjelma.Aja("ViestitTests.ProcountorTesti")
    End Sub

    Public Shared Sub ProcountorTesti()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Postiasetukset()
        Ohjelma.ViestiLasku(1001, #1/10/2024#, avaa:=False)
        Ohjelma.ViestiLasku(1002, #1/20/2024#, avaa:=False)
        Dim tiedosto = Path.GetFullPath("Procountor.csv")
        Ohjelma.Dialogissa(Of FrmLaskutCSV)(AddressOf ikkuna.VieTiedotCSVToolStripMenuItem.PerformClick,
            Sub(f)
                f.txtAlku.Text = "32.1.2024"
                f.OK_Button.PerformClick()
                f.txtAlku.Text = "1.1.2024"
                f.txtLoppu.Text = "31.1.2024"
                f.cheProC.Checked = True
                f.txtlkm.Text = "1"
                Ohjelma.Dialogissa(Of frmMailCSV)(Sub() Ohjelma.Tiedostodialogissa(AddressOf f.OK_Button.PerformClick, tiedosto), Sub(m) m.Cancel_Button.PerformClick())
            End Sub)
        Assert.Equal({"Virhe_VieLaskuCSV: Alkaen pvm virheellinen"}, Ohjelma.Viestit.Skip(1))
        Dim rivit = File.ReadAllLines(tiedosto)
        Assert.Equal(3, rivit.Length)
        Assert.StartsWith("M;EUR;", rivit(0))
        Assert.StartsWith(";Jarrujen huolto;;1.50;h;49.60;", rivit(1))
        Assert.StartsWith(";Jarrupalat;;2.00;kpl;24.80;", rivit(2))
    End Sub

End Class
