' The spare-part price lists: the import of each supplier's file, and the lists' window
' whose parts are copied to the own stock and from there picked on an invoice. The suppliers'
' files are samples of our own, in the fields that the import reads.
Public Class HinnastoTests

    ''' <summary>A fixed-width line: each text from its column on (0-based), spaces between.</summary>
    Private Shared Function Rivi(ParamArray kentat() As Object) As String
        Dim teksti As New Text.StringBuilder()
        For i = 0 To kentat.Length - 1 Step 2
            teksti.Append(" "c, CInt(kentat(i)) - teksti.Length).Append(kentat(i + 1))
        Next
        Return teksti.ToString()
    End Function

    ''' <summary>Writes a supplier's file. The fixed-width readers read the system's ANSI code page
    ''' (Windows-1252), the ;-readers UTF-8 or, as Specma's euro sign, Windows-1252.</summary>
    Private Shared Function Tiedosto(koodaus As Text.Encoding, ParamArray rivit() As String) As String
        Dim polku = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), Guid.NewGuid().ToString("N") & ".txt")
        File.WriteAllLines(polku, rivit, koodaus)
        Return polku
    End Function

    ''' <summary>Imports the file as the supplier chosen in "Tuo varaosahinnasto".</summary>
    Private Shared Sub Tuo(ikkuna As FrmMDIpää, toimittaja As String, polku As String, Optional alv As Boolean = False, Optional viivakoodilliset As Boolean = False)
        Ohjelma.Dialogissa(Of frmTuoVaraosat)(AddressOf ikkuna.TuoVaraosahinnastoToolStripMenuItem.PerformClick,
            Sub(f)
                f.cboToimittaja.SelectedItem = toimittaja
                f.cheLisääALV.Checked = alv
                f.cheViivakoodi.Checked = viivakoodilliset
                Ohjelma.Tiedostodialogissa(AddressOf f.btnTuoHinnasto.PerformClick, polku)
            End Sub)
    End Sub

    Private Shared Function Hinnasto() As String()
        Return Ohjelma.Kysely("SELECT Toimittaja, Koodi, Varaosanimike, Yksikköhinta, Netto, Viivakoodi FROM tblHinnastot ORDER BY Rivi").Rows.Cast(Of DataRow).
            Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    ' ---- the import of each supplier's format ----

    <Fact>
    Public Sub TuoVaraosahinnasto_KiinteanLevyisetAutofuturJaOrum()
        Ohjelma.Aja("HinnastoTests.KiinteanLevyiset")
    End Sub

    Public Shared Sub KiinteanLevyiset()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' Örum: code 0-30, name 32-94, price in cents 96-103, bar code 172-202; no net price.
        Dim orum = Tiedosto(Text.Encoding.Default,
            Rivi(0, "OR-1", 32, "Hihna", 96, "00001250", 172, "6400000000017".PadRight(31)),
            Rivi(0, "OR-2", 32, "Laakeri", 96, "00000399", 172, "".PadRight(31)))
        Tuo(ikkuna, "Autofutur - AD", Tiedosto(Text.Encoding.Default, Rivi(0, "AD-0", 32, "Poistuva", 97, "   1,00", 113, "   1,00")))
        Tuo(ikkuna, "Örum", orum)
        Tuo(ikkuna, "Autofutur - HL", Tiedosto(Text.Encoding.Default, Rivi(0, "HL-1", 32, "Vanha", 97, "   1,00", 113, "   1,00")))
        Assert.Equal({"Autofutur - AD|AD-0|Poistuva|1,00|1,00|",
                      "Örum|OR-1|Hihna|12,5||6400000000017",
                      "Örum|OR-2|Laakeri|3,99||",
                      "Autofutur - HL|HL-1|Vanha|1,00|1,00|"}, Hinnasto())
        ' Autofutur: code 0-30, name 32-94, price 97-103, net 113-119; a line without a name is
        ' counted but not stored, a price that is no number gets no VAT; each Autofutur list
        ' replaces only its own rows.
        Tuo(ikkuna, "Autofutur - AD", Tiedosto(Text.Encoding.GetEncoding(1252),
            Rivi(0, "AD-1", 32, "Jarrupala 'etu'", 97, "  12,50", 113, "   8,00"),
            Rivi(0, "AD-2", 97, "   5,00", 113, "   4,00"),
            Rivi(0, "AD-3", 32, "Öljytulppa", 97, "    kpl", 113, "   2,00")), alv:=True)
        ' Örum again, only the rows with a bar code, and the VAT added.
        Tuo(ikkuna, "Örum", orum, alv:=True, viivakoodilliset:=True)
        Assert.Equal({"Autofutur - HL|HL-1|Vanha|1,00|1,00|",
                      "Autofutur - AD|AD-1|Jarrupala ""etu""|15,5|9,92|",
                      "Autofutur - AD|AD-3|Öljytulppa|kpl|2,48|",
                      "Örum|OR-1|Hihna|15,5||6400000000017"}, Hinnasto())
        Assert.Equal({": Tuotiin 1 riviä", ": Tuotiin 2 riviä", ": Tuotiin 1 riviä", ": Tuotiin 3 riviä", ": Tuotiin 2 riviä"}, Ohjelma.Viestit.Skip(1))
        ' A short line stops an import: the list that it was to replace stays as it was.
        Tuo(ikkuna, "Autofutur - HL", Tiedosto(Text.Encoding.Default, Rivi(0, "HL-2", 32, "Uusi", 97, "   2,00", 113, "   2,00"), "HL-3"))
        Assert.StartsWith(": Varaosahinnaston lukeminen ei onnistunut.", Ohjelma.Viestit.Last())
        Assert.Equal({"Autofutur - HL|HL-1|Vanha|1,00|1,00|"}, Hinnasto().Where(Function(r) r.StartsWith("Autofutur - HL")))
    End Sub

    <Fact>
    Public Sub TuoVaraosahinnasto_PuolipisteinBmwNissensJaSpecma()
        Ohjelma.Aja("HinnastoTests.Puolipisteiset")
    End Sub

    Public Shared Sub Puolipisteiset()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' BMW: code;name;;;price;net, the first line and repeated headers skipped.
        Tuo(ikkuna, "BMW (csv)", Tiedosto(Text.Encoding.UTF8,
            "Material;Material_Kurztext;x;y;Preis;Netto",
            "B-1;Öljynsuodatin;;;100,00;80,00",
            "Material;Material_Kurztext;x;y;Preis;Netto",
            "B-2;Ilmansuodatin 'iso';;;10;8"), alv:=True)
        ' Nissens: code;name;price, no net price.
        Tuo(ikkuna, "Nissens (csv)", Tiedosto(Text.Encoding.UTF8,
            "Code;Product group;Price",
            "N-1;Jäähdytin;250,50"))
        ' Specma: code;;;description;price €;;;net €, the name is the code and the description.
        Tuo(ikkuna, "Specma (csv)", Tiedosto(Text.Encoding.GetEncoding(1252),
            "Code;a;b;Description;Price;c;d;Net",
            "S-1;;;Letku;10,05 €;;;8,10 €"), alv:=True)
        Assert.Equal({"BMW|B-1|Öljynsuodatin|124|99,2|",
                      "BMW|B-2|Ilmansuodatin ""iso""|12,4|9,92|",
                      "Nissens|N-1|Jäähdytin|250,5||",
                      "Specma|S-1|S-1, Letku|12,46|10,04|"}, Hinnasto())
        Assert.Equal({": Tuotiin 4 riviä", ": Tuotiin 2 riviä", ": Tuotiin 2 riviä"}, Ohjelma.Viestit.Skip(1))
    End Sub

    ' ---- price lists: copy to stock, then on an invoice ----

    <Fact>
    Public Sub Varaosahinnastot_KopioiTuodunOsanVarastoonJaSeLoytyyLaskulle()
        Ohjelma.Aja("HinnastoTests.Varaosahinnastot")
    End Sub

    Public Shared Sub Varaosahinnastot()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Tuo(ikkuna, "Autofutur - AD", Tiedosto(Text.Encoding.Default,
            Rivi(0, "AF-100", 32, "Jarrupala etu", 97, "  12,50", 113, "   8,00"),
            Rivi(0, "AF-200", 32, "Jarrulevy", 97, "  40,00", 113, "  30,00")))
        Ohjelma.Vastaukset("haluatko jatkaa?") = "Yes"
        Ohjelma.Dialogissa(Of frmVaraosaHinnastot)(AddressOf ikkuna.VaraosahinnastotToolStripMenuItem.PerformClick,
            Sub(f)
                Assert.Equal(2, f.TblHinnastotBindingSource.Count)
                f.optNumero.Checked = True
                f.txtOsa.Text = "af-1"
                f.btnHae.PerformClick()
                Assert.Equal(1, f.TblHinnastotBindingSource.Count)
                f.DataGridView1.Rows(0).Selected = True
                f.btnKopioi.PerformClick()
                f.btnPoistaKaikki.PerformClick()
                Assert.Equal(0, f.TblHinnastotBindingSource.Count)
            End Sub)
        Assert.Empty(Hinnasto())
        Assert.Equal({"AF-100|Jarrupala etu|12,50|Autofutur - AD|0|8,00"},
                     Ohjelma.Kysely("SELECT Koodi, Varaosanimike, Yksikköhinta, Toimittaja, Määrä, Netto FROM tblVaraosaVarasto").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        ' On an invoice: a new part row found by its code comes from the stock.
        ikkuna.UuusiLaskuToolStripMenuItem.PerformClick()
        ikkuna.TabControl1.SelectedTab = ikkuna.tabOsaErittely
        ikkuna.btnLisääOsa.PerformClick()
        ikkuna.optKoodi.Checked = True
        ikkuna.txtOsaNimike.Text = "AF-100"
        ikkuna.btnHaeOsa.PerformClick()
        Assert.Equal("Jarrupala etu; AF-100", ikkuna.txtOsaNimike.Text)
        Assert.Equal("12,50", ikkuna.txtOsaHinta.Text)
        Assert.Equal(Ohjelma.Kysely("SELECT Rivi FROM tblVaraosaVarasto").Rows(0)(0).ToString(), ikkuna.txtVarastoRivi.Text)
        ikkuna.btnLisääOsa.PerformClick()
        Assert.Equal({"Jarrupala etu; AF-100|12,50"}, Ohjelma.Kysely("SELECT Kuvaus, Veloitus FROM tblOsaerittely").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        Assert.Equal({"ValraZo: Olisiko aika tehdä varmuuskopiointi?", ": Tuotiin 2 riviä", "ValraZo: Kopioitiin 1 riviä!",
                      "Hinnaston tyhjennys: Koko varaosahinnasto tyhjennetään, kaikki tieto poistuu! Tätä ei voi perua, haluatko jatkaa?"},
                     Ohjelma.Viestit)
    End Sub

End Class
