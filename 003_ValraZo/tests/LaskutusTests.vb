' The invoice and work-order workflow of the main window: the car, the customers, the
' labour and parts rows, finishing and saving, and finding the invoice again from "Hallinnoi laskuja".
Partial Public Class Ohjelma

    ''' <summary>
    ''' Makes a complete invoice in the main window as a user does: "Uusi lasku", a new car, a new
    ''' owner who is also the payer, one labour row (1,5 h at 60,00), one parts row taken from stock
    ''' (2 pcs at 12,50; the stock part, code "OS-" and the plate, 5 in stock, is put in first),
    ''' "Valmis laskutettavaksi" and "Tallenna". Call it in a scenario after Pääikkuna(); it returns
    ''' the invoice's tblLaskut.Rivi (Lasku.LaskuRivi), and the invoice stays open in the window.
    ''' Give each call in a scenario a plate of its own (its stock code must match one part only).
    ''' </summary>
    Public Shared Function UusiLasku(Optional rekisteritunnus As String = "ABC-123", Optional omistaja As String = "Matti Meikäläinen") As Long
        Dim ikkuna = Global.ValraZo.My.MyProject.Forms.FrmMDIpää
        Kysely("INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Määrä) VALUES (@p0, @p1, @p2, @p3, @p4)",
               "OS-" & rekisteritunnus, "Öljynsuodatin", "12.50", "kpl", "5")
        With ikkuna
            .UuusiLaskuToolStripMenuItem.PerformClick()
            ' Auto
            .txtRekisteritunnus.Text = rekisteritunnus
            Laukaise(.txtRekisteritunnus, "Leave")
            .txtMerkki.Text = "Volvo"
            .txtMalli.Text = "V70"
            .txtKm.Text = "215000"
            .btnAutoTallenna.PerformClick()
            .btnAutoSeuraava.PerformClick()
            ' Asiakas: a new owner, who is the payer ("Omistaja" is the default choice)
            .btnUusiAsiakas.PerformClick()
            .txtAsiakkaanNimi.Text = omistaja
            .txtLaskutusosoite.Text = "Kotikatu 1"
            .txtPostinumero.Text = "00100"
            .txtPuhelin.Text = "040 123 4567"
            .btnMuutaTallennaOM.PerformClick()
            .btnSeuraava.PerformClick()
            ' Työerittely
            .btnLisääTallenna.PerformClick()
            .txtSelite.Text = "Öljynvaihto"
            .txtMäärä.Text = "1,5"
            .txtAHinta.Text = "60"
            .btnLisääTallenna.PerformClick()
            .btnMeneLaskutus.PerformClick()
            ' Varaosaerittely: found from stock by its code
            .btnLisääOsa.PerformClick()
            .txtOsaNimike.Text = "OS-" & rekisteritunnus
            .txtOsaMäärä.Text = "2"
            .btnLisääOsa.PerformClick()
            .btnOsaSeuraava.PerformClick()
            ' Laskutus
            Laukaise(.tabLaskutus, "Enter")
            Laukaise(.cheValmisLaskutettavaksi, "Click")
            .btnTallennaLasku.PerformClick()
        End With
        Return Global.ValraZo.Lasku.LaskuRivi
    End Function

End Class

Public Class LaskutusTests

    ' "Uusi" on an invoice with unsaved rows asks whether to save it, saves on Yes and empties
    ' the tabs for the next one.
    <Fact>
    Public Sub Uusi_KysyyTallennustaJaTyhjentaa()
        Ohjelma.Aja("LaskutusTests.Uusi")
    End Sub

    Public Shared Sub Uusi()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim rivi = Ohjelma.UusiLasku()
        ikkuna.txtAsiakasviite.Text = "Tilaus 42"
        Ohjelma.Vastaukset("Tallennetaanko?") = "Yes"
        ikkuna.NewToolStripButton.PerformClick()
        Assert.Contains("Uusi: Laskua ei ole tallennettu, Tallennetaanko?", Ohjelma.Viestit)
        Assert.Equal("Tilaus 42", CStr(Ohjelma.Kysely("SELECT Asiakasviite FROM tblLaskut WHERE Rivi = @p0", rivi).Rows(0)(0)))
        Assert.Equal(0, Global.ValraZo.Lasku.LaskuRivi)
        Assert.Equal("Lastu - Uusi, tallentamaton", ikkuna.Text)
        Assert.Same(ikkuna.tabAuto, ikkuna.TabControl1.SelectedTab)
        Assert.Equal("", ikkuna.txtRekisteritunnus.Text & ikkuna.txtAsiakkaanNimi.Text & ikkuna.txtLaskunumero.Text)
        Assert.Equal(0, ikkuna.TyöerittelyDataGridView.Rows.Count + ikkuna.OsaerittelyDataGridView.Rows.Count)
    End Sub

    ' A new plate adds a car; a known one brings its make, model and the owner of its last
    ' invoice; "Tallenna" saves what was changed.
    <Fact>
    Public Sub Auto_UusiLisataanJaTunnettuTuoTiedotJaOmistajan()
        Ohjelma.Aja("LaskutusTests.Auto")
    End Sub

    Public Shared Sub Auto()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.UusiLasku("ABC-123", "Matti Meikäläinen")
        ikkuna.UuusiLaskuToolStripMenuItem.PerformClick()
        ikkuna.txtRekisteritunnus.Text = "XYZ-9"
        Ohjelma.Laukaise(ikkuna.txtRekisteritunnus, "Leave")
        Assert.Equal(1, Ohjelma.Kysely("SELECT Rivi FROM tblAutot WHERE Rekisteritunnus = 'XYZ-9'").Rows.Count)

        ikkuna.UuusiLaskuToolStripMenuItem.PerformClick()
        ikkuna.txtRekisteritunnus.Text = "ABC-123"
        Ohjelma.Laukaise(ikkuna.txtRekisteritunnus, "Leave")
        ikkuna.txtKm.Select()
        Assert.Same(ikkuna.txtKm, ikkuna.ActiveControl)
        Assert.Equal("Volvo V70 215000", ikkuna.txtMerkki.Text & " " & ikkuna.txtMalli.Text & " " & ikkuna.txtKm.Text)
        Assert.Equal("Matti Meikäläinen", ikkuna.txtAsiakkaanNimi.Text)
        Assert.Equal("Matti Meikäläinen", ikkuna.txtMaNimi.Text)
        ikkuna.txtKm.Text = "220000"
        ikkuna.btnAutoTallenna.PerformClick()
        Assert.Equal("220000", CStr(Ohjelma.Kysely("SELECT km FROM tblAutot WHERE Rekisteritunnus = 'ABC-123'").Rows(0)(0)))
        Assert.Equal(2, Ohjelma.Kysely("SELECT Rivi FROM tblAutot").Rows.Count)
    End Sub

    ' The owner picked with "Hae...", a new holder with its town from the postal code and a
    ' checked Y-tunnus, and the holder chosen as the payer.
    <Fact>
    Public Sub Asiakas_HaeUusiJaMaksajanValinta()
        Ohjelma.Aja("LaskutusTests.Asiakas")
    End Sub

    Public Shared Sub Asiakas()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("INSERT INTO tblPostinumerot (Postinumero, Postitoimipaikka) VALUES ('33100', 'TAMPERE')")
        Ohjelma.UusiLasku("ABC-123", "Matti Meikäläinen")
        Ohjelma.UusiLasku("BCD-234", "Maija Mehiläinen")
        ikkuna.UuusiLaskuToolStripMenuItem.PerformClick()
        ikkuna.txtRekisteritunnus.Text = "XYZ-9"
        Ohjelma.Laukaise(ikkuna.txtRekisteritunnus, "Leave")
        ikkuna.btnAutoSeuraava.PerformClick()
        Ohjelma.Dialogissa(Of frmValitseAsiakas)(AddressOf ikkuna.btnHaeAsiakas.PerformClick,
            Sub(f)
                f.txtHaku.Text = "meik"
                f.btnHae.PerformClick()
                Assert.Equal(1, f.AsiakkaatDataGridView.Rows.Count)
                f.btnValitse.PerformClick()
            End Sub)
        Assert.Equal("Matti Meikäläinen", ikkuna.txtAsiakkaanNimi.Text)
        Assert.Equal("Matti Meikäläinen", ikkuna.txtMaNimi.Text)

        ikkuna.btnUusiHa.PerformClick()
        ikkuna.txtHaNimi.Text = "Liisa Virtanen"
        ikkuna.txtHaPostinumero.Text = "33100"
        Ohjelma.Laukaise(ikkuna.txtHaPostinumero, "LostFocus")
        Assert.Equal("TAMPERE", ikkuna.txtHaPtp.Text)
        ikkuna.txtHaYtunnus.Text = "1234567-2"
        Ohjelma.Laukaise(ikkuna.txtHaYtunnus, "LostFocus")
        Assert.Contains(": Y-tunnus on virheellinen", Ohjelma.Viestit)
        ikkuna.txtHaYtunnus.Text = "1234567-1"
        Ohjelma.Laukaise(ikkuna.txtHaYtunnus, "LostFocus")
        ikkuna.btnMuutaTallennaHA.PerformClick()
        Dim haltija = Ohjelma.Kysely("SELECT * FROM tblAsiakkaat WHERE AsiakkaanNimi = 'Liisa Virtanen'").Rows(0)
        Assert.Equal("TAMPERE", CStr(haltija("Postitoimipaikka")))
        Assert.Equal("1234567-1", CStr(haltija("Ytunnus")).Trim())
        ikkuna.optHa.Checked = True
        Assert.Equal("Liisa Virtanen", ikkuna.txtMaNimi.Text)
        Assert.Equal(CInt(haltija("Rivi")), Global.ValraZo.Asiakas.MaNro)
        Assert.Equal(3, Ohjelma.Kysely("SELECT Rivi FROM tblAsiakkaat").Rows.Count)
        Assert.DoesNotContain(Ohjelma.Viestit, Function(v) v.Contains("numerolla"))
    End Sub

    ' A labour row added, one edited and one deleted.
    <Fact>
    Public Sub Tyorivit_LisaysMuokkausJaPoisto()
        Ohjelma.Aja("LaskutusTests.Tyorivit")
    End Sub

    Public Shared Sub Tyorivit()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim rivi = Ohjelma.UusiLasku()
        With ikkuna
            .TabControl1.SelectedTab = .tabTyoErittely
            .btnLisääTallenna.PerformClick()
            .txtMäärä.Select()
            Assert.True(.txtSelite.Enabled)
            .txtSelite.Text = "Jarrupalojen vaihto"
            .txtMäärä.Text = "2"
            .txtAHinta.Text = "60"
            .btnLisääTallenna.PerformClick()
            Ohjelma.Klikkaa(.TyöerittelyDataGridView, "CellClick", 0)
            .btnMuokkaa.PerformClick()
            .txtMäärä.Text = "3"
            .btnLisääTallenna.PerformClick()
            Ohjelma.Klikkaa(.TyöerittelyDataGridView, "CellClick", 1)
            .btnPoista.PerformClick()
        End With
        Dim rivit = Ohjelma.Kysely("SELECT Kuvaus, Määrä, Yhteensä FROM tblTyöerittely WHERE Laskurivi = @p0", rivi)
        Assert.Equal(1, rivit.Rows.Count)
        Assert.Equal("Öljynvaihto 3,00 180,00", String.Join(" ", rivit.Rows(0).ItemArray))
        Assert.Equal("180,00", ikkuna.txtTyöRivitYhteensä.Text)
    End Sub

    ' A part taken from stock lowers the stock and warns at the alarm limit; "Poista" puts it
    ' back; "Ylös" moves a row up.
    <Fact>
    Public Sub Osarivit_VarastoHalytysPoistoJaSiirto()
        Ohjelma.Aja("LaskutusTests.Osarivit")
    End Sub

    Public Shared Sub Osarivit()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim rivi = Ohjelma.UusiLasku()
        Ohjelma.Kysely("INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Määrä, Hälytysraja) VALUES ('JP-1', 'Jarrupala', '30', 'kpl', '6', '2')")
        With ikkuna
            .TabControl1.SelectedTab = .tabOsaErittely
            .btnLisääOsa.PerformClick()
            .txtOsaNimike.Text = "JP-1"
            .txtOsaMäärä.Text = "4"
            .btnLisääOsa.PerformClick()
            Assert.Contains("Lastu, Varastosaldo: Jarrupala varastosaldo on alle hälytysrajan", Ohjelma.Viestit)
            Assert.Equal("2", Varastossa("JP-1"))
            Ohjelma.Klikkaa(.OsaerittelyDataGridView, "CellClick", 1)
            .btnYlös.PerformClick()
            Assert.Equal("Jarrupala; JP-1", CStr(.OsaerittelyDataGridView.Rows(0).Cells(0).Value))
            Ohjelma.Klikkaa(.OsaerittelyDataGridView, "CellClick", 1)
            .btnPoistaOsa.PerformClick()
            Assert.Equal("5", Varastossa("OS-ABC-123"))
            Dim rivit = Ohjelma.Kysely("SELECT Rivi, Kuvaus, Yhteensä, ALV FROM tblOsaerittely WHERE Laskurivi = @p0", rivi)
            Assert.Equal("1 Jarrupala; JP-1 120,00 23,23", String.Join(" ", rivit.Rows.Cast(Of DataRow).Single().ItemArray))
            ' A middle row deleted: the tax-free sales drop by it, and the next row is numbered after the last.
            For Each nimike In {"Pesuneste", "Polttimo", "Pyyhkijä"}
                .btnLisääOsa.PerformClick()
                .txtOsaNimike.Text = nimike
                .txtOsaHinta.Text = "12,40"
                .cboOsanALV.Text = "0"
                .btnLisääOsa.PerformClick()
                If nimike = "Polttimo" Then
                    Ohjelma.Klikkaa(.OsaerittelyDataGridView, "CellClick", 1)
                    .btnPoistaOsa.PerformClick()
                    Assert.Equal("12,4", .txtVerotonMyynti.Text)
                End If
            Next
        End With
        Assert.Equal({"1 Jarrupala; JP-1", "3 Polttimo (alv 0%) *", "4 Pyyhkijä (alv 0%) *"}, Ohjelma.Kysely("SELECT Rivi, Kuvaus FROM tblOsaerittely WHERE Laskurivi = @p0 ORDER BY Rivi", rivi).
                     Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
    End Sub

    ' The billing surcharge row from tblYritys, an own work taken by its code, and its linked
    ' part offered and added from stock; an own work picked from "Omat työt" with "Hae".
    <Fact>
    Public Sub Tyorivit_LaskutuslisaJaOmatTyot()
        Ohjelma.Aja("LaskutusTests.OmatTyot")
    End Sub

    Public Shared Sub OmatTyot()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("UPDATE tblYritys SET Laskutuslisä = 5")
        Dim rivi = Ohjelma.UusiLasku()
        Dim osa = Ohjelma.Kysely("SELECT Rivi FROM tblVaraosaVarasto WHERE Koodi = 'OS-ABC-123'").Rows(0)(0)
        Ohjelma.Kysely("INSERT INTO tblOmatTyöt (Koodi, Työnimike, Tuntihinta, Yksikkö, Ahinta) VALUES ('H1', 'Määräaikaishuolto', '2', 'h', '70'); " &
                       "INSERT INTO tblOmatTyöt (Koodi, Työnimike, Tuntihinta, Yksikkö, Ahinta) VALUES ('R1', 'Renkaanvaihto', '1', 'h', '40'); " &
                       "INSERT INTO tblOmienTöidenOsat (TyöRivi, OsaRivi, Määrä) VALUES (1, @p0, 1)", osa)
        Ohjelma.Vastaukset("työhön liittyvät osat") = "Yes"
        With ikkuna
            .TabControl1.SelectedTab = .tabTyoErittely
            .cheLaskutuslisä.Checked = True
            .btnLisääTallenna.PerformClick()
            .txtSelite.Text = "H1"
            .btnLisääTallenna.PerformClick()
            .btnLisääTallenna.PerformClick()
            Ohjelma.Dialogissa(Of frmOmatTyöt)(AddressOf .btnHaeTyö.PerformClick,
                Sub(f)
                    f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
                    f.btnSulje.PerformClick()
                End Sub)
            Assert.Equal("R1;Renkaanvaihto", .txtSelite.Text)
            .btnLisääTallenna.PerformClick()
            .SaveToolStripButton.PerformClick()
        End With
        Dim työt = Ohjelma.Kysely("SELECT Rivi, Kuvaus, Määrä, Veloitus, Yhteensä, ALV FROM tblTyöerittely WHERE Laskurivi = @p0 ORDER BY Rivi", rivi)
        Assert.Equal({"1 Öljynvaihto 1,50 60,00 90,00 17,42", "2 H1;Määräaikaishuolto 2,00 70,00 140,00 27,10",
                      "3 R1;Renkaanvaihto 1,00 40,00 40,00 7,74", "999 Laskutuslisä 1,00 5,00 5,00 0,97"},
                     työt.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Single(Ohjelma.Kysely("SELECT Rivi FROM tblOsaerittely WHERE Laskurivi = @p0 AND Kuvaus = 'Öljynsuodatin'", rivi).Rows)
        Assert.Equal("2", Varastossa("OS-ABC-123"))
        Assert.Equal("275,00", ikkuna.txtTyöRivitYhteensä.Text)
    End Sub

    ' A part at VAT 0 %, the small-supplies row, a part picked from the stock list when its
    ' code matches two parts, with its linked work offered, and a price-list part, which has no
    ' stock to lower.
    <Fact>
    Public Sub Osarivit_Alv0PientarvikeJaValinta()
        Ohjelma.Aja("LaskutusTests.OsaValinnat")
    End Sub

    Public Shared Sub OsaValinnat()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("UPDATE tblYritys SET Pientarvike = '3,50'")
        Dim rivi = Ohjelma.UusiLasku()
        Ohjelma.Kysely("INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Määrä) VALUES ('JP-1', 'Jarrupala etu', '30', 'kpl', '8'); " &
                       "INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Määrä) VALUES ('JP-2', 'Jarrupala taka', '25', 'kpl', '8'); " &
                       "INSERT INTO tblHinnastot (Koodi, Varaosanimike, Yksikköhinta, Yksikkö) VALUES ('TL-9', 'Tuulilasi', '300', 'kpl'); " &
                       "INSERT INTO tblOmatTyöt (Koodi, Työnimike, Tuntihinta, Yksikkö, Ahinta) VALUES ('J1', 'Jarrujen huolto', '2', 'h', '65'); " &
                       "INSERT INTO tblOsienTyöt (OsaRivi, TyöRivi, Määrä) VALUES (3, 1, 1.5)")
        Ohjelma.Vastaukset("varaosaan liittyvät työt") = "Yes"
        With ikkuna
            .TabControl1.SelectedTab = .tabOsaErittely
            .btnLisääOsa.PerformClick()
            .txtOsaNimike.Text = "Lasinpesuneste"
            .txtOsaHinta.Text = "10"
            .cboOsanALV.Text = "0"
            .radEiHakua.Checked = True
            .btnLisääOsa.PerformClick()
            .optKoodi.Checked = True
            .btnLisääOsa.PerformClick()
            .txtOsaNimike.Text = "JP-"
            Ohjelma.Dialogissa(Of frmVaraosavarasto)(AddressOf .btnLisääOsa.PerformClick,
                Sub(f)
                    f.TblVaraosaVarastoDataGridView.CurrentCell = f.TblVaraosaVarastoDataGridView.Rows(1).Cells(0)
                    f.btnSulje.PerformClick()
                End Sub)
            .btnLisääOsa.PerformClick()
            .txtOsaNimike.Text = "TL-9"
            .btnLisääOsa.PerformClick()
            .chePientarvike.Checked = True
        End With
        Dim osat = Ohjelma.Kysely("SELECT Rivi, Kuvaus, Yhteensä, ALV, AlvPro FROM tblOsaerittely WHERE Laskurivi = @p0 ORDER BY Rivi", rivi)
        Assert.Equal({"1 Öljynsuodatin; OS-ABC-123 25,00 4,84 24,00", "2 Lasinpesuneste (alv 0%) * 10,00 0,00 0,00",
                      "3 Jarrupala taka; JP-2 25,00 4,84 24,00", "4 Tuulilasi; TL-9 300,00 58,06 24,00", "999 Pientarvikelisä 3,50 0,68 24,00"},
                     osat.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Equal({"3", "8", "7"}, {Varastossa("OS-ABC-123"), Varastossa("JP-1"), Varastossa("JP-2")})
        Assert.Equal("10", ikkuna.txtVerotonMyynti.Text)
        ' The work linked to the part picked (JP-2) was offered and added.
        Dim työ = Ohjelma.Kysely("SELECT Kuvaus, Määrä, Veloitus, Yhteensä FROM tblTyöerittely WHERE Laskurivi = @p0 AND Rivi = 2", rivi).Rows(0)
        Assert.Equal("Jarrujen huolto 1,50 65,00 97,50", String.Join(" ", työ.ItemArray))
    End Sub

    ' VAT 0 % for the whole invoice ("Lasku ALV 0%" on Laskutus): the rows lose their VAT and the
    ' saved invoice has none.
    <Fact>
    Public Sub Lasku_Alv0()
        Ohjelma.Aja("LaskutusTests.Alv0")
    End Sub

    Public Shared Sub Alv0()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim rivi = Ohjelma.UusiLasku()
        ikkuna.cheALV0.Checked = True
        ikkuna.btnTallennaLasku.PerformClick()
        Dim lasku = Ohjelma.Kysely("SELECT ALV_nolla, TyötYhteensä_eur, OsatYhteensä_eur, Yhteensä_eur, ALV_eur FROM tblLaskut WHERE Rivi = @p0", rivi).Rows(0)
        Assert.Equal("True 72,58 20,16 92,74 0,00", String.Join(" ", lasku.ItemArray))
        Assert.Equal(0D, CDec(Ohjelma.Kysely("SELECT SUM(ALV) FROM tblTyöerittely").Rows(0)(0)) + CDec(Ohjelma.Kysely("SELECT SUM(ALV) FROM tblOsaerittely").Rows(0)(0)))
    End Sub

    ' The reference number: weights 7, 3, 1 from the right, the check digit takes the sum up to
    ' the next ten; numbers under four digits get zeros and a leading 1; printed in groups of five.
    <Theory>
    <InlineData("1", "10016")>
    <InlineData("1500", "15008")>
    <InlineData("1009", "10090")>
    <InlineData("1234567890", "1 23456 78907")>
    Public Sub Viitenumero_Tarkiste(laskunumero As String, viite As String)
        Assert.Equal(viite, Global.ValraZo.Viitenumero.l(laskunumero))
    End Sub

    ' The Y-tunnus check digit: weights 7, 9, 10, 5, 8, 4, 2; remainder 0 gives 0, remainder 1 is
    ' never valid, else 11 less the remainder.
    <Theory>
    <InlineData("0112038-9", True)>
    <InlineData("1234567-1", True)>
    <InlineData("1234567-2", False)>
    <InlineData("0000000-0", True)>
    <InlineData("0000030-1", False)>
    Public Sub Ytunnus_Tarkiste(tunnus As String, oikein As Boolean)
        Assert.Equal(oikein, Global.ValraZo.Ytunnus.Tarkista(tunnus))
    End Sub

    Private Shared Function Varastossa(koodi As String) As String
        Return CStr(Ohjelma.Kysely("SELECT Määrä FROM tblVaraosaVarasto WHERE Koodi = @p0", koodi).Rows(0)(0))
    End Function

    ' The first save of an invoice needs an owner and a payer.
    <Fact>
    Public Sub Tallennus_VaatiiOmistajanJaMaksajan()
        Ohjelma.Aja("LaskutusTests.OmistajaPuuttuu")
    End Sub

    Public Shared Sub OmistajaPuuttuu()
        Dim ikkuna = Ohjelma.Pääikkuna()
        With ikkuna
            .UuusiLaskuToolStripMenuItem.PerformClick()
            .txtRekisteritunnus.Text = "ABC-123"
            Ohjelma.Laukaise(.txtRekisteritunnus, "Leave")
            .TabControl1.SelectedTab = .tabLaskutus
            .btnTallennaLasku.PerformClick()
            Assert.Equal({"ValraZo: Olisiko aika tehdä varmuuskopiointi?", ": Omistajan tiedot puuttuu!"}, Ohjelma.Viestit)
            .TabControl1.SelectedTab = .tabAsiakas
            .btnUusiAsiakas.PerformClick()
            .txtAsiakkaanNimi.Text = "Matti Meikäläinen"
            .btnMuutaTallennaOM.PerformClick()
            .optMuu.Checked = True
            .TabControl1.SelectedTab = .tabLaskutus
            .btnTallennaLasku.PerformClick()
            Assert.Equal(": Maksajan tiedot puuttuu!", Ohjelma.Viestit.Last())
        End With
        Assert.Equal(0, Ohjelma.Kysely("SELECT Rivi FROM tblLaskut").Rows.Count)
    End Sub

    ' "Hallinnoi laskuja" finds the invoice by its customer and brings it back whole; its
    ' payment is saved; "Poista" deletes it with its rows.
    <Fact>
    Public Sub Hallinta_ValitseMaksettuJaPoisto()
        Ohjelma.Aja("LaskutusTests.Hallinta")
    End Sub

    Public Shared Sub Hallinta()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim rivi = Ohjelma.UusiLasku("ABC-123", "Matti Meikäläinen")
        Ohjelma.UusiLasku("BCD-234", "Maija Mehiläinen")
        ikkuna.UuusiLaskuToolStripMenuItem.PerformClick()
        Dim löydetyt = 0
        Ohjelma.Dialogissa(Of frmValitseLasku)(AddressOf ikkuna.HallinnoiLaskujaToolStripMenuItem.PerformClick,
            Sub(f)
                f.txtAsiakas.Text = "meik"
                f.btnNäytä.PerformClick()
                löydetyt = f.LaskutDataGridView.Rows.Count
                f.btnValitse.PerformClick()
            End Sub)
        Assert.Equal(1, löydetyt)
        With ikkuna
            Assert.Equal(rivi, CLng(Global.ValraZo.Lasku.LaskuRivi))
            Assert.Equal("Lastu - Laskunumero 1 - ABC-123", .Text)
            Assert.Equal("ABC-123 Volvo V70 215000", .txtRekisteritunnus.Text & " " & .txtMerkki.Text & " " & .txtMalli.Text & " " & .txtKm.Text)
            Assert.Equal("Matti Meikäläinen Matti Meikäläinen", .txtAsiakkaanNimi.Text & " " & .txtMaNimi.Text)
            Assert.Equal("Öljynvaihto", CStr(.TyöerittelyDataGridView.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value))
            Assert.Equal("Öljynsuodatin; OS-ABC-123", CStr(.OsaerittelyDataGridView.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value))
            Assert.True(.cheValmisLaskutettavaksi.Checked)
            Assert.Equal("1 10016 " & Date.Today.ToString("dd.MM.yyyy"), .txtLaskunumero.Text & " " & .txtViitenro.Text & " " & .txtLaskunPäivä.Text)
            Assert.Equal("90,00 25,00 22,26", .txtTyötYhteensä_eur.Text & " " & .txtOsatYhteensä_eur.Text & " " & .txtALV.Text)
        End With

        Ohjelma.Dialogissa(Of frmValitseLasku)(AddressOf ikkuna.OpenToolStripButton.PerformClick,
            Sub(f)
                f.radMaksamattomat.Checked = True
                f.btnNäytä.PerformClick()
                löydetyt = f.LaskutDataGridView.Rows.Count
                f.LaskutDataGridView.Rows(1).Cells(9).Value = True
                f.btnTallenna.PerformClick()
            End Sub)
        Assert.Equal(2, löydetyt)
        Assert.True(CBool(Ohjelma.Kysely("SELECT Maksettu FROM tblLaskut WHERE Rivi = @p0", rivi).Rows(0)(0)))

        Ohjelma.Vastaukset("poistetaan pysyvästi") = "Yes"
        Ohjelma.Dialogissa(Of frmValitseLasku)(AddressOf ikkuna.OpenToolStripButton.PerformClick,
            Sub(f)
                f.radKaikki.Checked = True
                f.txtAsiakas.Text = ""
                f.btnNäytä.PerformClick()
                f.TaHallintaBindingSource.Position = f.TaHallintaBindingSource.Find("Rivi", rivi)
                f.btnPoista.PerformClick()
                löydetyt = f.LaskutDataGridView.Rows.Count
            End Sub)
        Assert.Equal(1, löydetyt)
        For Each taulu In {"tblLaskunbAsiakkaat", "tblLaskunAutot", "tblOsaerittely", "tblTyöerittely"}
            Assert.Equal(0, Ohjelma.Kysely("SELECT * FROM " & taulu & " WHERE LaskuRivi = @p0", rivi).Rows.Count)
        Next
        Assert.Equal(1, Ohjelma.Kysely("SELECT Rivi FROM tblLaskut").Rows.Count)
    End Sub

    ' "Valmis laskutettavaksi" and "Tallenna" give the next number, totals, VAT, the reference
    ' number and the dates; the stock went down (the rest of the workflow through UusiLasku).
    <Fact>
    Public Sub Lasku_TallentuuSeuraavallaNumerolla()
        Ohjelma.Aja("LaskutusTests.TallennaLasku")
    End Sub
    Public Shared Sub TallennaLasku()
        Ohjelma.Pääikkuna()
        Ohjelma.Kysely("UPDATE tblYritys SET Seuraavanro = 1500, Maksuehto = 14")
        Dim rivi = Ohjelma.UusiLasku()
        Dim lasku = Ohjelma.Kysely("SELECT * FROM tblLaskut WHERE Rivi = @p0", rivi).Rows(0)
        Assert.Equal(1500L, CLng(lasku("Laskunumero")))
        Assert.Equal(1501L, CLng(Ohjelma.Kysely("SELECT Seuraavanro FROM tblYritys").Rows(0)(0)))
        Assert.True(CBool(lasku("Valmis")))
        ' 1,5 h * 60,00 = 90,00 and 2 * 12,50 = 25,00, both with 24 % VAT in them.
        Assert.Equal(90D, CDec(lasku("TyötYhteensä_eur")))
        Assert.Equal(25D, CDec(lasku("OsatYhteensä_eur")))
        Assert.Equal(115D, CDec(lasku("Yhteensä_eur")))
        Assert.Equal(22.26D, CDec(lasku("ALV_eur")))
        Assert.Equal("15008", CStr(lasku("Viitenumero")))
        Assert.Equal(Date.Today, CDate(lasku("Laskunpvm")))
        Assert.Equal(Date.Today.AddDays(14), CDate(lasku("Eräpvm")))
        Assert.Equal("3", CStr(Ohjelma.Kysely("SELECT Määrä FROM tblVaraosaVarasto WHERE Koodi = 'OS-ABC-123'").Rows(0)(0)))
        Assert.Empty(Ohjelma.Viestit.Skip(1))
    End Sub

End Class
