' Builds the numeric bank-transfer barcode string for an invoice, renders it as a Code 128 image
' in the data folder, and stores both the image's file URI and the digit string on the invoice
' row. The subreport handler supplies the invoice and company tables a report needs. Both methods
' pick the invoice through Lasku.LaskuRivi, so it must be set before either is called.
Imports BarcodeLib
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO

Module YleisetApurit

    Public Function LaskunViivakoodi(strEräpäivä As String, strYhteensä As String, strViite As String) As String

        Dim strViivakoodi As String = ""
        Dim sqlconViivakoodi As New SqlConnection
        Dim conSQL As New SqlConnection
        Dim intPilkku As Integer = 0
        Dim intKoodinMuoto As BarcodeLib.TYPE = BarcodeLib.TYPE.CODE128C
        Dim objBarCode As New Barcode
        Dim intWidth As Integer = 378
        Dim intHeigth As Integer = 38
        Dim strMuodostettava As String
        Dim intSaveTyyppi As SaveTypes = SaveTypes.PNG

        Try

            ' A time part after the first space is cut off so that ParseExact with "dd.MM.yyyy"
            ' can read the date; a date without leading zeros fails to parse and ends in the
            ' Catch.
            intPilkku = InStr(strEräpäivä, " ")
            If intPilkku > 0 Then strEräpäivä = Strings.Left(strEräpäivä, intPilkku - 1)

            strViivakoodi = "4" 'Viivakooditunniste
            ' Substring(2) drops the first two characters of the IBAN, and an IBAN shorter than
            ' that throws.
            strViivakoodi &= Perus.IBAN.Substring(2).Replace(" ", "") 'Viivakoodin toinen osa on IBAN-numerosta, jossa "FI" ja välilyönnit poistettu
            ' "123,45" becomes "12345" and then "00012345"; PadLeft never shortens, so a total
            ' longer than 8 digits makes the whole code longer.
            strViivakoodi &= strYhteensä.Replace(",", "").PadLeft(8, "0"c) 'Pilkku poistettu, jos on. Laskun yhteensä arvo viivakoodiin täytetään nollilla niin, että siinä on yhteensä kahdeksan merkkiä.
            strViivakoodi &= "000" 'Kolme nollaa
            strViivakoodi &= strViite.PadLeft(20, "0"c) 'Viite täytetään nollilla niin, että siinä on yhteensä 20 merkkiä.
            ' A due date of 25.12.2015 ends the code with "151225".
            strViivakoodi &= Year(DateTime.ParseExact(strEräpäivä, "dd.MM.yyyy", CultureInfo.InvariantCulture)).ToString.Substring(2, 2) 'Eräpäivän vuosiluvun kaksi viimeistä numeroa
            strViivakoodi &= Month(DateTime.ParseExact(strEräpäivä, "dd.MM.yyyy", CultureInfo.InvariantCulture)).ToString("0#")  'Kuukauden numero aina kahden merkin mittaisena (01.01.2015 -> "01", 25.12.2015 -> "12")
            strViivakoodi &= DateAndTime.Day(DateTime.ParseExact(strEräpäivä, "dd.MM.yyyy", CultureInfo.InvariantCulture)).ToString("0#") 'Päivämäärä aina kahden merkin mittaisena (01.01.2015 -> "01", 25.12.2015 -> "25")

            strMuodostettava = strViivakoodi

            'Tarkistetaan, että viivakoodi on numeerinen
            If IsNumeric(strViivakoodi) Then

                'Varmistetaan, että kansio on olemassa
                If Not Directory.Exists(Muuttujat.Datapolku & "\Viivakoodit") Then
                    Directory.CreateDirectory(Muuttujat.Datapolku & "\Viivakoodit")
                End If

                'Muodostetaan viivakoodi
                objBarCode.IncludeLabel = False 'Ellei aseteta falseksi, tekstikoodi tulee myös kuvaan, eikä sitä tarvita
                objBarCode.Alignment = AlignmentPositions.CENTER
                Dim newUri As Uri
                Dim image As Image
                Dim strViivakoodiNimi As String
                Dim strViivakoodiTietokantaan As String

                image = objBarCode.Encode(intKoodinMuoto, strMuodostettava, Color.Black, Color.White, intWidth, intHeigth)
                strViivakoodiNimi = Muuttujat.Datapolku & "\Viivakoodit\Pankkikoodi.png"

                'Poistetaan kuvatiedosto, jos on olemassa
                If File.Exists(strViivakoodiNimi) Then Kill(strViivakoodiNimi)
                newUri = New Uri(strViivakoodiNimi)
                strViivakoodiTietokantaan = newUri.AbsoluteUri

                ' Every call writes the same file name, so each call replaces the image of the
                ' previous one.
                objBarCode.SaveImage(strViivakoodiNimi, intSaveTyyppi)
                image.Dispose()

                Application.DoEvents()

                'Tallennetaan tiedostopolku tietokantaan
                conSQL.ConnectionString = Perus.ConnectionStr
                conSQL.Open()

                Dim strSQL As String

                strSQL = "UPDATE tblLaskut SET Viivakoodi = @Viivakoodi, VirtuaaliViivakoodi = @VirtuaaliViivakoodi WHERE        (Rivi = @Rivi)"
                'Päivitetään tietokanta
                Dim commSQL As New SqlCommand With {.CommandTimeout = 10 * 60, .CommandText = strSQL, .Connection = conSQL}
                commSQL.Parameters.AddWithValue("@Viivakoodi", strViivakoodiTietokantaan)
                commSQL.Parameters.AddWithValue("@VirtuaaliViivakoodi", strViivakoodi)
                commSQL.Parameters.AddWithValue("@Rivi", Lasku.LaskuRivi)
                commSQL.ExecuteNonQuery()
                commSQL.Dispose()

            Else
                ' A non-numeric code returns an empty string, and nothing is written to the
                ' database.
                strViivakoodi = ""
                MessageBox.Show("Viivakoodin muodostaminen ei onnistu!", "LaskunViivakoodi")
            End If

            Return strViivakoodi

        Catch ex As Exception
            ' Any failure (date parse, file or SQL) returns "", and the image may already be
            ' written while the row is left unchanged.
            MessageBox.Show(ex.Message, "LaskunViivakoodi")
            Return ""
        Finally
            If conSQL.State = ConnectionState.Open Then
                conSQL.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Runs when a subreport asks for data and fills both tables fresh each time; the names
    ''' "Laskuntiedot" and "Yritys" must match the dataset names in the subreport definition.
    ''' </summary>
    Public Sub PankkisiirtoSubreportEventHandler(ByVal sender As Object,
                                        ByVal e As SubreportProcessingEventArgs)

        'Annetaan reportille ladattavaksi ulkopuolinen data
        Dim adapterLaskuntiedot As New ValraZoDataSetTableAdapters.qryLaskuntiedotRaportilleTableAdapter
        Dim tableLaskuntiedot As New ValraZoDataSet.qryLaskuntiedotRaportilleDataTable
        Dim adapterYritys As New ValraZoDataSetTableAdapters.tblYritysTableAdapter
        Dim tableYritys As New ValraZoDataSet.tblYritysDataTable

        ' The invoice data is filtered to Lasku.LaskuRivi, while the company table is loaded
        ' whole.
        adapterLaskuntiedot.Fill(tableLaskuntiedot, Lasku.LaskuRivi)
        adapterYritys.Fill(tableYritys)
        e.DataSources.Add(New ReportDataSource("Laskuntiedot", tableLaskuntiedot))
        e.DataSources.Add(New ReportDataSource("Yritys", tableYritys))

    End Sub

End Module
