Imports System.Xml.Linq
Imports Microsoft.Reporting.WinForms

' Printouts, reports and files, each started where a user
' starts it, on invoices of the test's own (Ohjelma.OmaLasku). The report viewer stand-in shows a
' report as text: its name, its parameters and the rows of each data source (Ohjelma.Rivit).
Public Class TulosteetTests

    ' "Tulosta lasku" on a work order just marked ready: saved, the bank barcode made, and the
    ' invoice previewed on the "Ilman pankkisiirtoa" template with that invoice's rows only, then
    ' printed from the viewer to the default printer, CUPS' PDF printer.
    <Fact>
    Public Sub Lasku_ViivakoodiJaEsikatseluLaskunRiveista()
        ' The Lasku Sub below follows the invoice from marking it ready through saving, the bank
        ' barcode and the preview to the printed PDF.
        Ohjelma.Aja("TulosteetTests.Lasku")
    End Sub

    Public Shared Sub Lasku()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' An earlier invoice with another work, so the report's only labour row, 'Jarrupalojen
        ' vaihto', shows that the report takes just the open invoice's rows.
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today, "Öljynvaihto")
        ' Left not ready and without a reference; being the last one made, it is the invoice open
        ' in the main window.
        Dim rivi = Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today, valmis:=False)
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        ' Ticked before printing, and Valmis read back below is expected to be true.
        ikkuna.cheValmisLaskutettavaksi.Checked = True
        ' A list of the printer's PDF files before printing, so that Except can tell the new file
        ' apart.
        Dim tulosteet = Ohjelma.Tulosteet()
        ' tulosta:=True also clicks the viewer's print button, which sends the report to the
        ' default printer.
        Dim teksti = Ohjelma.Raportti(Of frmTuloasta_LaskuALVerittely)(Sub() ikkuna.btnTulosta.PerformClick(), tulosta:=True)

        ' Read after printing, when the number, reference, due date and both barcode columns are
        ' expected to be filled.
        Dim lasku = Ohjelma.Kysely("SELECT Laskunumero, Viitenumero, Eräpvm, Valmis, Viivakoodi, VirtuaaliViivakoodi FROM tblLaskut WHERE Rivi = @p0", rivi).Rows(0)
        Assert.True(CBool(lasku("Valmis")))
        Assert.Contains("Raportti: ValraZo.Lasku_ALV_erittely.rdlc" & vbLf & "  Otsikko = LASKU", teksti)
        ' 142,60 is the invoice total: 93,00 for 1,5 h at 62,00 plus 49,60 for two parts at 24,80.
        Assert.Equal({CStr(lasku("Laskunumero")) & " " & CStr(lasku("Viitenumero")) & " 142,60"},
                     Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskut").Select(Function(r) r("Laskunumero") & " " & r("Viitenumero") & " " & r("Yhteensä_eur")))
        Assert.Equal({"Jarrupalojen vaihto"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblTyöerittely").Select(Function(r) r("Kuvaus")))
        Assert.Equal({"Jarrupala"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblOsaerittely").Select(Function(r) r("Kuvaus")))
        ' OmaLasku links the customer twice, as OM and as MA, but the report's customer source
        ' holds only the MA row.
        Assert.Equal({"MA Liisa Laskutettava"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskunbAsiakkaat").Select(Function(r) r("Rooli") & " " & r("AsiakkaanNimi")))
        Assert.Equal({"ABC-123"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskunAutot").Select(Function(r) r("Rekisteritunnus")))
        ' The bank's virtual barcode, version 4: the IBAN's digits, euros and cents, the reference,
        ' the due date; the PNG that the invoice links decodes to it.
        Dim koodi = "4" & "2112345600000785" & "00014260" & "000" & CStr(lasku("Viitenumero")).Replace(" ", "").PadLeft(20, "0"c) & CDate(lasku("Eräpvm")).ToString("yyMMdd")
        Assert.Equal(koodi, lasku("VirtuaaliViivakoodi"))
        ' Viivakoodi holds a file URI of the image, and decoding that image must give the same
        ' digits.
        Assert.Equal(koodi, Ohjelma.LueViivakoodi(CStr(lasku("Viivakoodi"))))
        ' Waits until a new file appears; Single below then requires exactly one new PDF.
        Ohjelma.Odota(Function() Ohjelma.Tulosteet().Except(tulosteet).Any())
        Dim pdf = Ohjelma.PdfTeksti(Ohjelma.Tulosteet().Except(tulosteet).Single())
        ' The printed PDF must contain the report name, the invoice's number and reference, both
        ' row texts and the total.
        For Each tieto In {"Lasku_ALV_erittely", CStr(lasku("Laskunumero")), CStr(lasku("Viitenumero")), "Jarrupalojen vaihto", "Jarrupala", "142,60"}
            Assert.Contains(tieto, pdf)
        Next
    End Sub

    ' The virtual barcode's fields from the texts of the invoice window: thousands of euros, a due
    ' date with its time, a reference of 20 digits; and the refusal of a code that is not digits.
    <Fact>
    Public Sub LaskunViivakoodi_KentatJaVirheellinenSumma()
        Ohjelma.Aja("TulosteetTests.LaskunViivakoodi")
    End Sub

    Public Shared Sub LaskunViivakoodi()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Dim rivi = Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today)
        ' Worked example: '1234,50' gives euros 001234 and cents 50, the time after the date
        ' leaves 261231, and a reference of 20 digits goes in unpadded.
        Assert.Equal("421123456000007850012345000012345678901234567890261231", YleisetApurit.LaskunViivakoodi("31.12.2026 0.00.00", "1234,50", "12345678901234567890"))
        ' '9,95' gives euros 000009 and cents 95, and reference 123 is padded with zeros to 20
        ' digits.
        Assert.Equal("421123456000007850000099500000000000000000000123270105", YleisetApurit.LaskunViivakoodi("05.01.2027", "9,95", "123"))
        ' The open invoice's stored code is expected to match the code from the call just above.
        Assert.Equal("421123456000007850000099500000000000000000000123270105", Ohjelma.Kysely("SELECT VirtuaaliViivakoodi FROM tblLaskut WHERE Rivi = @p0", rivi).Rows(0)(0))
        ' A negative sum gives an empty code and the error message checked below.
        Assert.Equal("", YleisetApurit.LaskunViivakoodi("05.01.2027", "-9,95", "123"))
        Assert.Contains("LaskunViivakoodi: Viivakoodin muodostaminen ei onnistu!", Ohjelma.Viestit)
    End Sub

    ' With "Luo Finvoice tiedosto" ticked, "Tulosta lasku" writes the invoice as Finvoice XML.
    <Fact>
    Public Sub Finvoice_LaskunNumeroRivitJaSummat()
        Ohjelma.Aja("TulosteetTests.Finvoice")
    End Sub

    Public Shared Sub Finvoice()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today, "Öljynvaihto")
        Dim rivi = Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today)
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        ' Ticking cheLuoXml makes the print button write the Finvoice file as well.
        ikkuna.cheLuoXml.Checked = True
        Ohjelma.Raportti(Of frmTuloasta_LaskuALVerittely)(Sub() ikkuna.btnTulosta.PerformClick())

        Dim lasku = Ohjelma.Kysely("SELECT Laskunumero, Viitenumero, Eräpvm FROM tblLaskut WHERE Rivi = @p0", rivi).Rows(0)
        ' The file is named by the invoice number, in FinvoiceLaskut under the data path, with
        ' backslashes in the path turned into slashes.
        Dim xml = XDocument.Load(Muuttujat.Datapolku.Replace("\", "/") & "/FinvoiceLaskut/" & CStr(lasku("Laskunumero")) & ".xml")
        ' Single fails if the element is missing or repeated. The lambda captures the variable
        ' xml, so after xml is reloaded below, arvo reads the new file.
        Dim arvo = Function(nimi As String) xml.Descendants(nimi).Single().Value
        Assert.Equal(CStr(lasku("Laskunumero")), arvo("InvoiceNumber"))
        Assert.Equal("Liisa Laskutettava", arvo("BuyerOrganisationName"))
        ' Each article row carries its amount with VAT: 93,00 for the work and 49,60 for the part.
        Assert.Equal({"Jarrupalojen vaihto 93,00", "Jarrupala 49,60"}, xml.Descendants("ArticleName").Select(Function(n) n.Value & " " & n.Parent.Element("RowAmount").Value))
        ' Subtotals by kind, as the amount without VAT and the VAT: work 75,00 + 18,00 = 93,00,
        ' and parts 40,00 + 9,60 = 49,60.
        Assert.Equal({"Työt yhteensä 75,00 18,00", "Varaosat yhteensä 40,00 9,60"},
                     xml.Descendants("SubInvoiceRow").Select(Function(n) n.Element("SubArticleName").Value & " " & n.Element("SubRowVatExcludedAmount").Value & " " & n.Element("SubRowVatAmount").Value))
        Assert.Equal("142,60", arvo("InvoiceTotalVatIncludedAmount"))
        ' 27,60 is 18,00 + 9,60, which is 24 % of the 115,00 without VAT.
        Assert.Equal("27,60", arvo("InvoiceTotalVatAmount"))
        Assert.Equal("142,60", arvo("EpiInstructedAmount"))
        Assert.Equal(CStr(lasku("Viitenumero")), arvo("EpiRemittanceInfoIdentifier"))
        ' The due date as yyyyMMdd, which is OmaLasku's date plus 14 days.
        Assert.Equal(CDate(lasku("Eräpvm")).ToString("yyyyMMdd"), arvo("EpiDateOptionDate"))
        ' The IBAN that OmaLasku sets in tblYritys, without its spaces.
        Assert.Equal("FI2112345600000785", arvo("EpiAccountID"))
        ' With no part rows, the file still goes on to the payment details.
        Ohjelma.Kysely("DELETE FROM tblOsaerittely WHERE Laskurivi = @p0", rivi)
        Ohjelma.Raportti(Of frmTuloasta_LaskuALVerittely)(Sub() ikkuna.btnTulosta.PerformClick())
        xml = XDocument.Load(Muuttujat.Datapolku.Replace("\", "/") & "/FinvoiceLaskut/" & CStr(lasku("Laskunumero")) & ".xml")
        Assert.Equal({"Jarrupalojen vaihto"}, xml.Descendants("ArticleName").Select(Function(n) n.Value))
        ' The payment details are still written when there are no part rows.
        Assert.Equal("FI2112345600000785", arvo("EpiAccountID"))
    End Sub

    ' A cash payment prints a receipt instead of an invoice.
    <Fact>
    Public Sub Kuitti_KateismaksustaKuitti()
        Ohjelma.Aja("TulosteetTests.Kuitti")
    End Sub

    Public Shared Sub Kuitti()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today, "Öljynvaihto")
        ' Uses cash payment instead of the default 'Lasku'; OmaLasku adds the method to
        ' tblMaksutavat if it is missing.
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today, maksutapa:="Käteinen")
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        ' For this cash invoice, the same print button opens the receipt form instead of the
        ' invoice form.
        Dim teksti = Ohjelma.Raportti(Of frmTulostaKuittiUusi)(Sub() ikkuna.btnTulosta.PerformClick())

        Assert.StartsWith("Raportti: ValraZo.Kuitti_uusi.rdlc", teksti)
        ' Number 2 is expected for the second invoice made, because each OmaLasku takes
        ' Seuraavanro and then raises it by one.
        Assert.Equal({"2 Käteinen 142,60"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskut").Select(Function(r) r("Laskunumero") & " " & r("Maksutapa") & " " & r("Yhteensä_eur")))
        Assert.Equal({"Jarrupalojen vaihto"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblTyöerittely").Select(Function(r) r("Kuvaus")))
        Assert.Equal({"Jarrupala"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblOsaerittely").Select(Function(r) r("Kuvaus")))
        Assert.Equal({"Liisa Laskutettava"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskunbAsiakkaat").Select(Function(r) r("AsiakkaanNimi")))
    End Sub

    ' A payment reminder on the invoice's template with a bank transfer form, its subreport too.
    <Fact>
    Public Sub Maksuhuomautus_PankkisiirtopohjallaOtsikkoJaAliraportti()
        Ohjelma.Aja("TulosteetTests.Maksuhuomautus")
    End Sub

    Public Shared Sub Maksuhuomautus()
        ' Set first in the test, before anything is printed; with this template the print button
        ' opens frmTulostaPankkisiirto_ALVerit.
        Global.ValraZo.My.MySettings.Default.Laskupohja = "Sisältää pankkisiirron"
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today, "Öljynvaihto")
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today)
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        ' Ticked before printing. The report's Otsikko becomes MAKSUHUOMAUTUS, and the box is
        ' expected to be cleared again afterwards.
        ikkuna.cheMaksuhuomautus.Checked = True
        Dim teksti = Ohjelma.Raportti(Of frmTulostaPankkisiirto_ALVerit)(Sub() ikkuna.btnTulosta.PerformClick())

        Assert.Contains("Raportti: ValraZo.LaskuPankkisiirto_ALVerit.rdlc" & vbLf & "  Otsikko = MAKSUHUOMAUTUS", teksti)
        Assert.Equal({"2 Liisa Laskutettava ABC-123"}, Ohjelma.Rivit(teksti, "Laskuntiedot").Select(Function(r) r("Laskunumero") & " " & r("AsiakkaanNimi") & " " & r("Rekisteritunnus")))
        Assert.Equal({"Jarrupalojen vaihto"}, Ohjelma.Rivit(teksti, "Työt").Select(Function(r) r("Kuvaus")))
        Assert.Equal({"Jarrupala"}, Ohjelma.Rivit(teksti, "Osat").Select(Function(r) r("Kuvaus")))
        ' Rivit finds only the first data source of a given name, and the main report has a
        ' Laskuntiedot too, so the subreport is read from its own part of the text.
        Dim aliraportti = teksti.Substring(teksti.IndexOf("Aliraportti:"))
        Assert.Equal({"2"}, Ohjelma.Rivit(aliraportti, "Laskuntiedot").Select(Function(r) r("Laskunumero")))
        Assert.Equal({"Autokorjaamo Oy"}, Ohjelma.Rivit(aliraportti, "Yritys").Select(Function(r) r("Nimi")))
        Assert.False(ikkuna.cheMaksuhuomautus.Checked)
    End Sub

    ' The work order lists the labour rows, then the part rows numbered after the labour
    ' rows that the settings give (TyoRiveja), as many as OsaRiveja allows.
    <Fact>
    Public Sub Tyomaarays_TyotJaOsatAsetustenRiveilla()
        Ohjelma.Aja("TulosteetTests.Tyomaarays")
    End Sub

    Public Shared Sub Tyomaarays()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today, "Öljynvaihto")
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today, valmis:=False)
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        ' The work order has its own button and is printed here from an invoice that is not ready.
        Dim teksti = Ohjelma.Raportti(Of frmTulostaTyömääräysUusi)(Sub() ikkuna.btnTyömääräys.PerformClick())

        Assert.StartsWith("Raportti: ValraZo.Tyomaarays_uusi.rdlc", teksti)
        ' The labour row keeps number 1. The part row appears in the same labour data source,
        ' numbered 9 after the labour rows that the settings reserve.
        Assert.Equal({"1 Jarrupalojen vaihto", "9 Jarrupala"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblTyöerittely").Select(Function(r) r("Rivi") & " " & r("Kuvaus")))
        Assert.Equal({"2"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskut").Select(Function(r) r("Laskunumero")))
        ' With no part rows allowed, the work order leaves the part row out.
        Global.ValraZo.My.MySettings.Default.OsaRiveja = 0
        teksti = Ohjelma.Raportti(Of frmTulostaTyömääräysUusi)(Sub() ikkuna.btnTyömääräys.PerformClick())
        Assert.Equal({"1 Jarrupalojen vaihto"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblTyöerittely").Select(Function(r) r("Rivi") & " " & r("Kuvaus")))
    End Sub

    ' The cost estimate.
    <Fact>
    Public Sub Kustannusarvio_ArvionRivit()
        Ohjelma.Aja("TulosteetTests.Kustannusarvio")
    End Sub

    Public Shared Sub Kustannusarvio()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today, "Öljynvaihto")
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today, valmis:=False)
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        Dim teksti = Ohjelma.Raportti(Of frmTulostaKustannusarvio)(Sub() ikkuna.btnKustannusarvio.PerformClick())

        Assert.StartsWith("Raportti: ValraZo.Kustannusarvio_uusi.rdlc", teksti)
        ' The estimate shows the invoice's number and its total of 142,60.
        Assert.Equal({"2 142,60"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskut").Select(Function(r) r("Laskunumero") & " " & r("Yhteensä_eur")))
        Assert.Equal({"Jarrupalojen vaihto"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblTyöerittely").Select(Function(r) r("Kuvaus")))
        Assert.Equal({"Jarrupala"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblOsaerittely").Select(Function(r) r("Kuvaus")))
        Assert.Equal({"ABC-123"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskunAutot").Select(Function(r) r("Rekisteritunnus")))
    End Sub

    ' The invoice's additional info.
    <Fact>
    Public Sub Lisatiedot_LaskunLisatiedot()
        Ohjelma.Aja("TulosteetTests.Lisatiedot")
    End Sub

    Public Shared Sub Lisatiedot()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today, "Öljynvaihto")
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today)
        ikkuna.TabControl1.SelectedTab = ikkuna.tabLaskutus
        ' Lisätiedot is the text 'Jarrut vinkuvat' that OmaLasku stores on each invoice.
        Dim teksti = Ohjelma.Raportti(Of frmLisätiedot)(Sub() ikkuna.btnTulostaLisatiedot.PerformClick())

        Assert.StartsWith("Raportti: ValraZo.Lisätiedot.rdlc", teksti)
        Assert.Equal({"2 Jarrut vinkuvat"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskut").Select(Function(r) r("Laskunumero") & " " & r("Lisätiedot")))
        ' The car's register number and make, as copied to tblLaskunAutot by OmaLasku.
        Assert.Equal({"ABC-123 Volvo"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblLaskunAutot").Select(Function(r) r("Rekisteritunnus") & " " & r("Merkki")))
    End Sub

    ' The customer register's "Print" lists the customers by name.
    <Fact>
    Public Sub Asiakasrekisteri_TulostaaAsiakkaat()
        Ohjelma.Aja("TulosteetTests.Asiakasrekisteri")
    End Sub

    Public Shared Sub Asiakasrekisteri()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' The customers are made in the reverse of the report's order, which shows that the report
        ' sorts them by name.
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today)
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today)
        Dim teksti As String = Nothing
        ' The print button is pressed while the register form is open, and the report text is
        ' passed out through teksti.
        Ohjelma.Dialogissa(Of frmAsiakasRekisteri)(Sub() ikkuna.AsiakasrekisteriToolStripMenuItem.PerformClick(),
            Sub(f) teksti = Ohjelma.Raportti(Of frmTulostaAsiakasrekisteri)(Sub() f.PrintToolStripButton.PerformClick()))

        Assert.StartsWith("Raportti: ValraZo.Asiakasrekisteri.rdlc", teksti)
        Assert.Equal({"Kalle Edellinen", "Liisa Laskutettava"}, Ohjelma.Rivit(teksti, "DataSet1").Select(Function(r) r("AsiakkaanNimi")))
    End Sub

    ' A double-click on a customer in the register prints that customer's data, with the
    ' company that keeps the register.
    <Fact>
    Public Sub TietosuojaTuloste_RekisteristaAsiakkaanTiedot()
        Ohjelma.Aja("TulosteetTests.TietosuojaTuloste")
    End Sub

    Public Shared Sub TietosuojaTuloste()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today)
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today)
        Dim teksti As String = Nothing
        Ohjelma.Dialogissa(Of frmAsiakasRekisteri)(Sub() ikkuna.AsiakasrekisteriToolStripMenuItem.PerformClick(),
            Sub(f)
                ' The index of the row whose cell 1 holds the customer's name; Klikkaa is given
                ' that row number.
                Dim rivi = f.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(1).Value) = "Liisa Laskutettava").Index
                ' Raises CellDoubleClick for that row, as a double-click would.
                teksti = Ohjelma.Raportti(Of frmTietosuojaTuloste)(Sub() Ohjelma.Klikkaa(f.DataGridView1, "CellDoubleClick", rivi))
            End Sub)

        Assert.StartsWith("Raportti: ValraZo.Tietosuojaseloste.rdlc", teksti)
        Assert.Equal({"Autokorjaamo Oy"}, Ohjelma.Rivit(teksti, "DataSet1").Select(Function(r) r("Nimi")))
        ' The second customer added, with the address and phone that OmaLasku stores for every
        ' customer.
        Assert.Equal({"2 Liisa Laskutettava Kotikatu 2 0401234567"}, Ohjelma.Rivit(teksti, "DataSet2").Select(Function(r) r("Rivi") & " " & r("AsiakkaanNimi") & " " & r("Laskutusosoite") & " " & r("GSM")))
    End Sub

    ' The privacy statement and the register description show the company.
    <Fact>
    Public Sub Selosteet_YrityksenTiedot()
        Ohjelma.Aja("TulosteetTests.Selosteet")
    End Sub

    Public Shared Sub Selosteet()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today)
        ' The privacy statement button is on the customer tab, so that tab is selected first.
        ikkuna.TabControl1.SelectedTab = ikkuna.tabAsiakas
        Dim seloste = Ohjelma.Raportti(Of frmTietosuojaseloste)(Sub() ikkuna.btnTietosuojaseloste.PerformClick())
        Dim rekisteri = Ohjelma.Raportti(Of frmRekisteriseloste)(Sub() ikkuna.RekisteriselosteToolStripMenuItem.PerformClick())

        Assert.StartsWith("Raportti: ValraZo.Tietosuojaseloste.rdlc", seloste)
        Assert.StartsWith("Raportti: ValraZo.Rekisteriseloste.rdlc", rekisteri)
        For Each teksti In {seloste, rekisteri}
            ' Both reports show the same company row that OmaLasku writes.
            Assert.Equal({"Autokorjaamo Oy Pajakatu 1 1234567-1"}, Ohjelma.Rivit(teksti, "DataSet1").Select(Function(r) r("Nimi") & " " & r("Osoite") & " " & r("Ytunnus")))
        Next
    End Sub

    ' One mechanic's hours, chosen in the mechanics' list, and all mechanics' hours,
    ' from the ready invoices' labour rows in hours.
    <Fact>
    Public Sub AsentajienTunnit_AsentajanJaKaikkien()
        Ohjelma.Aja("TulosteetTests.AsentajienTunnit")
    End Sub

    Public Shared Sub AsentajienTunnit()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' Two mechanic codes for the list. OmaLasku writes the first code on every invoice, so the
        ' second code is given to the third invoice by an update.
        Ohjelma.Kysely("INSERT INTO tblAsentajat (Tunnus) VALUES (@p0); INSERT INTO tblAsentajat (Tunnus) VALUES (@p1)", "Matti", "Pekka")
        ' Invoice 1 is left not ready, and its hours must not appear in either report.
        Ohjelma.OmaLasku(ikkuna, "Matti Myohainen", "MMM-111", Date.Today, valmis:=False)
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today)
        ' OmaLasku returns the new invoice's Rivi, which this UPDATE uses as @p1.
        Ohjelma.Kysely("UPDATE tblLaskut SET AsentajaTunnus = @p0 WHERE Rivi = @p1", "Pekka", Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today))
        Dim teksti As String = Nothing
        Ohjelma.Dialogissa(Of frmAsentajat)(Sub() ikkuna.AsentajaRaporttiToolStripMenuItem.PerformClick(),
            Sub(f)
                ' Makes the first mechanic's row current before btnTunnit.
                f.TblAsentajatDataGridView.CurrentCell = f.TblAsentajatDataGridView.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(0).Value) = "Matti").Cells(0)
                teksti = Ohjelma.Raportti(Of frmAsentajanTunnit)(Sub() f.btnTunnit.PerformClick())
            End Sub)
        Dim kaikki = Ohjelma.Raportti(Of frmKaikkienAsentajienTunnit)(Sub() ikkuna.AsentajienTunnitToolStripMenuItem.PerformClick())

        Assert.StartsWith("Raportti: ValraZo.AsentajanTunnit.rdlc", teksti)
        ' 1,50 comes from the labour row's 1,5 h. Only invoice 2 appears here, not invoice 1,
        ' which is not ready.
        Assert.Equal({"Matti 2 ABC-123 1,50"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_AsentajanTunnit").Select(Function(r) r("AsentajaTunnus") & " " & r("Laskunumero") & " " & r("Rekisteritunnus") & " " & r("Tunnit")))
        Assert.StartsWith("Raportti: ValraZo.KaikkienAsentajienTunnit.rdlc", kaikki)
        ' The report for all mechanics has one row for each ready invoice, with its mechanic's
        ' code.
        Assert.Equal({"Matti 2 1,50", "Pekka 3 1,50"}, Ohjelma.Rivit(kaikki, "DataSet1").Select(Function(r) r("AsentajaTunnus") & " " & r("Laskunumero") & " " & r("Tunnit")))
    End Sub

    ' The sales of a period, by a date range and by a month, its first and last day in.
    <Fact>
    Public Sub Myyntiraportti_AikavalinJaKuukaudenLaskut()
        Ohjelma.Aja("TulosteetTests.Myyntiraportti")
    End Sub

    Public Shared Sub Myyntiraportti()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' The four dates lie one day before, on each end of, and one day after March 2026.
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", New Date(2026, 2, 28))
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", New Date(2026, 3, 1))
        Ohjelma.OmaLasku(ikkuna, "Maija Maaliskuu", "MAA-331", New Date(2026, 3, 31))
        Ohjelma.OmaLasku(ikkuna, "Matti Myohainen", "MMM-111", New Date(2026, 4, 1))
        Dim aikavali As String = Nothing, kuukausi As String = Nothing
        Ohjelma.Dialogissa(Of frmMyyntiraportti)(Sub() ikkuna.KuukausimyyntiToolStripMenuItem.PerformClick(),
            Sub(f)
                f.txtAlku.Text = "1.3.2026"
                f.txtLoppu.Text = "31.3.2026"
                ' The date-range report gets alku and loppu as parameters, as the assertion below
                ' shows.
                aikavali = Ohjelma.Raportti(Of TulostaMyyntirapsa)(Sub() f.btnAikavali.PerformClick())
                f.cboKuukausi.Text = "3"
                f.txtVuosi.Text = "2026"
                kuukausi = Ohjelma.Raportti(Of TulostusMyyntiraportti)(Sub() f.btnKuukausi.PerformClick())
            End Sub)

        Assert.Contains("Raportti: ValraZo.Myyntiraportti_uusi.rdlc" & vbLf & "  alku = 1.3.2026" & vbLf & "  loppu = 31.3.2026", aikavali)
        Assert.Contains("Raportti: ValraZo.Myyntiraportti.rdlc" & vbLf & "  Kuukausi = 3" & vbLf & "  Vuosi = 2026", kuukausi)
        ' Only invoices 2 and 3, dated 1.3 and 31.3, fall inside; the invoices of 28.2 and 1.4 do
        ' not.
        Assert.Equal({"2 Liisa Laskutettava 142,60", "3 Maija Maaliskuu 142,60"}, Ohjelma.Rivit(aikavali, "DataSet1").Select(Function(r) r("Laskunumero") & " " & r("AsiakkaanNimi") & " " & r("Yhteensä_eur")))
        Assert.Equal({"2 Liisa Laskutettava 142,60", "3 Maija Maaliskuu 142,60"}, Ohjelma.Rivit(kuukausi, "ValraZoDataSet_qryMyyntiraportti").Select(Function(r) r("Laskunumero") & " " & r("AsiakkaanNimi") & " " & r("Yhteensä_eur")))
    End Sub

    ' The parts sold in a period.
    <Fact>
    Public Sub MyydytOsat_KaudenOsarivit()
        Ohjelma.Aja("TulosteetTests.MyydytOsat")
    End Sub

    Public Shared Sub MyydytOsat()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' One invoice before the period and one on its last day.
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", New Date(2026, 2, 28))
        Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", New Date(2026, 3, 31))
        Dim rivit As List(Of String) = Nothing
        Ohjelma.Dialogissa(Of frmMyydytOsat)(Sub() ikkuna.MyydytVaraosatToolStripMenuItem.PerformClick(),
            Sub(f)
                f.txtAlku.Text = "1.3.2026"
                f.txtLoppu.Text = "31.3.2026"
                f.btnNäytä.PerformClick()
                ' Skips the grid's empty new row and joins each remaining row's formatted cell
                ' values as they are shown.
                rivit = f.OsatDataGridView.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
                    Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.FormattedValue)))).ToList()
            End Sub)

        ' Invoice 2's part row: 2,00 kpl at 24,80, 0,00 in the column after the price, and a total
        ' of 49,60.
        Assert.Equal({"2 31.3.2026 Jarrupala 2,00 kpl 24,80 0,00 49,60"}, rivit)
    End Sub

    ' The inventory list without the rows counted to zero, and the shortage list: the parts
    ' at or under their alarm limit, counts written with a decimal comma too.
    <Fact>
    Public Sub Varastolistat_InventaariJaPuutteet()
        Ohjelma.Aja("TulosteetTests.Varastolistat")
    End Sub

    Public Shared Sub Varastolistat()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' Seeds the four stock parts of Ohjelma.Varasto below.
        Ohjelma.Varasto()
        Dim inventaari As String = Nothing, puutteet As String = Nothing
        Ohjelma.Dialogissa(Of frmVaraosavarasto)(Sub() ikkuna.VaraosavarastoToolStripMenuItem.PerformClick(),
            Sub(f)
                ' Ticked so that the inventory leaves out JP-100, whose count is 0.
                f.chePoistaNollat.Checked = True
                inventaari = Ohjelma.Raportti(Of frmTulostaVarastolista)(Sub() f.btnInventaari.PerformClick())
                puutteet = Ohjelma.Raportti(Of frmTulostaVarastolista)(Sub() f.btnPuutteet.PerformClick())
            End Sub)

        Assert.Contains("Raportti: ValraZo.Varaosavarasto.rdlc" & vbLf & "  Nimi = Inventaarilista" & vbLf, inventaari)
        ' ÖS-200's count, stored as '2,5', is shown as 2.5, and AL-400 is listed even though it
        ' has no alarm limit.
        Assert.Equal({"ÖS-200 2.5", "SP-300 12", "AL-400 5"}, Ohjelma.Rivit(inventaari, "ValraZoDataSet_tblVaraosaVarasto").Select(Function(r) r("Koodi") & " " & r("Määrä")))
        Assert.Contains("Raportti: ValraZo.Varaosavarasto.rdlc" & vbLf & "  Nimi = Varastolista puutteet" & vbLf, puutteet)
        ' The parts at or under their limit: JP-100 with 0 of 2 and ÖS-200 with 2,5 of 3. SP-300
        ' has 12 against 4, and AL-400 has no limit.
        Assert.Equal({"JP-100", "ÖS-200"}, Ohjelma.Rivit(puutteet, "ValraZoDataSet_tblVaraosaVarasto").Select(Function(r) r("Koodi")))
    End Sub

    ' "Luo viivakoodit" makes a barcode image of each stock part, links it to the part and
    ' lists the parts with their images.
    <Fact>
    Public Sub Viivakoodit_KuvaJokaisestaVaraosasta()
        Ohjelma.Aja("TulosteetTests.Viivakoodit")
    End Sub

    Public Shared Sub Viivakoodit()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Varasto()
        Dim teksti As String = Nothing
        Ohjelma.Dialogissa(Of frmVaraosavarasto)(Sub() ikkuna.VaraosavarastoToolStripMenuItem.PerformClick(),
            Sub(f) Ohjelma.Dialogissa(Of frmVaraosat_viivakoodi)(Sub() f.btnVarasto.PerformClick(),
                Sub(v)
                    ' A single click creates the images, links each one to its part and fills the
                    ' report.
                    v.btnLuoKoodit.PerformClick()
                    ' Reads the viewer's first child control, where the report's text is shown,
                    ' while the dialog is still open.
                    teksti = v.ReportViewer1.Controls(0).Text
                End Sub))

        Dim osat = Ohjelma.Kysely("SELECT Koodi, KuvaPolku FROM tblVaraosaVarasto ORDER BY Rivi").Rows.Cast(Of DataRow).ToList()
        ' Read in Rivi order; the part seeded as ÖS-200 is expected back as OS-200.
        Assert.Equal({"JP-100", "OS-200", "SP-300", "AL-400"}, osat.Select(Function(r) CStr(r("Koodi"))))
        For Each osa In osat
            ' KuvaPolku holds each image's file URI, and decoding the image must give the part's
            ' code.
            Assert.Equal(CStr(osa("Koodi")), Ohjelma.LueViivakoodi(CStr(osa("KuvaPolku"))))
        Next
        Assert.StartsWith("Raportti: ValraZo.VaraosaViivaKoodit.rdlc", teksti)
        Assert.Equal({"JP-100", "OS-200", "SP-300", "AL-400"}, Ohjelma.Rivit(teksti, "ValraZoDataSet_tblVaraosaVarasto").Select(Function(r) r("Koodi")))
    End Sub

    ' The customer's history: shown, printed on the printer, saved as ;-CSV, and its invoice
    ' opened back in the main window.
    <Fact>
    Public Sub AsiakkaanHistoria_NaytaTulostaVieJaAvaa()
        Ohjelma.Aja("TulosteetTests.AsiakkaanHistoria")
    End Sub

    Public Shared Sub AsiakkaanHistoria()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.OmaLasku(ikkuna, "Kalle Edellinen", "XYZ-999", Date.Today, "Öljynvaihto")
        Dim rivi = Ohjelma.OmaLasku(ikkuna, "Liisa Laskutettava", "ABC-123", Date.Today)
        ' Starts a new invoice, so the invoice shown at the end is the one that btnAvaaLasku
        ' opens.
        ikkuna.UuusiLaskuToolStripMenuItem.PerformClick()
        ' The path that the save dialog is given below, in the user's home folder.
        Dim csv = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "historia.csv")
        Dim tulosteet = Ohjelma.Tulosteet()
        Dim naytetyt As List(Of String) = Nothing
        Ohjelma.Dialogissa(Of TulostaAsiakasraportti)(Sub() ikkuna.AsiakkaanHistoriaToolStripMenuItem.PerformClick(),
            Sub(f)
                f.cboLaji.Text = "Asiakkaan"
                f.cboTyyppi.Text = "Työt"
                f.txtSuodatin.Text = "Liisa"
                f.btnNäytä.PerformClick()
                ' Joins each shown row with ';' and ends it with ';', the shape of a CSV line, so
                ' that the file can be compared with these rows below.
                naytetyt = f.AsiakasDataGridView.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(";", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString())) & ";").ToList()
                f.btnTuloste.PerformClick()
                ' Answers the save dialog that the button opens with the path csv.
                Ohjelma.Tiedostodialogissa(AddressOf f.btnCSVtiedostoon.PerformClick, csv)
                ' Clicks the first row, whose invoice btnAvaaLasku then opens.
                Ohjelma.Klikkaa(f.AsiakasDataGridView, "CellClick", 0)
                f.btnAvaaLasku.PerformClick()
            End Sub)

        ' The columns are name, register number, make, model, invoice date, work, the invoice's
        ' Rivi and an empty last column.
        Assert.Equal({"Liisa Laskutettava;ABC-123;Volvo;V70;" & Date.Today.ToString() & ";Jarrupalojen vaihto;" & rivi & ";;"}, naytetyt)
        ' The file holds the header line and then the shown rows, and it ends with CRLF, so the
        ' split leaves a final empty string.
        Assert.Equal({"AsiakkaanNimi;Rekisteritunnus;Merkki;Malli;Laskunpvm;Kuvaus;Rivi;Column8;"}.Concat(naytetyt).Concat({""}), File.ReadAllText(csv).Split({vbCrLf}, StringSplitOptions.None))
        ' The invoice opened from the history is the one made second.
        Assert.Equal(CInt(rivi), Global.ValraZo.Lasku.LaskuRivi)
        ' After the invoice opens, the main window's title names its number and register number.
        Assert.Equal("Lastu - Laskunumero 2 - ABC-123", ikkuna.Text)
        Assert.Equal("Jarrupalojen vaihto", ikkuna.TyöerittelyDataGridView.Rows(0).Cells(0).Value)
        ' The grid printout goes to the default printer, CUPS' PDF printer: the title, the headers
        ' and the rows shown.
        Ohjelma.Odota(Function() Ohjelma.Tulosteet().Except(tulosteet).Any())
        Dim pdf = Ohjelma.PdfTeksti(Ohjelma.Tulosteet().Except(tulosteet).Single())
        ' The grid printout must contain the title, the headers, the row values and today's date
        ' in short form.
        For Each teksti In {"Asiakkaan,", "Työt", "Merkki", "Malli", "Liisa", "ABC-123", "Volvo", Date.Today.ToShortDateString()}
            Assert.Contains(teksti, pdf)
        Next
    End Sub

End Class

Partial Public Class Ohjelma

    ''' <summary>
    ''' Makes an invoice of the test's own and opens it as a user does ("Hallinnoi laskuja", its row,
    ''' "Valitse"): the company's details, a customer who owns the car and pays, the car, the
    ''' invoice dated pvm with one labour row (1,5 h at 62,00) and one part row (2 x 24,80), VAT
    ''' 24 %, payment by bank transfer. Returns the invoice's row number.
    ''' </summary>
    Public Shared Function OmaLasku(ikkuna As FrmMDIpää, asiakas As String, rekkari As String, pvm As Date, Optional työ As String = "Jarrupalojen vaihto", Optional maksutapa As String = "Lasku", Optional valmis As Boolean = True) As Long
        ' Resets the company row on each call. Maksuehto 14 matches the due date of pvm plus 14
        ' below, ALVpros 24 matches the VAT of the rows, and Tuntiveloitus 62 matches their hourly
        ' charge.
        Kysely("UPDATE tblYritys SET Nimi = @p0, Osoite = @p1, Postinumero = @p2, Postitoimipaikka = @p3, Ytunnus = @p4, IBAN = @p5, BIC = @p6, " &
               "Maksuehto = 14, ALVpros = 24, Tuntiveloitus = 62, Laskutuslisä = 0, Pientarvike = '0'",
               "Autokorjaamo Oy", "Pajakatu 1", "00100", "Helsinki", "1234567-1", "FI21 1234 5600 0007 85", "NDEAFIHH")
        ' Adds the payment method only when it is missing, so repeated calls with the same method
        ' leave one row.
        Kysely("INSERT INTO tblMaksutavat (Tapa) SELECT @p0 WHERE NOT EXISTS (SELECT Tapa FROM tblMaksutavat WHERE Tapa = @p0)", maksutapa)
        ' "Uusi lasku" reads the company's details again.
        ikkuna.UuusiLaskuToolStripMenuItem.PerformClick()
        ' The next invoice number becomes this invoice's Laskunumero and is raised by one below,
        ' so the following call gets the next number.
        Dim numero = CLng(Kysely("SELECT Seuraavanro FROM tblYritys").Rows(0)(0))
        ' The insert and the SELECT run in one batch, where @@IDENTITY is the identity of the row
        ' just inserted, so the new customer's Rivi is returned.
        Dim asiakasRivi = CLng(Kysely("INSERT INTO tblAsiakkaat (AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, GSM, Sähköposti) VALUES (@p0, @p1, @p2, @p3, @p4, @p5); " &
                                      "SELECT Rivi FROM tblAsiakkaat WHERE Rivi = @@IDENTITY", asiakas, "Kotikatu 2", "00200", "Helsinki", "0401234567", "liisa@example.com").Rows(0)(0))
        ' The car is added the same way. Each call adds a new customer and a new car, even when
        ' the name or register number repeats.
        Dim autoRivi = CLng(Kysely("INSERT INTO tblAutot (Rekisteritunnus, Merkki, Malli, Vuosimalli, km) VALUES (@p0, @p1, @p2, @p3, @p4); " &
                                   "SELECT Rivi FROM tblAutot WHERE Rivi = @@IDENTITY", rekkari, "Volvo", "V70", "2012", "210000").Rows(0)(0))
        ' The totals are fixed: 142.60 = 93.00 + 49.60, with 27.60 VAT. @p1 is an empty reference
        ' when the invoice is not ready, and @p7 puts the customer both in OmRivi and in MaRivi.
        Dim laskuRivi = CLng(Kysely("INSERT INTO tblLaskut (Valmis, Laskunpvm, Viitenumero, Eräpvm, Yhteensä_eur, TyötYhteensä_eur, OsatYhteensä_eur, ALV_eur, Laskutuslisä, " &
                                    "ALV_nolla, Maksettu, Laskunumero, Autorivi, Maksutapa, km, Lisätiedot, AsentajaTunnus, OmRivi, HaRivi, MaRivi, Pientarvike, Maksaja, VerotonMyynti, AlvPro) " &
                                    "VALUES (@p8, @p0, @p1, @p2, 142.60, 93.00, 49.60, 27.60, 0, 0, 0, @p3, @p4, @p5, '210000', @p6, 'Matti', @p7, 0, @p7, '0', 'OM', 0, 24); " &
                                    "SELECT Rivi FROM tblLaskut WHERE Rivi = @@IDENTITY",
                                    pvm, If(valmis, Viitenumero.l(numero.ToString), ""), pvm.AddDays(14),
                                    numero, autoRivi, maksutapa, "Jarrut vinkuvat", asiakasRivi, valmis).Rows(0)(0))
        Kysely("UPDATE tblYritys SET Seuraavanro = @p0", numero + 1)
        ' Copies the same customer onto the invoice twice, once in the role OM and once as MA.
        For Each rooli In {"OM", "MA"}
            Kysely("INSERT INTO tblLaskunbAsiakkaat (LaskuRivi, AsiakasRivi, Rooli, AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, GSM, Sähköposti) " &
                   "SELECT @p0, Rivi, @p1, AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, GSM, Sähköposti FROM tblAsiakkaat WHERE Rivi = @p2", laskuRivi, rooli, asiakasRivi)
        Next
        ' Copies the car's current data onto the invoice.
        Kysely("INSERT INTO tblLaskunAutot (LaskuRivi, Rivi, Rekisteritunnus, Merkki, Malli, Vuosimalli, km) SELECT @p0, Rivi, Rekisteritunnus, Merkki, Malli, Vuosimalli, km FROM tblAutot WHERE Rivi = @p1", laskuRivi, autoRivi)
        ' Labour row: 1,5 h × 62,00 = 93,00 with VAT, which is 75,00 without VAT plus 18,00 VAT.
        Kysely("INSERT INTO tblTyöerittely (Laskurivi, Rivi, Kuvaus, Määrä, Yksikkö, Veloitus, AleProsentti, Yhteensä, YhteensäALV, ALV, YhtEiAlv, EiLaskulle) " &
               "VALUES (@p0, 1, @p1, 1.5, 'h', 62.00, 0, 93.00, 93.00, 18.00, 75.00, '')", laskuRivi, työ)
        ' Part row: 2 × 24,80 = 49,60 with VAT, which is 40,00 without VAT plus 9,60 VAT at 24 %.
        Kysely("INSERT INTO tblOsaerittely (Laskurivi, Rivi, Kuvaus, Määrä, Yksikkö, Veloitus, AleProsentti, Yhteensä, YhteensäALV, ALV, AlvPro, YhtEiAlv) " &
               "VALUES (@p0, 1, 'Jarrupala', 2, 'kpl', 24.80, 0, 49.60, 49.60, 9.60, 24, 40.00)", laskuRivi)
        Dialogissa(Of frmValitseLasku)(Sub() ikkuna.HallinnoiLaskujaToolStripMenuItem.PerformClick(),
            Sub(f)
                ' Finds the row whose first cell equals the new invoice's Rivi and makes its cell
                ' 1 current; Single fails unless exactly one row matches.
                f.LaskutDataGridView.CurrentCell = f.LaskutDataGridView.Rows.Cast(Of DataGridViewRow).Single(Function(r) CLng(r.Cells(0).Value) = laskuRivi).Cells(1)
                f.btnValitse.PerformClick()
            End Sub)
        ' Checks that the program's open invoice is now this one, which is the invoice the callers
        ' then print or show.
        Assert.Equal(CInt(laskuRivi), Global.ValraZo.Lasku.LaskuRivi)
        Return laskuRivi
    End Function

    ''' <summary>
    ''' Opens the report form T by avaa (a click), reads the text that its report viewer shows,
    ''' prints it with the viewer's print button when tulosta, closes it and returns the text.
    ''' </summary>
    Public Shared Function Raportti(Of T As Form)(avaa As Action, Optional tulosta As Boolean = False) As String
        Dim teksti As String = Nothing
        ' The third argument tests whether any report viewer in the form already shows text.
        Dialogissa(Of T)(avaa,
            Sub(f)
                ' Joins the texts of the viewers that show something with line feeds, leaving out
                ' empty viewers.
                teksti = String.Join(vbLf, Kaikki(f).OfType(Of ReportViewer).Select(Function(v) v.Controls(0).Text).Where(Function(x) x <> ""))
                ' Printing needs exactly one viewer. Its second child control is cast to a
                ' ToolStrip, and that toolbar's first item is clicked.
                If tulosta Then CType(Kaikki(f).OfType(Of ReportViewer).Single().Controls(1), ToolStrip).Items(0).PerformClick()
            End Sub,
            Function(f) Kaikki(f).OfType(Of ReportViewer).Any(Function(v) v.Controls(0).Text <> ""))
        Return teksti
    End Function

    ''' <summary>
    ''' Stock parts: one counted to zero, one under its alarm limit (its count with a decimal
    ''' comma), one with enough, one without an alarm limit.
    ''' </summary>
    Public Shared Sub Varasto()
        ' Each part is given as code, name, count, alarm limit and shelf. Count and limit are
        ' passed as text, one count with a decimal comma and one limit empty.
        For Each osa In {({"JP-100", "Jarrupala", "0", "2", "A1"}), ({"ÖS-200", "Öljynsuodatin", "2,5", "3", "A2"}),
                         ({"SP-300", "Sytytystulppa", "12", "4", "B1"}), ({"AL-400", "Akku", "5", "", "C1"})}
            ' Price, unit, supplier and net price are the same for all four parts.
            Kysely("INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Toimittaja, Määrä, Netto, Hälytysraja, Hylly) VALUES (@p0, @p1, '10,00', 'kpl', 'Oma', @p2, '8,00', @p3, @p4)",
                   osa(0), osa(1), osa(2), osa(3), osa(4))
        Next
    End Sub

    ''' <summary>
    ''' The rows of one data source in a report's text (the first of that name), each as column
    ''' name and the value shown.
    ''' </summary>
    Public Shared Function Rivit(teksti As String, lähde As String) As List(Of Dictionary(Of String, String))
        ' Splits on line feeds, the separator that Raportti joins viewer texts with.
        Dim tekstirivit = teksti.Split({vbLf}, StringSplitOptions.None).ToList()
        ' A source's heading starts with its name followed by ' ('. Only the first match is used,
        ' so a later source with the same name is not reached from the whole text.
        Dim otsikko = tekstirivit.FindIndex(Function(r) r.StartsWith(lähde & " ("))
        Assert.True(otsikko >= 0, lähde & " puuttuu: " & teksti)
        ' The row count is the text after 'name (' up to the first space; for a heading 'DataSet1
        ' (2 ...' it is 2.
        Dim määrä = CInt(tekstirivit(otsikko).Substring(lähde.Length + 2).Split(" "c)(0))
        ' The line after the heading holds the column names separated by '|', each trimmed.
        Dim sarakkeet = tekstirivit(otsikko + 1).Split("|"c).Select(Function(s) s.Trim()).ToList()
        ' Takes the next määrä lines as the rows and pairs each cell with its column by position.
        ' Zip stops at the shorter list, and ToDictionary throws if a column name repeats.
        Return tekstirivit.Skip(otsikko + 2).Take(määrä).
            Select(Function(r) sarakkeet.Zip(r.Split("|"c), Function(s, a) New KeyValuePair(Of String, String)(s, a.Trim())).ToDictionary(Function(p) p.Key, Function(p) p.Value)).ToList()
    End Function

    ''' <summary>The text of the barcode in the image at the file URI given.</summary>
    Public Shared Function LueViivakoodi(uri As String) As String
        ' Turns the URI into a local file path; Using releases the image after it is read.
        Using kuva As New Bitmap(New Uri(uri).LocalPath)
            ' Decode gives Nothing when it finds no barcode, and ?. then returns Nothing.
            Return New ZXing.BarcodeReader().Decode(kuva)?.Text
        End Using
    End Function

    ''' <summary>The PDF files of CUPS' PDF printer (cups-pdf writes them to ~/PDF of the user's own home).</summary>
    Public Shared Function Tulosteet() As List(Of String)
        ' The home folder is the sixth ':' field of the user's line in /etc/passwd; Single fails
        ' unless exactly one line carries the user's name.
        Dim koti = File.ReadAllLines("/etc/passwd").Select(Function(r) r.Split(":"c)).Single(Function(r) r(0) = Environment.UserName)(5)
        Dim kansio = Path.Combine(koti, "PDF")
        ' A missing folder gives an empty list, so a list taken before the first print still works
        ' with Except.
        Return If(Directory.Exists(kansio), Directory.GetFiles(kansio, "*.pdf").ToList(), New List(Of String))
    End Function

    ''' <summary>The text of a PDF file (poppler's pdftotext), its words as laid out.</summary>
    Public Shared Function PdfTeksti(tiedosto As String) As String
        ' cups-pdf writes the file as the job ends; it is read once it is whole.
        Odota(Function() File.ReadAllText(tiedosto).TrimEnd().EndsWith("%%EOF"))
        ' -layout keeps the words in their places, and '-' sends the text to standard output,
        ' which is read as UTF-8 so letters such as ä and ö come through; the path is quoted in
        ' case it has spaces.
        Using muunnin = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & tiedosto & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
            ' ReadToEnd returns when pdftotext closes its output.
            Return muunnin.StandardOutput.ReadToEnd()
        End Using
    End Function

End Class
