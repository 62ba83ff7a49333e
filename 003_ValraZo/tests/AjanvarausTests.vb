' The appointment book: bookings over half-hour slots in a week grid by week and by
' mechanic, opened, changed, moved, deleted, and turned into a work order in the main window.
Public Class AjanvarausTests

    ' Monday and Wednesday of week 10 of 2026.
    Private Shared ReadOnly Maanantai As New Date(2026, 3, 2)
    Private Shared ReadOnly Keskiviikko As New Date(2026, 3, 4)

    ''' <summary>Opens the appointment book from the main window's menu (it is modeless).</summary>
    Private Shared Function Ajanvaraus(ikkuna As FrmMDIpää) As frmAjanvaraus
        ikkuna.AjanvarausToolStripMenuItem.PerformClick()
        Dim kirja = Global.ValraZo.My.MyProject.Forms.frmAjanvaraus
        Ohjelma.Odota(Function() kirja.Visible)
        Return kirja
    End Function

    ''' <summary>Picks a day on the calendar as the user's click does.</summary>
    Private Shared Sub ValitsePaiva(kirja As frmAjanvaraus, paiva As Date)
        kirja.MonthCalendar1.SetDate(paiva)
        GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(kirja.MonthCalendar1, {New DateRangeEventArgs(paiva, paiva)})
    End Sub

    ''' <summary>Books the car for the work from alku to loppu (the user's fields and "Lisää").</summary>
    Private Shared Sub Varaa(kirja As frmAjanvaraus, rekisteri As String, tyo As String, alku As String, loppu As String, asentaja As String)
        kirja.txtRekisteri.Text = rekisteri
        Ohjelma.Laukaise(kirja.txtRekisteri, "Leave")
        kirja.txtTyö.Text = tyo
        kirja.cboAika.Text = alku
        kirja.cboAikaLoppuu.Text = loppu
        kirja.cboAsentaja.Text = asentaja
        kirja.btnLisääTallenna.PerformClick()
    End Sub

    ''' <summary>The week grid's cell of the slot on the day's column, as shown.</summary>
    Private Shared Function Solu(kirja As frmAjanvaraus, aika As String, paiva As String) As DataGridViewCell
        Dim rivi = kirja.DataGridView1.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) Convert.ToString(r.Cells(0).Value) = aika)
        Return rivi?.Cells.Cast(Of DataGridViewCell).First(Function(c) c.OwningColumn.HeaderText = paiva)
    End Function

    ''' <summary>Double-clicks the booking in the slot on the day's column: it opens for change.</summary>
    Private Shared Sub Avaa(kirja As frmAjanvaraus, aika As String, paiva As String)
        Dim kohta = Solu(kirja, aika, paiva)
        kirja.DataGridView1.CurrentCell = kohta
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(kirja.DataGridView1, {New DataGridViewCellEventArgs(kohta.ColumnIndex, kohta.RowIndex)})
    End Sub

    Private Shared Function Varaukset() As String()
        Return Ohjelma.Kysely("SELECT Vuosi, Viikko, Viikonpv, Pvm, Aika, AlkuAika, LoppuAika, Rekisteritunnus, Asentaja, Työ FROM tblAjanvaraus ORDER BY Pvm, Aika").Rows.Cast(Of DataRow).
            Select(Function(r) String.Join("|", r(0), r(1), r(2), CDate(r(3)).ToString("d.M.yyyy"), r(4), r(5), r(6), r(7), r(8), r(9))).ToArray()
    End Function

    ' ---- the job: add, open and change, move to another day, delete ----

    <Fact>
    Public Sub Ajanvaraus_LisaaMuuttaaSiirtaaJaPoistaaVarauksen()
        Ohjelma.Aja("AjanvarausTests.Varauskirja")
    End Sub

    Public Shared Sub Varauskirja()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("INSERT INTO tblAsentajat (Tunnus) VALUES ('Pekka'); INSERT INTO tblAutot (Rekisteritunnus, Merkki, Malli) VALUES ('ABC-123', 'Volvo', 'V70')")
        Dim kirja = Ajanvaraus(ikkuna)
        Assert.Equal({"", "Pekka"}, kirja.cboAsentaja.Items.Cast(Of String))
        ValitsePaiva(kirja, Maanantai)
        Varaa(kirja, "ABC-123", "Jakohihnan vaihto", "08:00", "09:00", "Pekka")
        ' One row a half-hour slot, start and end included; the car's make and model from its register.
        Assert.Equal({"2026|10|Monday|2.3.2026|08:00|08:00|09:00|ABC-123|Pekka|Jakohihnan vaihto",
                      "2026|10|Monday|2.3.2026|08:30|08:00|09:00|ABC-123|Pekka|Jakohihnan vaihto",
                      "2026|10|Monday|2.3.2026|09:00|08:00|09:00|ABC-123|Pekka|Jakohihnan vaihto"}, Varaukset())
        Assert.Equal("Pekka: Volvo V70, ABC-123, Jakohihnan vaihto", Solu(kirja, "08:30", "Maanantai").Value)
        ' Opened, its work changed and saved.
        Avaa(kirja, "08:00", "Maanantai")
        Assert.Equal({"ABC-123", "Volvo", "Jakohihnan vaihto", "08:00", "09:00", "Tallenna"},
                     {kirja.txtRekisteri.Text, kirja.txtMerkki.Text, kirja.txtTyö.Text, kirja.cboAika.Text, kirja.cboAikaLoppuu.Text, kirja.btnLisääTallenna.Text})
        kirja.txtTyö.Text = "Jakohihna ja vesipumppu"
        kirja.btnLisääTallenna.PerformClick()
        Assert.Equal("Pekka: Volvo V70, ABC-123, Jakohihna ja vesipumppu", Solu(kirja, "08:00", "Maanantai").Value)
        Assert.Equal("Jakohihna ja vesipumppu", Varaukset()(0).Split("|"c).Last())
        ' Moved to Wednesday: the day picked, the booking opened, "Vahda päivä" and "Lisää".
        ValitsePaiva(kirja, Keskiviikko)
        Avaa(kirja, "08:00", "Maanantai")
        kirja.btnVaihda.PerformClick()
        kirja.btnLisääTallenna.PerformClick()
        Assert.Equal({"2026|10|Wednesday|4.3.2026|08:00|08:00|09:00|ABC-123|Pekka|Jakohihna ja vesipumppu",
                      "2026|10|Wednesday|4.3.2026|08:30|08:00|09:00|ABC-123|Pekka|Jakohihna ja vesipumppu",
                      "2026|10|Wednesday|4.3.2026|09:00|08:00|09:00|ABC-123|Pekka|Jakohihna ja vesipumppu"}, Varaukset())
        Assert.Equal("", Convert.ToString(Solu(kirja, "08:00", "Maanantai").Value))
        ' Deleted after a Yes.
        Ohjelma.Vastaukset("Ajanvaraus poistetaan") = "Yes"
        Avaa(kirja, "08:30", "Keskiviikko")
        kirja.btnPoista.PerformClick()
        Assert.Empty(Varaukset())
        Assert.Empty(kirja.DataGridView1.Rows)
        Assert.Equal({"ValraZo: Olisiko aika tehdä varmuuskopiointi?", "Poisto: Ajanvaraus poistetaan, haluatko jatkaa?"}, Ohjelma.Viestit)
    End Sub

    ' ---- "Luo työmääräys": the booking as a work order in the main window ----

    <Fact>
    Public Sub Ajanvaraus_LuoTyomaarayksenAutonJaTyonKanssa()
        Ohjelma.Aja("AjanvarausTests.Tyomaarays")
    End Sub

    Public Shared Sub Tyomaarays()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("INSERT INTO tblAsentajat (Tunnus) VALUES ('Pekka'); INSERT INTO tblAutot (Rekisteritunnus, Merkki, Malli) VALUES ('ABC-123', 'Volvo', 'V70')")
        ' The main window reads its mechanics at the start.
        ikkuna.cboAsentaja.Items.Add("Pekka")
        Dim kirja = Ajanvaraus(ikkuna)
        ValitsePaiva(kirja, Maanantai)
        Varaa(kirja, "ABC-123", "Jarrujen huolto", "10:00", "10:30", "Pekka")
        Avaa(kirja, "10:00", "Maanantai")
        kirja.btnTyömääräys.PerformClick()
        Assert.Equal({"ABC-123", "Volvo", "V70", "Pekka"}, {ikkuna.txtRekisteritunnus.Text, ikkuna.txtMerkki.Text, ikkuna.txtMalli.Text, ikkuna.cboAsentaja.Text})
        ' The work order in the database: its mechanic, and the booking's work as its labour row.
        Dim lasku = Ohjelma.Kysely("SELECT Rivi, AsentajaTunnus FROM tblLaskut").Rows.Cast(Of DataRow).Single()
        Assert.Equal("Pekka", lasku(1))
        Assert.Equal({"Jarrujen huolto"}, Ohjelma.Kysely("SELECT Kuvaus FROM tblTyöerittely WHERE Laskurivi = @p0", lasku(0)).Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal(CLng(lasku(0)), CLng(Global.ValraZo.Lasku.LaskuRivi))
        Assert.Empty(Ohjelma.Viestit.Skip(1))
    End Sub

    ' ---- the rules: slots over the hour, refused input, the grid by week and by mechanic ----

    <Fact>
    Public Sub Ajanvaraus_PuolenTunninJaksotViikkoJaAsentaja()
        Ohjelma.Aja("AjanvarausTests.Jaksot")
    End Sub

    Public Shared Sub Jaksot()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("INSERT INTO tblAsentajat (Tunnus) VALUES ('Pekka'); INSERT INTO tblAsentajat (Tunnus) VALUES ('Liisa')")
        Dim kirja = Ajanvaraus(ikkuna)
        ValitsePaiva(kirja, Keskiviikko)
        ' No work, or an end before the start: refused, nothing booked.
        Varaa(kirja, "XYZ-9", "", "08:00", "", "Pekka")
        Varaa(kirja, "XYZ-9", "Renkaat", "09:00", "08:30", "Pekka")
        Assert.Empty(Varaukset())
        ' From half past over the hours; no end: the start's slot alone.
        Varaa(kirja, "XYZ-9", "Renkaat", "08:30", "10:00", "Pekka")
        Varaa(kirja, "ABC-1", "Katsastus", "09:00", "", "Liisa")
        Assert.Equal({"08:30", "09:00", "09:00", "09:30", "10:00"}, Varaukset().Select(Function(v) v.Split("|"c)(4)))
        ' The week grid: one row a slot; a slot booked twice shows one of them.
        Assert.Equal({"08:30", "09:00", "09:30", "10:00"}, kirja.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(0).Value)))
        ' By mechanic.
        kirja.cboAsentaja.Text = "Liisa"
        kirja.btnNayta.PerformClick()
        Assert.Equal({"Liisa:  , ABC-1, Katsastus"}, kirja.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(Solu(kirja, Convert.ToString(r.Cells(0).Value), "Keskiviikko").Value)))
        ' The next week is empty, the one before it shows them again.
        kirja.cboAsentaja.Text = ""
        kirja.btnNayta.PerformClick()
        kirja.btnSeur.PerformClick()
        Assert.Equal("Viikko 11", kirja.lblViikko.Text)
        Assert.Empty(kirja.DataGridView1.Rows)
        kirja.btnEd.PerformClick()
        Assert.Equal(4, kirja.DataGridView1.Rows.Count)
        ' Over New Year: 1.1.2027 lies in week 53 of 2026, which comes before week 1 of 2027.
        ValitsePaiva(kirja, New Date(2027, 1, 1))
        Varaa(kirja, "XYZ-9", "Renkaat", "08:00", "", "Pekka")
        Assert.StartsWith("2026|53|", Varaukset().Last())
        kirja.btnSeur.PerformClick()
        Assert.Equal({"Viikko 1", "2027"}, {kirja.lblViikko.Text, kirja.txtVuosi.Text})
        kirja.btnEd.PerformClick()
        Assert.Equal({"Viikko 53", "2026"}, {kirja.lblViikko.Text, kirja.txtVuosi.Text})
        Assert.Equal(1, kirja.DataGridView1.Rows.Count)
        Assert.Equal({"ValraZo: Olisiko aika tehdä varmuuskopiointi?", ": Työ puuttuu!", ": Päättymisaika on virheellinen!"}, Ohjelma.Viestit)
    End Sub

End Class
