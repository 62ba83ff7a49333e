' Reads and writes the invoicing database over SqlClient for the forms FrmMDIpää and
' frmAjanvaraus. It saves invoice customers and copies price-list rows into stock. It fills global
' settings and combo boxes, totals VAT per invoice, and adds missing tables, columns and indexes.
' Every routine opens its own connection from ConnectionStr, uses a 600-second command timeout,
' reports errors in a message box instead of throwing, and closes the connection in Finally. The
' TestValid* helpers turn database text into typed values with a fallback; HaePerustiedot relies
' on them so that empty or unparsable columns still give usable settings.
Imports System.Data.SqlClient

Partial Module Tietokanta

    ''' <summary>
    ''' Saves one customer of role strRooli (OM, HA or MA) for invoice strLaskuRivi, reading every
    ''' value from the matching group of text boxes on FrmMDIpää, so that form must hold the data to
    ''' be saved. Errors are shown, not raised.
    ''' </summary>
    Public Sub LisääLaskunAsiakas(strLaskuRivi As String, strRooli As String)

        Dim sqlConnection1 As New SqlConnection

        Try

            Dim strSQL As String

            ' Removing the row for this invoice and role first keeps at most one customer per role
            ' on an invoice. The delete and the insert share one transaction, so a failing
            ' insert leaves the earlier row in place.
            strSQL = "DELETE FROM tblLaskunbAsiakkaat WHERE LaskuRivi = @LaskuRivi AND Rooli = @Rooli"

            With sqlConnection1
                .ConnectionString = ConnectionStr
                .Open()
            End With
            Dim comInsert As New SqlCommand
            comInsert.CommandTimeout = 600
            comInsert.CommandText = strSQL
            comInsert.Connection = sqlConnection1
            ' Both the delete and the later insert run on this command, so they share the
            ' transaction. Commit happens only after the insert succeeds.
            comInsert.Transaction = sqlConnection1.BeginTransaction()
            comInsert.Parameters.AddWithValue("@LaskuRivi", strLaskuRivi)
            comInsert.Parameters.AddWithValue("@Rooli", strRooli)
            comInsert.ExecuteNonQuery()

            strSQL = "INSERT INTO tblLaskunbAsiakkaat (LaskuRivi, AsiakasRivi, Rooli, AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, Puhelin, GSM, Sähköposti, Ytunnus, FinvoiceID, FinvoiceMediator) "

            ' The delete's parameters are cleared so that the insert gets a fresh set. The role is
            ' written into the VALUES text as a literal, so only @LaskuRivi and the customer
            ' fields are needed.
            comInsert.Parameters.Clear()
            comInsert.Parameters.AddWithValue("@LaskuRivi", strLaskuRivi)

            ' Only OM, HA and MA append a VALUES clause. With any other role the statement stays
            ' incomplete, the server rejects it, the message box appears and the delete is
            ' rolled back when the connection closes.
            Select Case strRooli
                Case "OM"
                    strSQL = strSQL & "VALUES (@LaskuRivi, @AsiakasRivi, 'OM', @AsiakkaanNimi, @Laskutusosoite, @Postinumero, @Postitoimipaikka, @Puhelin, @GSM, @Sahkoposti, @Ytunnus, @FinvoiceID, @FinvoiceMediator);"
                    ' The row key comes from the customer-number box, and the other ten values
                    ' come from the main customer fields in the same order as the helper's
                    ' parameters.
                    LisääAsiakkaanParametrit(comInsert, FrmMDIpää.txtAsiakasnumero.Text, FrmMDIpää.txtAsiakkaanNimi.Text, FrmMDIpää.txtLaskutusosoite.Text, FrmMDIpää.txtPostinumero.Text, FrmMDIpää.txtPostitoimipaikka.Text, FrmMDIpää.txtPuhelin.Text, FrmMDIpää.txtGSM.Text, FrmMDIpää.txtSähköpostiosoite.Text, FrmMDIpää.txtYtunnus.Text, FrmMDIpää.txtFinvoiceID.Text, FrmMDIpää.txtFinvoiceMediator.Text)
                Case "HA"
                    strSQL = strSQL & "VALUES (@LaskuRivi, @AsiakasRivi, 'HA', @AsiakkaanNimi, @Laskutusosoite, @Postinumero, @Postitoimipaikka, @Puhelin, @GSM, @Sahkoposti, @Ytunnus, @FinvoiceID, @FinvoiceMediator);"
                    LisääAsiakkaanParametrit(comInsert, FrmMDIpää.txtHaAsiakasnumero.Text, FrmMDIpää.txtHaNimi.Text, FrmMDIpää.txtHaOsoite.Text, FrmMDIpää.txtHaPostinumero.Text, FrmMDIpää.txtHaPtp.Text, FrmMDIpää.txtHaPuhelin.Text, FrmMDIpää.txtHaGsm.Text, FrmMDIpää.txtHaSähköposti.Text, FrmMDIpää.txtHaYtunnus.Text, FrmMDIpää.txtHaFinvoiceID.Text, FrmMDIpää.txtHaFinvoiceMediator.Text)
                Case "MA"
                    strSQL = strSQL & "VALUES (@LaskuRivi, @AsiakasRivi, 'MA', @AsiakkaanNimi, @Laskutusosoite, @Postinumero, @Postitoimipaikka, @Puhelin, @GSM, @Sahkoposti, @Ytunnus, @FinvoiceID, @FinvoiceMediator);"
                    LisääAsiakkaanParametrit(comInsert, FrmMDIpää.txtMaAsiakasnumero.Text, FrmMDIpää.txtMaNimi.Text, FrmMDIpää.txtMaOsoite.Text, FrmMDIpää.txtMaPostinumero.Text, FrmMDIpää.txtMaPtp.Text, FrmMDIpää.txtMaPuhelin.Text, FrmMDIpää.txtMaGsm.Text, FrmMDIpää.txtMaSähköposti.Text, FrmMDIpää.txtMaYtunnus.Text, FrmMDIpää.txtMaFinvoiceID.Text, FrmMDIpää.txtMaFinvoiceMediator.Text)
            End Select

            ' The command text is set only after the Select Case, so the statement that runs is
            ' the INSERT prefix plus the clause chosen for the role.
            comInsert.CommandText = strSQL
            comInsert.ExecuteNonQuery()
            comInsert.Transaction.Commit()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LisääLaskunAsiakas")
        Finally
            If sqlConnection1.State = ConnectionState.Open Then
                sqlConnection1.Close()
            End If
        End Try
    End Sub

    Private Sub LisääAsiakkaanParametrit(cmd As SqlCommand, strAsiakasRivi As String, strNimi As String, strOsoite As String, strPostinumero As String, strPtp As String, strPuhelin As String, strGsm As String, strSähköposti As String, strYtunnus As String, strFinvoiceID As String, strFinvoiceMediator As String)
        cmd.Parameters.AddWithValue("@AsiakasRivi", strAsiakasRivi)
        cmd.Parameters.AddWithValue("@AsiakkaanNimi", strNimi)
        cmd.Parameters.AddWithValue("@Laskutusosoite", strOsoite)
        cmd.Parameters.AddWithValue("@Postinumero", strPostinumero)
        cmd.Parameters.AddWithValue("@Postitoimipaikka", strPtp)
        cmd.Parameters.AddWithValue("@Puhelin", strPuhelin)
        cmd.Parameters.AddWithValue("@GSM", strGsm)
        cmd.Parameters.AddWithValue("@Sahkoposti", strSähköposti)
        cmd.Parameters.AddWithValue("@Ytunnus", strYtunnus)
        cmd.Parameters.AddWithValue("@FinvoiceID", strFinvoiceID)
        cmd.Parameters.AddWithValue("@FinvoiceMediator", strFinvoiceMediator)
    End Sub

    ''' <summary>
    ''' Works in two modes. When strUusiSarake and strTyyppi are empty and strLuoTaulu is not,
    ''' strTaulu holds a whole statement (typically CREATE TABLE) that is run as is. Otherwise it
    ''' makes sure column strUusiSarake exists in table strTaulu and adds it with type strTyyppi if
    ''' the probe fails.
    ''' </summary>
    Public Sub PaivitaKanta(strUusiSarake As String, strTaulu As String, strTyyppi As String, Optional strLuoTaulu As String = "")
        Using sqlConnection1 As New SqlConnection
            Dim strSQL As String = ""
            Dim cmd As New SqlCommand
            With sqlConnection1
                .ConnectionString = ConnectionStr
                .Open()
            End With
            Try

                If strUusiSarake = "" And strTyyppi = "" And strLuoTaulu <> "" Then
                    'pelkkä taulun luonti
                    strSQL = strTaulu
                Else
                    ' Probe query: for example, ("KuvaPolku", "tblHinnastot", "nvarchar(max)")
                    ' gives "SELECT KuvaPolku FROM tblHinnastot;". Table and column names are
                    ' spliced into the text because SQL parameters can only carry values, not
                    ' identifiers.
                    strSQL = "SELECT " & strUusiSarake & " FROM " & strTaulu & ";"
                End If

                cmd.CommandTimeout = 600
                cmd.CommandText = strSQL
                cmd.Connection = sqlConnection1

                If strUusiSarake = "" And strTyyppi = "" And strLuoTaulu <> "" Then
                    'pelkkä taulun luonti
                    cmd.ExecuteNonQuery()
                Else
                    ' Only the exception matters here. The rows are never read, and the reader is
                    ' left open until the connection closes in Finally.
                    cmd.ExecuteReader()
                End If

            Catch ex As Exception When Err.Number = 5

                ' In create-only mode a failure with Err.Number 5 falls into the empty branch and
                ' is dropped without a message. Other error numbers go to the second Catch.
                Err.Clear()
                If strUusiSarake = "" And strTyyppi = "" And strLuoTaulu <> "" Then
                Else
                    'kolumnia ei löydy, lisätään se
                    Try
                        ' Continuing the example, this builds "ALTER TABLE tblHinnastot ADD
                        ' KuvaPolku nvarchar(max);" and runs it on the same open connection.
                        strSQL = "ALTER TABLE " & strTaulu & " ADD " & strUusiSarake & " " & strTyyppi & ";"
                        cmd.CommandText = strSQL
                        cmd.ExecuteNonQuery()
                    Catch ex2 As Exception
                        MessageBox.Show(ex2.Message & ": " & Err.Number, "Virhe_PaivitaKanta")
                    End Try
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message & ": " & Err.Number, "Virhe_PaivitaKanta")
            Finally
                If sqlConnection1.State = ConnectionState.Open Then
                    sqlConnection1.Close()
                End If
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Creates a nonclustered index named IX_ plus the column name on table strTaulu, keyed on Rivi
    ''' and including strSarake. The table must therefore have a Rivi column. For example,
    ''' ("tblHinnastot", "Koodi") gives "CREATE NONCLUSTERED INDEX IX_Koodi ON tblHinnastot(Rivi)
    ''' INCLUDE(Koodi)".
    ''' </summary>
    Public Sub LuoIndeksi(strTaulu As String, strSarake As String)
        Using sqlConnection1 As New SqlConnection
            Dim cmd As New SqlCommand
            Dim strSQL As String = "CREATE NONCLUSTERED INDEX IX_" & strSarake & " ON " & strTaulu & "(Rivi) INCLUDE(" & strSarake & ")"
            With sqlConnection1
                .ConnectionString = ConnectionStr
                .Open()
            End With
            Try
                cmd.CommandTimeout = 600
                cmd.CommandText = strSQL
                cmd.Connection = sqlConnection1
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                ' Failures that report Err.Number 5 end silently; any other number is shown.
                If Not Err.Number = 5 Then
                    MessageBox.Show(ex.Message & ": " & Err.Number, "Virhe_LuoIndeksi")
                End If
            Finally
                If sqlConnection1.State = ConnectionState.Open Then
                    sqlConnection1.Close()
                End If
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Creates tblHinnastot only when a probe query against it fails with Err.Number 5. When the
    ''' table already exists, the probe succeeds and nothing else runs.
    ''' </summary>
    Public Sub LuoHinnasto()
        Using sqlConnection1 As New SqlConnection

            Dim cmd As New SqlCommand
            Dim strSQLhinnastot As String
            Dim strSQL As String

            ' Every data column is nvarchar(max), so prices and quantities are stored as text.
            ' Rivi is a bigint identity starting at 1, and KopioiHinnstostaVarastoon looks rows up
            ' by it.
            strSQLhinnastot = "CREATE TABLE [dbo].[tblHinnastot]( " &
                vbTab & "[Koodi] [nvarchar](max) NULL, " &
                vbTab & "[Varaosanimike] [nvarchar](max) NULL,    [Yksikköhinta] [nvarchar](max) NULL, " &
                vbTab & "[Yksikkö] [nvarchar](max) NULL, " &
                vbTab & "[Toimittaja] [nvarchar](max) NULL, " &
                vbTab & "[Määrä] [nvarchar](max) NULL, " &
                vbTab & "[Netto] [nvarchar](max) NULL, " &
                vbTab & "[Rivi] [bigint] IDENTITY(1,1) NOT NULL, " &
                vbTab & "[KuvaPolku] [nvarchar](max) NULL  ) ON [PRIMARY];"

            strSQL = "SELECT TOP 1 Koodi FROM tblHinnastot;"

            With sqlConnection1
                .ConnectionString = ConnectionStr
                .Open()
            End With

            Try

                cmd.CommandTimeout = 600
                cmd.CommandText = strSQL
                cmd.Connection = sqlConnection1

                cmd.ExecuteReader()

            Catch ex As Exception When Err.Number = 5
                'ei löytynyt, luodaan
                Err.Clear()
                cmd.CommandText = strSQLhinnastot
                ' The create runs inside the Catch block. If it fails, the exception is not caught
                ' by the later Catch in this Try, so the Finally closes the connection and the
                ' error goes to the caller.
                cmd.ExecuteNonQuery()

            Catch ex As Exception
                MessageBox.Show(ex.Message & ": " & Err.Number, "Virhe_LuoHinnasto")
            Finally
                If sqlConnection1.State = ConnectionState.Open Then
                    sqlConnection1.Close()
                End If
            End Try

        End Using
    End Sub

    ''' <summary>
    ''' Appends every technician id except 'Ei' to the given combo box. It does not clear existing
    ''' items first, so calling it twice lists the same ids twice.
    ''' </summary>
    Public Sub LisääAsentaja(cboAs As ComboBox)
        Dim cnnsql As New SqlConnection

        Try

            Dim cmd As New SqlCommand
            Dim rdr As SqlDataReader

            Dim strSQL As String
            Dim strLisättäväAs As String
            Dim intReader As Integer

            strSQL = "SELECT Tunnus FROM tblAsentajat WHERE Tunnus <> 'Ei';"

            With cnnsql
                .ConnectionString = ConnectionStr
                .Open()
            End With
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cnnsql

            rdr = cmd.ExecuteReader
            intReader = 0

            Do While rdr.Read
                ' intReader stays 0, so this always reads the first and only selected column,
                ' Tunnus. GetString needs a non-NULL string value; a NULL Tunnus would throw and
                ' end the loop through the message box.
                strLisättäväAs = rdr.GetString(intReader)
                cboAs.Items.Add(strLisättäväAs)
            Loop

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LisääAsentaja")
        Finally
            If cnnsql.State = ConnectionState.Open Then
                cnnsql.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Loads the company settings from tblYritys into global fields, then applies the
    ''' discount-column visibility and the default VAT on FrmMDIpää. If the table has several rows,
    ''' the values from the last row read win. If it has none, the fields keep their earlier values,
    ''' while the report template, Quriiri settings and form updates still run.
    ''' </summary>
    Public Sub HaePerustiedot()
        Dim sqlConnection1 As New SqlConnection
        Dim strSQL As String = "select * from tblYritys "
        ' key and iv are passed to Salaus, which is used only to decrypt the stored mail password
        ' below.
        Dim eKey As Byte() = key
        Dim eIV As Byte() = iv
        Dim objCrypto As New Salaus(eKey, eIV)

        Try
            sqlConnection1.ConnectionString = ConnectionStr
            sqlConnection1.Open()

            Dim comSelect As New SqlCommand
            comSelect.CommandTimeout = 600
            comSelect.CommandText = strSQL
            comSelect.Connection = sqlConnection1

            Dim myReader As SqlDataReader = comSelect.ExecuteReader

            While myReader.Read()

                ' A NULL column gives empty text, which fails to parse, so the default is used:
                ' for example an empty Maksuehto becomes 14 and an empty Seuraavanro becomes 1.
                Seuraavanro = System.Convert.ToInt64(TestValidInt64(myReader.Item("Seuraavanro").ToString(), 1))
                Sähköposti = myReader.Item("Sähköposti").ToString()
                ' Boolean.TryParse accepts only "True" or "False" (any case), which is how a bit
                ' column converts to text. Any other text, such as "1", falls back to False.
                TekstitIsolla = System.Convert.ToBoolean(TestValidBoolean(myReader.Item("TekstitIsolla").ToString(), False))
                NäytäAlennus = System.Convert.ToBoolean(TestValidBoolean(myReader.Item("AleSarake").ToString(), False))
                Tulosteita = System.Convert.ToInt32(TestValidInt32(myReader.Item("Tulosteita").ToString(), 1))
                Tuntiveloitus = System.Convert.ToDouble(TestValidDouble(myReader.Item("Tuntiveloitus").ToString(), 10.0))
                Laskutuslisä = System.Convert.ToDouble(TestValidDouble(myReader.Item("Laskutuslisä").ToString(), 0.0))
                Maksuehto = System.Convert.ToInt32(TestValidInt32(myReader.Item("Maksuehto").ToString(), 14))
                Perus.ALVpro = System.Convert.ToDouble(TestValidDouble(myReader.Item("ALVpros").ToString(), 24.0))
                Pientarvike = System.Convert.ToDouble(TestValidDouble(myReader.Item("Pientarvike").ToString(), 0.0))
                SMTP = myReader.Item("SMTP").ToString()
                ' The If coalesce never applies, because ToString on DBNull already returns an
                ' empty string rather than Nothing.
                Yritys = If(myReader.Item("Tunnus").ToString(), "")
                IBAN = If(myReader.Item("IBAN").ToString(), "")
                Perus.Salaus = myReader.Item("Salaus").ToString()
                Portti = myReader.Item("Portti").ToString()
                ' An empty port falls back to 25.
                If Portti = "" Then
                    Portti = "25"
                End If
                MailTunnus = myReader.Item("MailTunnus").ToString()
                ' Decryption runs only for non-empty stored text; otherwise the password is set to
                ' an empty string.
                If Not myReader.Item("Salasana").ToString() = "" Then
                    Salasana = objCrypto.Decrypt(myReader.Item("Salasana").ToString())
                Else
                    Salasana = ""
                End If
                Allekirjoitus = myReader.Item("Allekirjoitus").ToString()
                Vastuu = myReader.Item("Vastuuhenkilö").ToString()

            End While

            ' The invoice template comes from user settings, not the database, and an empty
            ' setting falls back to "Ilman pankkisiirtoa".
            If My.Settings.Laskupohja = "" Then
                Laskupohja = "Ilman pankkisiirtoa"
            Else
                Laskupohja = My.Settings.Laskupohja
            End If

            ' NäytäAlennus, read from column AleSarake, shows or hides both discount boxes and
            ' their labels together.
            If NäytäAlennus = True Then
                FrmMDIpää.txtAlennus.Visible = True
                FrmMDIpää.txtOsaAle.Visible = True
                FrmMDIpää.lblAlennus.Visible = True
                FrmMDIpää.lblOsaAlennus.Visible = True
            Else
                FrmMDIpää.txtAlennus.Visible = False
                FrmMDIpää.txtOsaAle.Visible = False
                FrmMDIpää.lblAlennus.Visible = False
                FrmMDIpää.lblOsaAlennus.Visible = False
            End If

            Quriiri = My.Settings.Quriiri
            QuriiriAPI = My.Settings.QuriiriAPI

            ' Copies the loaded VAT percentage into the part-VAT combo box as its default text.
            FrmMDIpää.cboOsanALV.Text = Perus.ALVpro.ToString

        Catch ex As Exception
            clsTopMostMessageBox.Show("Virhe_HaePerustiedot", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            If sqlConnection1.State = ConnectionState.Open Then
                sqlConnection1.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the sum of YhteensäALV over the parts rows of one invoice whose alvPro is 0.00. If
    ''' no rows match, SUM gives NULL, which converts to empty text and yields 0. After an error the
    ''' value stays 0 as well, so callers cannot tell the two cases apart.
    ''' </summary>
    Public Function LaskeVerotonOsaMyynti(strLaskuNro2 As String) As Double
        Dim sqlConnection1 As New SqlConnection()
        Dim dblVeroton As Double
        Dim strSQL As String = "select sum(YhteensäALV) as Veroton from tblOsaerittely where alvPro = 0.00 AND Laskurivi = @Laskurivi " 'ilman lähetysmaksua

        Try

            sqlConnection1.ConnectionString = ConnectionStr
            sqlConnection1.Open()

            Dim myReader As SqlDataReader
            Dim comSelect As New SqlCommand
            comSelect.CommandTimeout = 600
            comSelect.CommandText = strSQL
            comSelect.Connection = sqlConnection1
            comSelect.Parameters.AddWithValue("@Laskurivi", strLaskuNro2)

            myReader = comSelect.ExecuteReader

            While myReader.Read()
                ' The aggregate query returns exactly one row, so the loop body runs once. The
                ' empty check catches the NULL that SUM gives for no matching rows.
                If If(myReader.Item("Veroton").ToString(), "") = "" Then
                    dblVeroton = 0
                Else
                    dblVeroton = System.Convert.ToDouble(myReader.Item("Veroton"))
                End If
            End While

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LaskeVerotonOsaMyynti")
        Finally
            If sqlConnection1.State = ConnectionState.Open Then
                sqlConnection1.Close()
            End If
        End Try
        Return dblVeroton
    End Function

    ''' <summary>
    ''' Same pattern as LaskeVerotonOsaMyynti, summing ALV over all parts rows of the invoice
    ''' without any VAT-rate filter. It returns 0 when there are no rows or when an error occurs.
    ''' </summary>
    Public Function LaskeOsienAlv(strLaskuNro2 As String) As Double

        Dim sqlConnection1 As New SqlConnection()
        Dim dblALV As Double

        Dim strSQL As String = "select sum(ALV) as ALV from tblOsaerittely where Laskurivi = @Laskurivi "

        Try

            sqlConnection1.ConnectionString = ConnectionStr
            sqlConnection1.Open()

            Dim myReader As SqlDataReader
            Dim comSelect As New SqlCommand
            comSelect.CommandTimeout = 600
            comSelect.CommandText = strSQL
            comSelect.Connection = sqlConnection1
            comSelect.Parameters.AddWithValue("@Laskurivi", strLaskuNro2)

            myReader = comSelect.ExecuteReader

            While myReader.Read()
                If If(myReader.Item("ALV").ToString(), "") = "" Then
                    dblALV = 0
                Else
                    dblALV = System.Convert.ToDouble(myReader.Item("ALV"))
                End If
            End While

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LaskeOsienAlv")
        Finally
            If sqlConnection1.State = ConnectionState.Open Then
                sqlConnection1.Close()
            End If
        End Try
        Return dblALV
    End Function

    ''' <summary>
    ''' Same pattern as LaskeOsienAlv, summing ALV over the invoice's rows in the work table
    ''' tblTyöerittely instead of the parts table.
    ''' </summary>
    Public Function LaskeTöidenAlv(strLaskuNro2 As String) As Double

        Dim sqlConnection1 As New SqlConnection()
        Dim dblALV As Double

        Dim strSQL As String = "select sum(ALV) as ALV from tblTyöerittely where Laskurivi = @Laskurivi "

        Try

            sqlConnection1.ConnectionString = ConnectionStr
            sqlConnection1.Open()

            Dim myReader As SqlDataReader
            Dim comSelect As New SqlCommand
            comSelect.CommandTimeout = 600
            comSelect.CommandText = strSQL
            comSelect.Connection = sqlConnection1
            comSelect.Parameters.AddWithValue("@Laskurivi", strLaskuNro2)

            myReader = comSelect.ExecuteReader

            While myReader.Read()
                If If(myReader.Item("ALV").ToString(), "") = "" Then
                    dblALV = 0
                Else
                    dblALV = System.Convert.ToDouble(myReader.Item("ALV"))
                End If
            End While

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LaskeTöidenAlv")
        Finally
            If sqlConnection1.State = ConnectionState.Open Then
                sqlConnection1.Close()
            End If
        End Try
        Return dblALV
    End Function

    ''' <summary>
    ''' Copies the price-list row whose Rivi equals strRivi into tblVaraosaVarasto. It reads the row
    ''' first, closes the reader, then inserts on the same connection, because a connection cannot
    ''' run a second command while a reader is still open on it.
    ''' </summary>
    Public Sub KopioiHinnstostaVarastoon(strRivi As String)
        Dim cnnsql As New SqlConnection
        Dim strMeara As String = "0"
        Dim strNetto As String = "0"

        Try

            Dim strSQL As String

            strSQL = "SELECT     Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Toimittaja, Määrä, Netto, KuvaPolku FROM         tblHinnastot WHERE     (Rivi = @Rivi)"

            With cnnsql
                .ConnectionString = ConnectionStr
                .Open()
            End With

            Dim comSelect As New SqlCommand
            comSelect.CommandTimeout = 600
            comSelect.CommandType = CommandType.Text
            comSelect.CommandText = strSQL
            comSelect.Connection = cnnsql
            comSelect.Parameters.AddWithValue("@Rivi", strRivi)

            Dim rdr As SqlDataReader = comSelect.ExecuteReader

            Dim strQ As String = ""
            Dim strKoodi As String = ""
            Dim strNimike As String = ""
            Dim strHinta As String = ""
            Dim strYksikkö As String = ""
            Dim strToimittaja As String = ""
            Dim strKuvaPolku As String = ""

            If rdr.HasRows = True Then
                While rdr.Read

                    Dim valueMaara As String = rdr.Item("Määrä").ToString()
                    Dim numMaara As Double = 0
                    ' Määrä is copied unchanged only when it parses as a Double under the current
                    ' culture; otherwise the stock row gets "0". Netto below follows the same
                    ' rule.
                    If Double.TryParse(valueMaara, numMaara) = True Then
                        strMeara = rdr.Item("Määrä").ToString()
                    Else
                        strMeara = "0"
                    End If

                    Dim valueNetto As String = rdr.Item("Netto").ToString()
                    Dim numNetto As Double = 0
                    If Double.TryParse(valueNetto, numNetto) = True Then
                        strNetto = rdr.Item("Netto").ToString()
                    Else
                        strNetto = "0"
                    End If

                    strKoodi = rdr.Item("Koodi").ToString()
                    strNimike = rdr.Item("Varaosanimike").ToString()
                    strHinta = rdr.Item("Yksikköhinta").ToString()
                    strYksikkö = rdr.Item("Yksikkö").ToString()
                    strToimittaja = rdr.Item("Toimittaja").ToString()
                    strKuvaPolku = rdr.Item("KuvaPolku").ToString()

                    ' The insert text is set only when a row was read. Rivi is an identity column,
                    ' so normally at most one row matches, and the values from the last row read
                    ' are used.
                    strQ = "INSERT INTO tblVaraosaVarasto  (Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Toimittaja, Määrä, Netto, KuvaPolku) VALUES( @Koodi, @Varaosanimike, @Yksikkohinta, @Yksikko, @Toimittaja, @Maara, @Netto, @KuvaPolku) "

                End While

            End If
            ' Closing the reader here frees the connection for the insert command that follows.
            rdr.Close()

            Dim comInsert As New SqlCommand
            comInsert.CommandTimeout = 600
            comInsert.CommandText = strQ
            comInsert.Connection = cnnsql
            comInsert.Parameters.AddWithValue("@Koodi", strKoodi)
            comInsert.Parameters.AddWithValue("@Varaosanimike", strNimike)
            comInsert.Parameters.AddWithValue("@Yksikkohinta", strHinta)
            comInsert.Parameters.AddWithValue("@Yksikko", strYksikkö)
            comInsert.Parameters.AddWithValue("@Toimittaja", strToimittaja)
            comInsert.Parameters.AddWithValue("@Maara", strMeara)
            comInsert.Parameters.AddWithValue("@Netto", strNetto)
            comInsert.Parameters.AddWithValue("@KuvaPolku", strKuvaPolku)
            comInsert.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_KopioiHinnstostaVarastoon")
        Finally
            If cnnsql.State = ConnectionState.Open Then
                cnnsql.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Parses value as a Double under the current culture, returning defaultValue when parsing
    ''' fails. For example, ("", 24.0) returns 24.0.
    ''' </summary>
    Public Function TestValidDouble(value As String, defaultValue As Double) As Double
        Dim defDou As Double = Nothing

        If Double.TryParse(value, defDou) Then
            Return defDou
        Else
            Return defaultValue
        End If
    End Function

    ''' <summary>
    ''' Same as TestValidDouble for Int32. Text with a decimal part, such as "14.5", does not parse
    ''' and returns the default.
    ''' </summary>
    Public Function TestValidInt32(value As String, defaultValue As Int32) As Int32
        Dim defInt As Int32 = Nothing

        If Int32.TryParse(value, defInt) Then
            Return defInt

        Else
            Return defaultValue
        End If
    End Function

    ''' <summary>
    ''' Same as TestValidInt32 but for Int64, which lets HaePerustiedot read Seuraavanro beyond the
    ''' Int32 range.
    ''' </summary>
    Public Function TestValidInt64(value As String, defaultValue As Int64) As Int64
        Dim defInt As Int64 = Nothing

        If Int64.TryParse(value, defInt) Then
            Return defInt

        Else
            Return defaultValue
        End If
    End Function

    ''' <summary>
    ''' Returns the parsed Boolean or defaultValue. Only "True" or "False" in any case parse
    ''' successfully.
    ''' </summary>
    Public Function TestValidBoolean(value As String, defaultValue As Boolean) As Boolean
        Dim defBoo As Boolean = Nothing

        If Boolean.TryParse(value, defBoo) Then
            Return defBoo

        Else
            Return defaultValue
        End If
    End Function

    ''' <summary>
    ''' Returns defaultValue for both Nothing and an empty string, and returns value unchanged
    ''' otherwise.
    ''' </summary>
    Public Function TestNull(value As String, defaultValue As String) As String

        If String.IsNullOrEmpty(value) Then
            Return defaultValue
        Else
            Return value
        End If
    End Function

    ''' <summary>
    ''' Refills the payment-method combo box on FrmMDIpää from the Tapa column of tblMaksutavat,
    ''' replacing its current items.
    ''' </summary>
    Public Sub HaeMaksutavat()

        Dim sqlConnection1 As New SqlConnection
        Dim strSQL As String = "select * from tblMaksutavat "

        Dim intLoop As Integer

        Try
            sqlConnection1.ConnectionString = ConnectionStr
            sqlConnection1.Open()

            Dim comSelect As New SqlCommand
            comSelect.CommandTimeout = 600
            comSelect.CommandText = strSQL
            comSelect.Connection = sqlConnection1

            intLoop = 0
            ' intLoop is never changed, so this removes item 0 repeatedly until the list is empty.
            Do While FrmMDIpää.cboMaksutapa.Items.Count > 0
                FrmMDIpää.cboMaksutapa.Items.RemoveAt(intLoop)
            Loop

            Dim myReader As SqlDataReader = comSelect.ExecuteReader

            While myReader.Read()
                'tekstit
                FrmMDIpää.cboMaksutapa.Items.Add(myReader.Item("Tapa").ToString())
            End While

        Catch ex As Exception
            clsTopMostMessageBox.Show("Virhe_HaeMaksutavat", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            If sqlConnection1.State = ConnectionState.Open Then
                sqlConnection1.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Refills FrmMDIpää.cboAsentaja with every technician id except 'Valitse'. Unlike
    ''' LisääAsentaja, it clears the list first and keeps 'Ei'.
    ''' </summary>
    Public Sub HaeAsentajat()

        Dim sqlConnection1 As New SqlConnection
        Dim strSQL As String = "select * from tblAsentajat where Tunnus <> 'Valitse' "

        Dim intLoop As Integer

        Try
            sqlConnection1.ConnectionString = ConnectionStr
            sqlConnection1.Open()

            Dim comSelect As New SqlCommand
            comSelect.CommandTimeout = 600
            comSelect.CommandText = strSQL
            comSelect.Connection = sqlConnection1

            intLoop = 0
            Do While FrmMDIpää.cboAsentaja.Items.Count > 0
                FrmMDIpää.cboAsentaja.Items.RemoveAt(intLoop)
            Loop

            Dim myReader As SqlDataReader = comSelect.ExecuteReader

            While myReader.Read()
                'tekstit
                FrmMDIpää.cboAsentaja.Items.Add(myReader.Item("Tunnus").ToString())
            End While

        Catch ex As Exception
            clsTopMostMessageBox.Show("Virhe_HaeAsentajat", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            If sqlConnection1.State = ConnectionState.Open Then
                sqlConnection1.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same as HaeAsentajat but fills the combo box on frmAjanvaraus instead.
    ''' </summary>
    Public Sub HaeAsentajatAjanvaraus()

        Dim sqlConnection1 As New SqlConnection
        Dim strSQL As String = "select * from tblAsentajat where Tunnus <> 'Valitse' "

        Dim intLoop As Integer

        Try
            sqlConnection1.ConnectionString = ConnectionStr
            sqlConnection1.Open()

            Dim comSelect As New SqlCommand
            comSelect.CommandTimeout = 600
            comSelect.CommandText = strSQL
            comSelect.Connection = sqlConnection1

            intLoop = 0
            Do While frmAjanvaraus.cboAsentaja.Items.Count > 0
                frmAjanvaraus.cboAsentaja.Items.RemoveAt(intLoop)
            Loop

            Dim myReader As SqlDataReader = comSelect.ExecuteReader

            ' The empty first item lets the booking form show no technician selected.
            frmAjanvaraus.cboAsentaja.Items.Add("")
            While myReader.Read()
                'tekstit
                frmAjanvaraus.cboAsentaja.Items.Add(myReader.Item("Tunnus").ToString())
            End While


        Catch ex As Exception
            clsTopMostMessageBox.Show("Virhe_HaeAsentajatAjanvaraus", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            If sqlConnection1.State = ConnectionState.Open Then
                sqlConnection1.Close()
            End If
        End Try
    End Sub

End Module
