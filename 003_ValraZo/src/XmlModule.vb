' Builds one Finvoice XML invoice file for the given invoice and saves it under the data folder in
' ISO-8859-15 encoding. LuoFinvoiceXML opens one SqlConnection and reuses one SqlCommand and one
' reader variable for a fixed sequence of queries: company details, payer and owner rows, invoice
' header, car details, totals, labour and parts itemisations, free text, and payment details.
' Values from each query go straight into the XmlWriter, so the order of the queries follows the
' order of the elements in the document. Some elements are opened under one query and closed under
' a later one. Recipient details are read from text boxes on FrmMDIpää rather than from the
' database, and Left truncates strings for fields with a length limit.
Imports System.Data.SqlClient
Imports System.Xml

Module XmlModule
    Public Sub LuoFinvoiceXML(strLaskurivi As String)
        Dim Encoding As Text.Encoding
        Dim Settings As XmlWriterSettings = New XmlWriterSettings
        ' GetEncoding looks up the code page by name and throws if the runtime does not know that
        ' name. Through Settings.Encoding, this encoding sets both the bytes written and the
        ' encoding named in the XML declaration.
        Encoding = System.Text.Encoding.GetEncoding("ISO-8859-15")

        Settings.Indent = True
        Settings.Encoding = Encoding

        ' The FinvoiceLaskut subfolder is created on first use, so the path built on the next
        ' statement always has an existing parent directory. Muuttujat.Datapolku itself must
        ' already be a valid path.
        If Not System.IO.Directory.Exists(Muuttujat.Datapolku & "\FinvoiceLaskut") Then
            System.IO.Directory.CreateDirectory(Muuttujat.Datapolku & "\FinvoiceLaskut")
        End If

        ' For example, Laskunro 1234 produces <Datapolku>\FinvoiceLaskut\1234.xml. The writer and
        ' the connection share one Using, so both are disposed on every exit, including the early
        ' Returns below.
        Using writer As XmlWriter = XmlWriter.Create(Muuttujat.Datapolku & "\FinvoiceLaskut" & "\" & Lasku.Laskunro.ToString & ".xml", Settings),
              cn As SqlConnection = New SqlConnection
            Dim cm As SqlCommand = New SqlCommand
            Dim rd As SqlDataReader

            cn.ConnectionString = Perus.ConnectionStr
            cn.Open()
            cm.CommandType = CommandType.Text
            ' The command object is reused for every query in this method, so this 600-second
            ' timeout applies to all of them, not only to the first.
            cm.CommandTimeout = 600
            ' Only the first row read from tblYritys is used. Its values fill the message sender,
            ' seller and account sections.
            cm.CommandText = "SELECT * FROM tblYritys"
            cm.Connection = cn
            rd = cm.ExecuteReader
            ' Every query in this method, apart from the labour and parts itemisations, must return
            ' at least one row. If one returns none, the method returns at once and the Using block
            ' closes the writer and the connection, so the file keeps only what was written up to
            ' that point. Here nothing has been written yet.
            If Not rd.HasRows Then Return

            rd.Read()
            ' These values are copied to locals because the reader is closed at the end of the
            ' recipient section. strMaksuehto and strViivästykorko are needed later, in the
            ' payment terms.
            Dim strMaksuehto As String = Convert.ToString(rd("Maksuehto")).TrimEnd
            Dim strViivästykorko As String = Convert.ToString(rd("Viivästykorko")).TrimEnd
            Dim strFinvoiceID As String = Convert.ToString(rd("FinvoiceID")).TrimEnd
            Dim strFinvoiceMediator As String = Convert.ToString(rd("FinvoiceMediator")).TrimEnd
            Dim strSähköposti As String = Convert.ToString(rd("Sähköposti")).TrimEnd

            ' WriteStartDocument writes the XML declaration with the encoding from Settings. It
            ' must come before any other output.
            writer.WriteStartDocument()
            ' The processing instruction names a stylesheet that a viewer can apply to display the
            ' invoice. It has no effect on the data.
            Dim PiData As String = "href=""Finvoice.xsl"" type=""text/xsl"""
            writer.WriteProcessingInstruction("xml-stylesheet", PiData)
            writer.WriteStartElement("Finvoice")
            writer.WriteAttributeString("Version", "2.01")
            ' The xsi prefix is declared on the root element here. The next line passes Nothing as
            ' the namespace and relies on the writer resolving xsi to this declaration, so the two
            ' lines must stay in this order.
            writer.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
            writer.WriteAttributeString("xsi", "noNamespaceSchemaLocation", Nothing, "Finvoice2.01.xsd")
            writer.WriteStartElement("MessageTransmissionDetails")
            writer.WriteStartElement("MessageSenderDetails")
            writer.WriteElementString("FromIdentifier", strFinvoiceID)
            writer.WriteElementString("FromIntermediator", strFinvoiceMediator)
            writer.WriteEndElement()
            writer.WriteStartElement("MessageReceiverDetails")
            ' The receiver's identifiers are read from the form's text boxes at the time of the
            ' call. The form must already show the payer's details when this method runs.
            writer.WriteElementString("ToIdentifier", FrmMDIpää.txtMaFinvoiceID.Text)
            writer.WriteElementString("ToIntermediator", FrmMDIpää.txtMaFinvoiceMediator.Text)
            writer.WriteEndElement()
            writer.WriteStartElement("MessageDetails")
            writer.WriteElementString("MessageIdentifier", Lasku.Laskunro.ToString())
            ' The "s" format produces a sortable local timestamp (yyyy-MM-ddTHH:mm:ss) with no
            ' time-zone offset.
            writer.WriteElementString("MessageTimeStamp", DateTime.Now.ToString("s"))
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteStartElement("SellerPartyDetails")
            writer.WriteElementString("SellerPartyIdentifier", Convert.ToString(rd("Ytunnus")).TrimEnd)
            writer.WriteElementString("SellerOrganisationName", Convert.ToString(rd("Nimi")).TrimEnd)
            ' The business ID has its hyphen removed and "FI" added in front. For example,
            ' "1234567-8" becomes "FI12345678". The same rule is applied to the recipient, the
            ' buyer and the owner below.
            writer.WriteElementString("SellerOrganisationTaxCode", "FI" & Convert.ToString(rd("Ytunnus")).Replace("-", "").TrimEnd)
            writer.WriteStartElement("SellerPostalAddressDetails")
            writer.WriteElementString("SellerStreetName", Convert.ToString(rd("Osoite")).TrimEnd)
            writer.WriteElementString("SellerTownName", Convert.ToString(rd("Postitoimipaikka")).TrimEnd)
            writer.WriteElementString("SellerPostCodeIdentifier", Convert.ToString(rd("Postinumero")).TrimEnd)
            writer.WriteElementString("CountryCode", "FI")
            writer.WriteElementString("CountryName", "Suomi")
            writer.WriteEndElement()
            writer.WriteEndElement()
            ' The company's FinvoiceID is written twice: once as the sender identifier and again
            ' here as the organisation unit number.
            writer.WriteElementString("SellerOrganisationUnitNumber", strFinvoiceID)
            writer.WriteElementString("SellerContactPersonName", Convert.ToString(rd("Vastuuhenkilö")).TrimEnd)
            writer.WriteStartElement("SellerCommunicationDetails")
            writer.WriteElementString("SellerPhoneNumberIdentifier", Convert.ToString(rd("Puhelin")).TrimEnd)
            writer.WriteElementString("SellerEmailaddressIdentifier", Convert.ToString(rd("Sähköposti")).TrimEnd)
            writer.WriteEndElement()
            writer.WriteStartElement("SellerInformationDetails")
            writer.WriteElementString("SellerCommonEmailaddressIdentifier", Convert.ToString(rd("Sähköposti")).TrimEnd)
            writer.WriteElementString("SellerWebaddressIdentifier", "http://www.yritys.fi")
            writer.WriteStartElement("SellerAccountDetails")
            writer.WriteStartElement("SellerAccountID")
            writer.WriteAttributeString("IdentificationSchemeName", "IBAN")
            ' Spaces are removed from the stored IBAN, so "XX00 1234 5678" is written as
            ' "XX0012345678". Convert.ToString turns a null column into an empty string, so empty
            ' columns produce empty elements instead of exceptions.
            writer.WriteString(Convert.ToString(rd("IBAN")).Replace(" ", "").TrimEnd)
            writer.WriteEndElement()
            writer.WriteStartElement("SellerBic")
            writer.WriteAttributeString("IdentificationSchemeName", "BIC")
            writer.WriteString(Convert.ToString(rd("BIC")).TrimEnd)
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteStartElement("InvoiceRecipientPartyDetails")
            ' The recipient's business ID, name and address are all read from the form. The name
            ' and street are cut to 35 characters by Left, which keeps the first 35 characters of
            ' a longer value.
            writer.WriteElementString("InvoiceRecipientPartyIdentifier", FrmMDIpää.txtMaYtunnus.Text)
            writer.WriteElementString("InvoiceRecipientOrganisationName", Left(FrmMDIpää.txtMaNimi.Text, 35))
            writer.WriteElementString("InvoiceRecipientOrganisationTaxCode", "FI" & Convert.ToString(FrmMDIpää.txtMaYtunnus.Text).Replace("-", "").TrimEnd)
            writer.WriteStartElement("InvoiceRecipientPostalAddressDetails")
            writer.WriteElementString("InvoiceRecipientStreetName", Left(FrmMDIpää.txtMaOsoite.Text, 35))
            writer.WriteElementString("InvoiceRecipientTownName", FrmMDIpää.txtMaPtp.Text)
            writer.WriteElementString("InvoiceRecipientPostCodeIdentifier", FrmMDIpää.txtMaPostinumero.Text)
            writer.WriteElementString("CountryCode", "FI")
            writer.WriteElementString("CountryName", "Suomi")
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteElementString("InvoiceRecipientOrganisationUnitNumber", Convert.ToString(FrmMDIpää.txtMaFinvoiceID.Text).TrimEnd)
            writer.WriteElementString("InvoiceRecipientLanguageCode", "FI")
            ' The reader must be closed before the command runs again on the same connection.
            ' ADO.NET allows only one open reader per connection unless multiple active result
            ' sets are enabled.
            rd.Close()

            ' The parameter is added once and stays on the command, so every later CommandText can
            ' refer to @LaskuRivi without adding it again.
            cm.Parameters.AddWithValue("@LaskuRivi", strLaskurivi)

            '------------------------------------------------------- MAKSAJA TIEDOT 

            cm.CommandText = "SELECT * FROM tblLaskunbAsiakkaat WHERE LaskuRivi = @LaskuRivi AND Rooli = 'MA'"
            cm.Connection = cn
            ' This query selects the customer row with role 'MA' for the invoice. Only the first
            ' row read is used. If there is no such row, the file ends after the recipient
            ' section.
            rd = cm.ExecuteReader
            If Not rd.HasRows Then Return

            rd.Read()
            writer.WriteStartElement("BuyerPartyDetails")
            writer.WriteElementString("BuyerPartyIdentifier", Convert.ToString(rd("Ytunnus")).TrimEnd)
            writer.WriteElementString("BuyerOrganisationName", Convert.ToString(rd("AsiakkaanNimi")).TrimEnd)
            writer.WriteElementString("BuyerOrganisationTaxCode", "FI" & Convert.ToString(rd("Ytunnus")).Replace("-", "").TrimEnd)
            writer.WriteStartElement("BuyerPostalAddressDetails")
            writer.WriteElementString("BuyerStreetName", Left(Convert.ToString(rd("Laskutusosoite")).TrimEnd, 35))
            writer.WriteElementString("BuyerTownName", Convert.ToString(rd("Postitoimipaikka")).TrimEnd)
            writer.WriteElementString("BuyerPostCodeIdentifier", Convert.ToString(rd("Postinumero")).TrimEnd)
            writer.WriteElementString("CountryCode", "FI")
            writer.WriteElementString("CountryName", "Suomi")
            writer.WriteEndElement()
            writer.WriteEndElement()
            ' The buyer's unit number comes from the form, like the recipient's. The rest of this
            ' section comes from the 'MA' row.
            writer.WriteElementString("BuyerOrganisationUnitNumber", Convert.ToString(FrmMDIpää.txtMaFinvoiceID.Text).TrimEnd)
            writer.WriteElementString("BuyerContactPersonName", Left(Convert.ToString(rd("AsiakkaanNimi")).TrimEnd, 35))
            writer.WriteStartElement("BuyerCommunicationDetails")
            writer.WriteElementString("BuyerPhoneNumberIdentifier", Convert.ToString(rd("GSM")).TrimEnd)
            writer.WriteElementString("BuyerEmailaddressIdentifier", Convert.ToString(rd("Sähköposti")).TrimEnd)
            writer.WriteEndElement()
            ' AnyPartyDetails is opened here but filled from the next query's row. It stays open
            ' while the reader is switched, and it is closed after the owner's unit number.
            writer.WriteStartElement("AnyPartyDetails")
            rd.Close()

            '------------------------------------------------------- ASIAKAS TIEDOT


            cm.CommandText = "SELECT * FROM tblLaskunbAsiakkaat WHERE LaskuRivi = @LaskuRivi AND Rooli = 'OM'"
            cm.Connection = cn
            ' This query reads the row with role 'OM', which provides the owner details written
            ' inside AnyPartyDetails. If it returns no rows, the method exits with AnyPartyDetails
            ' still open.
            rd = cm.ExecuteReader
            If Not rd.HasRows Then Return

            rd.Read()
            writer.WriteStartElement("AnyPartyText")
            writer.WriteAttributeString("AnyPartyCode", "1110010")
            writer.WriteString("Omistaja")
            writer.WriteEndElement()
            writer.WriteElementString("AnyPartyIdentifier", Convert.ToString(rd("Ytunnus")).TrimEnd)
            writer.WriteElementString("AnyPartyOrganisationName", Left(Convert.ToString(rd("AsiakkaanNimi")).TrimEnd, 35))
            writer.WriteElementString("AnyPartyOrganisationTaxCode", "FI" & Convert.ToString(rd("Ytunnus")).Replace("-", "").TrimEnd)
            writer.WriteStartElement("AnyPartyPostalAddressDetails")
            writer.WriteElementString("AnyPartyStreetName", Left(Convert.ToString(rd("Laskutusosoite")).TrimEnd, 35))
            writer.WriteElementString("AnyPartyTownName", Convert.ToString(rd("Postitoimipaikka")).TrimEnd)
            writer.WriteElementString("AnyPartyPostCodeIdentifier", Convert.ToString(rd("Postinumero")).TrimEnd)
            writer.WriteEndElement()
            ' Unlike the buyer, whose unit number comes from the form, the owner's unit number
            ' comes from that customer's own FinvoiceID column.
            writer.WriteElementString("AnyPartyOrganisationUnitNumber", Convert.ToString(rd("FinvoiceID")).TrimEnd)
            writer.WriteEndElement()

            rd.Close()

            '------------------------------------------------------- LASKUN TIEDOT 

            Dim strAlvPro As String = ""

            ' The INNER JOIN to tblAutot means an invoice whose Autorivi matches no car row
            ' returns nothing, and the method stops before InvoiceDetails is written.
            cm.CommandText = "SELECT        tblLaskut.Rivi, tblLaskut.Valmis, tblLaskut.Laskunpvm, tblLaskut.Viitenumero, tblLaskut.Eräpvm, tblLaskut.Yhteensä_eur, tblLaskut.ALV_eur, tblLaskut.Asiakasviite, tblLaskut.Laskutuslisä, tblLaskut.ALV_nolla, 
                         tblLaskut.Maksettu, tblLaskut.Laskunumero, tblLaskut.TyötYhteensä_eur, tblLaskut.OsatYhteensä_eur, tblLaskut.Autorivi, tblLaskut.Maksutapa, tblLaskut.km, tblLaskut.Lisätiedot, tblLaskut.AsentajaTunnus, tblLaskut.OmRivi, 
                         tblLaskut.HaRivi, tblLaskut.MaRivi, tblLaskut.Pientarvike, tblAutot.Rekisteritunnus, tblLaskut.VerotonMyynti, tblLaskut.Viivakoodi, tblLaskut.AlvPro, tblLaskut.VirtuaaliViivakoodi
FROM            tblLaskut INNER JOIN
                         tblAutot ON tblLaskut.Autorivi = tblAutot.Rivi WHERE tblLaskut.Rivi = @LaskuRivi"

            cm.Connection = cn
            rd = cm.ExecuteReader
            If Not rd.HasRows Then Return

            rd.Read()
            ' InvoiceDetails stays open through this query, the car query and the totals query. It
            ' is closed only after PaymentStatusDetails.
            writer.WriteStartElement("InvoiceDetails")
            writer.WriteElementString("InvoiceTypeCode", "INV01")
            writer.WriteElementString("InvoiceTypeText", "LASKU")
            writer.WriteElementString("OriginCode", "Original")
            writer.WriteElementString("InvoiceNumber", Convert.ToString(rd("Laskunumero")).TrimEnd)
            writer.WriteStartElement("InvoiceDate")
            writer.WriteAttributeString("Format", "CCYYMMDD")
            ' CDate needs a real date in Laskunpvm; a null value makes it throw. The yyyyMMdd
            ' output has eight digits, matching the CCYYMMDD format named in the attribute.
            writer.WriteString(CDate(rd("Laskunpvm")).ToString("yyyyMMdd"))
            writer.WriteEndElement()
            writer.WriteElementString("SellerReferenceIdentifier", Convert.ToString(rd("Viitenumero")).TrimEnd)
            rd.Close()

            '------------------------------------------------------- AUTON TIEDOT 

            cm.CommandText = "SELECT * FROM tblLaskunAutot WHERE LaskuRivi = @LaskuRivi"
            cm.Connection = cn
            rd = cm.ExecuteReader
            If Not rd.HasRows Then Return

            rd.Read()
            ' Each DefinitionDetails pairs a header text and code with a value from the
            ' tblLaskunAutot row. The same pattern repeats for make, model, model year and
            ' odometer reading (km).
            writer.WriteStartElement("DefinitionDetails")
            writer.WriteStartElement("DefinitionHeaderText")
            writer.WriteAttributeString("DefinitionCode", "1130141")
            writer.WriteString("Merkki")
            writer.WriteEndElement()
            writer.WriteElementString("DefinitionValue", Convert.ToString(rd("Merkki")).TrimEnd)
            writer.WriteEndElement()
            writer.WriteStartElement("DefinitionDetails")
            writer.WriteStartElement("DefinitionHeaderText")
            writer.WriteAttributeString("DefinitionCode", "1130142")
            writer.WriteString("Malli")
            writer.WriteEndElement()
            writer.WriteElementString("DefinitionValue", Convert.ToString(rd("Malli")).TrimEnd)
            writer.WriteEndElement()
            writer.WriteStartElement("DefinitionDetails")
            writer.WriteStartElement("DefinitionHeaderText")
            writer.WriteAttributeString("DefinitionCode", "1130143")
            writer.WriteString("Vuosimalli")
            writer.WriteEndElement()
            writer.WriteElementString("DefinitionValue", Convert.ToString(rd("Vuosimalli")).TrimEnd)
            writer.WriteEndElement()
            writer.WriteStartElement("DefinitionDetails")
            writer.WriteStartElement("DefinitionHeaderText")
            writer.WriteAttributeString("DefinitionCode", "1130147")
            writer.WriteString("Mittarilukema")
            writer.WriteEndElement()
            writer.WriteElementString("DefinitionValue", Convert.ToString(rd("km")).TrimEnd)
            writer.WriteEndElement()
            rd.Close()

            '------------------------------------------------------- MAKSUEHDOT 

            cm.CommandText = "SELECT * FROM tblLaskut WHERE Rivi = @LaskuRivi"
            cm.Connection = cn
            rd = cm.ExecuteReader
            If Not rd.HasRows Then Return

            rd.Read()
            Dim dblYhteensä As Double
            Dim dblAlv As Double

            dblYhteensä = Convert.ToDouble(rd("Yhteensä_eur"))
            dblAlv = Convert.ToDouble(rd("ALV_eur"))
            ' The rate text drops ",00", so "24,00" becomes "24", while "25,50" stays as it is.
            ' This assumes the current culture formats the value with a comma and two decimals.
            strAlvPro = Convert.ToString(rd("AlvPro")).TrimEnd.Replace(",00", "")

            writer.WriteStartElement("InvoiceTotalVatExcludedAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            ' The VAT-excluded total is the gross total minus the VAT. For example, 124,00 − 24,00
            ' gives 100, which Convert.ToString writes without decimals.
            writer.WriteString(Convert.ToString(dblYhteensä - dblAlv).TrimEnd)
            writer.WriteEndElement()

            writer.WriteStartElement("InvoiceTotalVatAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(Convert.ToString(rd("ALV_eur")).TrimEnd)
            writer.WriteEndElement()

            writer.WriteStartElement("InvoiceTotalVatIncludedAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(Convert.ToString(rd("Yhteensä_eur")).TrimEnd)
            writer.WriteEndElement()

            ' The first VAT breakdown covers the taxed sales, using the invoice-level rate and the
            ' VAT total from the row.
            writer.WriteStartElement("VatSpecificationDetails")
            writer.WriteStartElement("VatBaseAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(Convert.ToString(dblYhteensä - dblAlv))
            writer.WriteEndElement()
            writer.WriteElementString("VatRatePercent", strAlvPro)
            writer.WriteElementString("VatCode", "S")
            writer.WriteStartElement("VatRateAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(Convert.ToString(rd("ALV_eur")).TrimEnd)
            writer.WriteEndElement()
            writer.WriteEndElement()

            ' The second breakdown reports the tax-free sales from VerotonMyynti, with a zero rate
            ' and a fixed "0,00" VAT amount. The comma in this literal does not depend on the
            ' current culture.
            writer.WriteStartElement("VatSpecificationDetails")
            writer.WriteStartElement("VatBaseAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(Convert.ToString(rd("VerotonMyynti")).TrimEnd)
            writer.WriteEndElement()
            writer.WriteElementString("VatRatePercent", "0")
            writer.WriteElementString("VatCode", "AB")
            writer.WriteStartElement("VatRateAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString("0,00")
            writer.WriteEndElement()
            writer.WriteElementString("VatFreeText", "Marginaalivero")
            writer.WriteEndElement()

            writer.WriteStartElement("PaymentTermsDetails")
            ' The payment term from tblYritys is turned into text, so "14" becomes "14 päivää".
            ' The same text is reused as the overdue-fine free text below.
            writer.WriteElementString("PaymentTermsFreeText", strMaksuehto & " päivää")
            writer.WriteStartElement("InvoiceDueDate")
            writer.WriteAttributeString("Format", "CCYYMMDD")
            ' The due date follows the same CCYYMMDD rule as the invoice date. Eräpvm must not be
            ' null.
            writer.WriteString(CDate(rd("Eräpvm")).ToString("yyyyMMdd"))
            writer.WriteEndElement()
            writer.WriteStartElement("PaymentOverDueFineDetails")
            writer.WriteElementString("PaymentOverDueFineFreeText", strMaksuehto & " päivää")
            writer.WriteElementString("PaymentOverDueFinePercent", strViivästykorko)
            writer.WriteEndElement()
            writer.WriteEndElement()

            writer.WriteStartElement("PaymentStatusDetails")
            ' The payment status is always written as NOTPAID. No column of the invoice row is
            ' read for it.
            writer.WriteElementString("PaymentStatusCode", "NOTPAID")
            writer.WriteEndElement()
            ' This closes InvoiceDetails, which was opened under the invoice header query.
            writer.WriteEndElement()
            rd.Close()

            cm.CommandText = "SELECT * FROM tblLaskut WHERE Rivi = @LaskuRivi"
            cm.Connection = cn
            rd = cm.ExecuteReader
            If Not rd.HasRows Then Return

            rd.Read()
            writer.WriteStartElement("InvoiceRow")
            ' strAlvPro is read again from the same invoice row, so it holds the same value as in
            ' the totals section.
            strAlvPro = Convert.ToString(rd("AlvPro")).TrimEnd.Replace(",00", "")
            ' The divisor turns a gross amount into a net amount. For example, at 24 % it is 124,
            ' so 124,00 * 100 / 124 = 100,00. A fractional rate keeps its fraction, as in strAlvPro,
            ' and the net amount is written with two decimals.
            Dim decJakoluku As Decimal = 100 + Convert.ToDecimal(rd("AlvPro"))

            ' Työt

            writer.WriteStartElement("SubInvoiceRow")
            writer.WriteElementString("SubArticleName", "Työt yhteensä")
            writer.WriteElementString("SubRowActionCode", "1120091")
            writer.WriteElementString("SubRowVatRatePercent", strAlvPro)
            ' The labour total is gross, so the net amount is derived by dividing by the rate. For
            ' example, 50,00 at 24 % gives 5000 / 124 = 40,3225…, which rounds to 40,32. Halves
            ' round away from zero, so 12,345 would become 12,35.
            Dim strVeroton As String = (Decimal.Round(((Convert.ToDecimal(rd("TyötYhteensä_eur")) * 100) / decJakoluku), 2, MidpointRounding.AwayFromZero)).ToString("0.00")
            Dim strverollinen As String = Convert.ToString(rd("TyötYhteensä_eur")).TrimEnd
            writer.WriteStartElement("SubRowVatAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            ' The sub-row VAT is gross minus the rounded net amount, so 50,00 − 40,32 gives 9,68.
            ' Net plus VAT therefore always adds back to the stored gross. Both strings are parsed
            ' in the same culture they were formatted in.
            writer.WriteString(Convert.ToString(Convert.ToDecimal(strverollinen) - Convert.ToDecimal(strVeroton)))
            writer.WriteEndElement()
            writer.WriteStartElement("SubRowVatExcludedAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(strVeroton)
            writer.WriteEndElement()
            writer.WriteStartElement("SubRowAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(strverollinen)
            writer.WriteEndElement()
            writer.WriteEndElement()

            ' Osat

            writer.WriteStartElement("SubInvoiceRow")
            writer.WriteElementString("SubArticleName", "Varaosat yhteensä")
            writer.WriteElementString("SubRowActionCode", "1120090")
            writer.WriteElementString("SubRowVatRatePercent", strAlvPro)
            ' The parts total goes through the same gross-to-net steps as labour, using the same
            ' divisor.
            Dim strVeroton1 As String = (Decimal.Round(((Convert.ToDecimal(rd("OsatYhteensä_eur")) * 100) / decJakoluku), 2, MidpointRounding.AwayFromZero)).ToString("0.00")
            Dim strverollinen1 As String = Convert.ToString(rd("OsatYhteensä_eur")).TrimEnd
            writer.WriteStartElement("SubRowVatAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(Convert.ToString(Convert.ToDecimal(strverollinen1) - Convert.ToDecimal(strVeroton1)))
            writer.WriteEndElement()
            writer.WriteStartElement("SubRowVatExcludedAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(strVeroton1)
            writer.WriteEndElement()
            writer.WriteStartElement("SubRowAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            writer.WriteString(strverollinen1)
            writer.WriteEndElement()
            writer.WriteEndElement()
            ' This closes the summary InvoiceRow that holds the two SubInvoiceRows.
            writer.WriteEndElement()

            rd.Close()
            rd.Close()

            '------------------------------------------------------- TYÖERITTELY

            cm.CommandText = "SELECT * FROM tblTyöerittely WHERE LaskuRivi = @LaskuRivi ORDER BY Rivi "
            cm.Connection = cn
            rd = cm.ExecuteReader

            ' The labour rows are written in ascending Rivi order, one InvoiceRow per row.
            Do While rd.Read
                writer.WriteStartElement("InvoiceRow")
                writer.WriteElementString("ArticleIdentifier", "*")
                writer.WriteElementString("ArticleName", Convert.ToString(rd("Kuvaus")).TrimEnd)
                writer.WriteElementString("RowActionCode", "*")
                writer.WriteStartElement("DeliveredQuantity")
                writer.WriteAttributeString("QuantityUnitCode", Convert.ToString(rd("Yksikkö")).TrimEnd)
                writer.WriteString(Convert.ToString(rd("Määrä")).TrimEnd)
                writer.WriteEndElement()
                writer.WriteStartElement("InvoicedQuantity")
                writer.WriteAttributeString("QuantityUnitCode", "EUR")
                writer.WriteString(Convert.ToString(rd("Veloitus")).TrimEnd)
                writer.WriteEndElement()
                writer.WriteStartElement("UnitPriceAmount")
                writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
                writer.WriteString(Convert.ToString(rd("Yhteensä")))
                writer.WriteEndElement()
                ' Labour rows use the invoice-level rate from strAlvPro, not a rate stored on each
                ' labour row.
                writer.WriteElementString("RowVatRatePercent", strAlvPro)
                writer.WriteStartElement("RowVatAmount")
                writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
                writer.WriteString(Convert.ToString(rd("ALV")).TrimEnd)
                writer.WriteEndElement()
                writer.WriteStartElement("RowVatExcludedAmount")
                writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
                ' The net row amount is the row's gross minus its VAT, worked out in Decimal.
                writer.WriteString((Convert.ToDecimal(rd("YhteensäALV")) - Convert.ToDecimal(rd("ALV"))).ToString)
                writer.WriteEndElement()
                writer.WriteStartElement("RowAmount")
                writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
                writer.WriteString(Convert.ToString(rd("YhteensäALV")).TrimEnd)
                writer.WriteEndElement()
                writer.WriteEndElement()
            Loop
            rd.Close()

            '------------------------------------------------------- OSAERITTELY

            cm.CommandText = "SELECT * FROM tblOsaerittely WHERE LaskuRivi = @LaskuRivi ORDER BY Rivi "
            cm.Connection = cn
            rd = cm.ExecuteReader

            Do While rd.Read
                writer.WriteStartElement("InvoiceRow")
                writer.WriteElementString("ArticleIdentifier", "*")
                ' The parts description is cut to 100 characters by Left before it is written.
                writer.WriteElementString("ArticleName", Left(Convert.ToString(rd("Kuvaus")).TrimEnd, 100))
                writer.WriteElementString("RowActionCode", "*")
                writer.WriteStartElement("DeliveredQuantity")
                writer.WriteAttributeString("QuantityUnitCode", Convert.ToString(rd("Yksikkö")).TrimEnd)
                writer.WriteString(Convert.ToString(rd("Määrä")).TrimEnd)
                writer.WriteEndElement()
                writer.WriteStartElement("InvoicedQuantity")
                writer.WriteAttributeString("QuantityUnitCode", "EUR")
                writer.WriteString(Convert.ToString(rd("Veloitus")).TrimEnd)
                writer.WriteEndElement()
                writer.WriteStartElement("UnitPriceAmount")
                writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
                writer.WriteString(Convert.ToString(rd("Yhteensä")).TrimEnd)
                writer.WriteEndElement()
                ' Unlike the labour rows, each parts row writes its own AlvPro value, unmodified,
                ' so it keeps its ",00" ending.
                writer.WriteElementString("RowVatRatePercent", Convert.ToString(rd("AlvPro")).TrimEnd)
                writer.WriteStartElement("RowVatAmount")
                writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
                writer.WriteString(Convert.ToString(rd("ALV")).TrimEnd)
                writer.WriteEndElement()
                writer.WriteStartElement("RowVatExcludedAmount")
                writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
                ' For example, a row with YhteensäALV 62,00 and ALV 12,00 gives 50,00. Decimal
                ' subtraction keeps two decimals here.
                writer.WriteString((Convert.ToDecimal(rd("YhteensäALV")) - Convert.ToDecimal(rd("ALV"))).ToString)
                writer.WriteEndElement()
                writer.WriteStartElement("RowAmount")
                writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
                writer.WriteString(Convert.ToString(rd("YhteensäALV")).TrimEnd)
                writer.WriteEndElement()
                writer.WriteEndElement()
            Loop
            rd.Close()

            '------------------------------------------------------- TEKSTIT
            cm.CommandText = "SELECT * FROM tblLaskut WHERE Rivi = @LaskuRivi"
            cm.Connection = cn
            rd = cm.ExecuteReader
            ' The invoice row is queried again because its earlier reader has been closed. This
            ' query supplies the free text and the payment reference.
            If Not rd.HasRows Then Return

            rd.Read()
            writer.WriteStartElement("SpecificationDetails")
            ' The free text always begins with "Lisätietoja :". An empty Lisätiedot column leaves
            ' only that prefix.
            writer.WriteElementString("SpecificationFreeText", "Lisätietoja :" & Convert.ToString(rd("Lisätiedot")).TrimEnd)
            writer.WriteEndElement()
            ' EpiDetails stays open through this query, the company query and the payment query.
            ' It is closed just before the root element.
            writer.WriteStartElement("EpiDetails")
            writer.WriteStartElement("EpiIdentificationDetails")
            writer.WriteStartElement("EpiDate")
            writer.WriteAttributeString("Format", "CCYYMMDD")
            writer.WriteString(CDate(rd("Laskunpvm")).ToString("yyyyMMdd"))
            writer.WriteEndElement()
            writer.WriteElementString("EpiReference", Convert.ToString(rd("Viitenumero")).TrimEnd)
            writer.WriteEndElement()
            rd.Close()

            '------------------------------------------------------- MAKSUPALVELUTIETO

            cm.CommandText = "SELECT * FROM tblYritys"
            cm.Connection = cn
            rd = cm.ExecuteReader
            If Not rd.HasRows Then Return

            rd.Read()
            writer.WriteStartElement("EpiPartyDetails")
            writer.WriteStartElement("EpiBfiPartyDetails")
            writer.WriteStartElement("EpiBfiIdentifier")
            writer.WriteAttributeString("IdentificationSchemeName", "BIC")
            writer.WriteString(Convert.ToString(rd("BIC")).TrimEnd)
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteStartElement("EpiBeneficiaryPartyDetails")
            writer.WriteElementString("EpiNameAddressDetails", Convert.ToString(rd("Nimi")).TrimEnd)
            ' Here only the hyphen is removed from the business ID; no "FI" prefix is added,
            ' unlike the tax codes above.
            writer.WriteElementString("EpiBei", Convert.ToString(rd("Ytunnus")).TrimEnd.Replace("-", ""))
            writer.WriteStartElement("EpiAccountID")
            writer.WriteAttributeString("IdentificationSchemeName", "IBAN")
            writer.WriteString(Convert.ToString(rd("IBAN")).TrimEnd.Replace(" ", ""))
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndElement()
            rd.Close()

            '------------------------------------------------------- PAYMENT INFO 

            cm.CommandText = "SELECT * FROM tblLaskut WHERE Rivi = @LaskuRivi"
            cm.Connection = cn
            rd = cm.ExecuteReader
            If Not rd.HasRows Then Return

            rd.Read()
            writer.WriteStartElement("EpiPaymentInstructionDetails")
            writer.WriteStartElement("EpiRemittanceInfoIdentifier")
            writer.WriteAttributeString("IdentificationSchemeName", "SPY")
            ' Spaces are removed from the reference number before it is written as the payment
            ' reference.
            writer.WriteString(Convert.ToString(rd("Viitenumero")).TrimEnd.Replace(" ", ""))
            writer.WriteEndElement()
            writer.WriteStartElement("EpiInstructedAmount")
            writer.WriteAttributeString("AmountCurrencyIdentifier", "EUR")
            ' The amount to pay is the invoice's VAT-included total, the same value written as
            ' InvoiceTotalVatIncludedAmount.
            writer.WriteString(Convert.ToString(rd("Yhteensä_eur")).TrimEnd)
            writer.WriteEndElement()
            writer.WriteStartElement("EpiCharge")
            writer.WriteAttributeString("ChargeOption", "SHA")
            writer.WriteString("")
            writer.WriteEndElement()
            writer.WriteStartElement("EpiDateOptionDate")
            writer.WriteAttributeString("Format", "CCYYMMDD")
            writer.WriteString(CDate(rd("Eräpvm")).ToString("yyyyMMdd"))
            writer.WriteEndElement()
            writer.WriteEndElement()
            writer.WriteEndElement()

            ' This closes the Finvoice root element, after which no further elements may be
            ' written.
            writer.WriteEndElement()
            ' WriteEndDocument closes any elements still open and ends the document. The Using
            ' then flushes the writer and closes the file.
            writer.WriteEndDocument()
            rd.Close()
            cm.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Returns at most length characters from the start of str. For example, a 6-character street
    ''' with length 35 comes back whole, and a 40-character one is cut to its first 35. str must not
    ''' be Nothing, since Substring is called on it.
    ''' </summary>
    Public Function Left(ByVal str As String, ByVal length As Integer) As String
        Return str.Substring(0, Math.Min(str.Length, length))
    End Function
End Module
