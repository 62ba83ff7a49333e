' Saves customer, vehicle, e-mail settings, appointment and invoice-vehicle data from the open
' forms into SQL Server tables. Each public Sub builds its own SqlConnection from
' Perus.ConnectionStr and passes form control text as parameters through AddWithValue. It runs one
' command and closes the connection in Finally. No exception reaches the caller: its message is
' shown in a MessageBox whose title names the routine, so callers get no success or failure
' signal. Customer routines pick their fields by Muuttujat.AsiakasLaji and record the resulting
' row number in Asiakas. Insert routines read the new identity back in the same batch and clear
' the matching "new" flags in Asiakas or Auto.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Microsoft.Reporting.WinForms
Imports System.Globalization
Imports System.Security.Cryptography

Partial Module Tietokanta
    ''' <summary>
    ''' Updates an existing tblAsiakkaat row, chosen by strAsiakasrivi, with the fields for the
    ''' customer role in Muuttujat.AsiakasLaji. The command and its parameters are built before the
    ''' connection opens, so any failure while preparing them, such as a non-numeric row in CInt,
    ''' stops the update before the database is touched.
    ''' </summary>
    Public Sub TallennaAsiakas(strAsiakasrivi As String)
        Dim objConnection As New SqlConnection
        Dim objCommand As New SqlCommand
        Dim strSQL As String = ""

        Try
            ' Only "Omistaja", "Haltija" and "Maksaja" are handled. Any other value leaves strSQL
            ' empty, so ExecuteNonQuery fails on the empty CommandText and the error appears in
            ' the catch box.
            Select Case Muuttujat.AsiakasLaji
                Case "Omistaja"
                    ' The three role branches share the same UPDATE text and differ only in which
                    ' text boxes on FrmMDIpää feed the parameters.
                    strSQL = "UPDATE tblAsiakkaat SET " &
                        "AsiakkaanNimi = @AsiakkaanNimi, " &
                        "Laskutusosoite = @Laskutusosoite, " &
                        "Postinumero = @Postinumero, " &
                        "Postitoimipaikka = @Postitoimipaikka, " &
                        "Puhelin = @Puhelin, " &
                        "GSM = @GSM, " &
                        "Sähköposti = @Sahkoposti, " &
                        "Ytunnus = @Ytunnus, " &
                        "FinvoiceID = @FinvoiceID, " &
                        "FinvoiceMediator = @FinvoiceMediator" &
                        " WHERE        (Rivi = @Rivi)"
                    ' All values go in as strings taken from the text boxes. SQL Server converts
                    ' them to the column types, and a value that cannot be converted fails the
                    ' whole update.
                    objCommand.Parameters.AddWithValue("@AsiakkaanNimi", FrmMDIpää.txtAsiakkaanNimi.Text)
                    objCommand.Parameters.AddWithValue("@Laskutusosoite", FrmMDIpää.txtLaskutusosoite.Text)
                    objCommand.Parameters.AddWithValue("@Postinumero", FrmMDIpää.txtPostinumero.Text)
                    objCommand.Parameters.AddWithValue("@Postitoimipaikka", FrmMDIpää.txtPostitoimipaikka.Text)
                    objCommand.Parameters.AddWithValue("@Puhelin", FrmMDIpää.txtPuhelin.Text)
                    objCommand.Parameters.AddWithValue("@GSM", FrmMDIpää.txtGSM.Text)
                    objCommand.Parameters.AddWithValue("@Sahkoposti", FrmMDIpää.txtSähköpostiosoite.Text)
                    objCommand.Parameters.AddWithValue("@Ytunnus", FrmMDIpää.txtYtunnus.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceID", FrmMDIpää.txtFinvoiceID.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceMediator", FrmMDIpää.txtFinvoiceMediator.Text)
                    ' The key is passed as the caller's string. If no row has that Rivi, the
                    ' update changes nothing and no message is shown.
                    objCommand.Parameters.AddWithValue("@Rivi", strAsiakasrivi)
                    ' The in-memory owner number is set before the update runs, so it keeps this
                    ' value even if the update later fails.
                    Asiakas.OmNro = CInt(strAsiakasrivi)

                Case "Haltija"
                    strSQL = "UPDATE tblAsiakkaat SET " &
                        "AsiakkaanNimi = @AsiakkaanNimi, " &
                        "Laskutusosoite = @Laskutusosoite, " &
                        "Postinumero = @Postinumero, " &
                        "Postitoimipaikka = @Postitoimipaikka, " &
                        "Puhelin = @Puhelin, " &
                        "GSM = @GSM, " &
                        "Sähköposti = @Sahkoposti, " &
                        "Ytunnus = @Ytunnus, " &
                        "FinvoiceID = @FinvoiceID, " &
                        "FinvoiceMediator = @FinvoiceMediator" &
                        " WHERE        (Rivi = @Rivi)"
                    objCommand.Parameters.AddWithValue("@AsiakkaanNimi", FrmMDIpää.txtHaNimi.Text)
                    objCommand.Parameters.AddWithValue("@Laskutusosoite", FrmMDIpää.txtHaOsoite.Text)
                    objCommand.Parameters.AddWithValue("@Postinumero", FrmMDIpää.txtHaPostinumero.Text)
                    objCommand.Parameters.AddWithValue("@Postitoimipaikka", FrmMDIpää.txtHaPtp.Text)
                    objCommand.Parameters.AddWithValue("@Puhelin", FrmMDIpää.txtHaPuhelin.Text)
                    objCommand.Parameters.AddWithValue("@GSM", FrmMDIpää.txtHaGsm.Text)
                    objCommand.Parameters.AddWithValue("@Sahkoposti", FrmMDIpää.txtHaSähköposti.Text)
                    objCommand.Parameters.AddWithValue("@Ytunnus", FrmMDIpää.txtHaYtunnus.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceID", FrmMDIpää.txtHaFinvoiceID.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceMediator", FrmMDIpää.txtHaFinvoiceMediator.Text)
                    objCommand.Parameters.AddWithValue("@Rivi", strAsiakasrivi)
                    ' The Haltija branch stores the row in Asiakas.HaNro, mirroring the owner and
                    ' payer branches.
                    Asiakas.HaNro = CInt(strAsiakasrivi)

                Case "Maksaja"
                    strSQL = "UPDATE tblAsiakkaat SET " &
                        "AsiakkaanNimi = @AsiakkaanNimi, " &
                        "Laskutusosoite = @Laskutusosoite, " &
                        "Postinumero = @Postinumero, " &
                        "Postitoimipaikka = @Postitoimipaikka, " &
                        "Puhelin = @Puhelin, " &
                        "GSM = @GSM, " &
                        "Sähköposti = @Sahkoposti, " &
                        "Ytunnus = @Ytunnus, " &
                        "FinvoiceID = @FinvoiceID, " &
                        "FinvoiceMediator = @FinvoiceMediator" &
                        " WHERE        (Rivi = @Rivi)"
                    objCommand.Parameters.AddWithValue("@AsiakkaanNimi", FrmMDIpää.txtMaNimi.Text)
                    objCommand.Parameters.AddWithValue("@Laskutusosoite", FrmMDIpää.txtMaOsoite.Text)
                    objCommand.Parameters.AddWithValue("@Postinumero", FrmMDIpää.txtMaPostinumero.Text)
                    objCommand.Parameters.AddWithValue("@Postitoimipaikka", FrmMDIpää.txtMaPtp.Text)
                    objCommand.Parameters.AddWithValue("@Puhelin", FrmMDIpää.txtMaPuhelin.Text)
                    objCommand.Parameters.AddWithValue("@GSM", FrmMDIpää.txtMaGsm.Text)
                    objCommand.Parameters.AddWithValue("@Sahkoposti", FrmMDIpää.txtMaSähköposti.Text)
                    objCommand.Parameters.AddWithValue("@Ytunnus", FrmMDIpää.txtMaYtunnus.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceID", FrmMDIpää.txtMaFinvoiceID.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceMediator", FrmMDIpää.txtMaFinvoiceMediator.Text)
                    objCommand.Parameters.AddWithValue("@Rivi", strAsiakasrivi)
                    ' The Maksaja branch stores the row in Asiakas.MaNro, mirroring the owner and
                    ' holder branches.
                    Asiakas.MaNro = CInt(strAsiakasrivi)

            End Select

            objConnection.ConnectionString = Perus.ConnectionStr
            objConnection.Open()

            ' A timeout of 600 seconds, which is ten minutes, is used for every command in this
            ' module.
            objCommand.CommandTimeout = 600
            objCommand.CommandText = strSQL
            objCommand.Connection = objConnection
            objCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Any error from parsing, connecting or executing ends here, and the routine then
            ' returns normally.
            MessageBox.Show(ex.Message, "Virhe_TallennaAsiakas")
        Finally
            ' Open() can fail before the state changes, so the close is guarded by the state
            ' check.
            If objConnection.State = ConnectionState.Open Then
                objConnection.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites make, model, model year, notes and kilometres of the tblAutot row whose
    ''' Rekisteritunnus equals strRekkari. The values come from the vehicle text boxes on FrmMDIpää.
    ''' The registration itself is only used as the key and is not changed.
    ''' </summary>
    Public Sub TallennaAuto(strRekkari As String)
        Dim objConnection As New SqlConnection
        Try
            Dim strSQL As String = "UPDATE tblAutot SET " &
                "Merkki = @Merkki, " &
                "Malli = @Malli, " &
                "Vuosimalli = @Vuosimalli, " &
                "Huom = @Huom, " &
                "km = @km" &
                " WHERE        (Rekisteritunnus = @Rekisteritunnus)"

            objConnection.ConnectionString = Perus.ConnectionStr
            objConnection.Open()

            Dim objCommand As New SqlCommand
            objCommand.CommandTimeout = 600
            objCommand.CommandText = strSQL
            objCommand.Connection = objConnection
            objCommand.Parameters.AddWithValue("@Merkki", FrmMDIpää.txtMerkki.Text)
            objCommand.Parameters.AddWithValue("@Malli", FrmMDIpää.txtMalli.Text)
            objCommand.Parameters.AddWithValue("@Vuosimalli", FrmMDIpää.txtVuosimalli.Text)
            objCommand.Parameters.AddWithValue("@Huom", FrmMDIpää.txtHuom.Text)
            objCommand.Parameters.AddWithValue("@km", FrmMDIpää.txtKm.Text)
            ' Every row with this registration is updated. When no row matches, the call completes
            ' without any message.
            objCommand.Parameters.AddWithValue("@Rekisteritunnus", strRekkari)
            objCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_TallennaAuto")
        Finally
            If objConnection.State = ConnectionState.Open Then
                objConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saves the SMTP server, security mode, port, account, encrypted password and signature from
    ''' frmEmailSettings into tblYritys.
    ''' </summary>
    Public Sub TallennaEmailSettings()
        Dim objConnection As New SqlConnection
        Dim key As Byte() = Muuttujat.key
        Dim iv As Byte() = Muuttujat.iv
        ' Salaus is built with the key and IV held in Muuttujat, so reading the stored password
        ' back depends on the same pair.
        Dim objSalaus As New Salaus(key, iv)
        Try
            ' The password is encrypted inside the Try, so an encryption error is reported like a
            ' database error and nothing is written.
            Dim strSalasana As String = objSalaus.Encrypt(frmEmailSettings.txtSalasana.Text)
            ' The statement has no WHERE clause, so every row of tblYritys receives the same
            ' settings.
            Dim strSQL As String = "UPDATE tblYritys SET " &
                "SMTP = @SMTP , " &
                "Salaus = @Salaus , " &
                "Portti = @Portti , " &
                "MailTunnus = @MailTunnus , " &
                "Salasana = @Salasana , " &
                "Allekirjoitus = @Allekirjoitus "

            objConnection.ConnectionString = Perus.ConnectionStr
            objConnection.Open()

            Dim objCommand As New SqlCommand
            objCommand.CommandTimeout = 600
            objCommand.CommandText = strSQL
            objCommand.Connection = objConnection
            objCommand.Parameters.AddWithValue("@SMTP", frmEmailSettings.txtSMTP.Text)
            objCommand.Parameters.AddWithValue("@Salaus", frmEmailSettings.cboTapa.Text)
            ' Port and security mode are taken from the combo box Text, so a typed value is stored
            ' exactly as typed, like a listed one.
            objCommand.Parameters.AddWithValue("@Portti", frmEmailSettings.cboPortti.Text)
            objCommand.Parameters.AddWithValue("@MailTunnus", frmEmailSettings.txtTunnus.Text)
            objCommand.Parameters.AddWithValue("@Salasana", strSalasana)
            objCommand.Parameters.AddWithValue("@Allekirjoitus", frmEmailSettings.txtAllekirjoitus.Text)
            objCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_TallennaEmailSettings")
        Finally
            If objConnection.State = ConnectionState.Open Then
                objConnection.Close()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Inserts a new tblAutot row from the vehicle text boxes on FrmMDIpää and records its identity
    ''' in Auto. After that the current vehicle counts as fetched and no longer new.
    ''' </summary>
    Public Sub LisääAuto()
        Dim objConnection2 As New SqlConnection
        Try
            ' The INSERT returns no result set, so the trailing SELECT supplies the first row and
            ' column that ExecuteScalar reads. @@Identity holds the last identity value made on
            ' this connection.
            Dim strSQL2 As String =
            "INSERT INTO tblAutot (Rekisteritunnus, Merkki, Malli, Vuosimalli, Huom, km) VALUES (@Rekisteritunnus, @Merkki, @Malli, @Vuosimalli, @Huom, @km);" & " SELECT Rivi AS LastID FROM tblAutot WHERE Rivi = @@Identity;"

            objConnection2.ConnectionString = Perus.ConnectionStr
            objConnection2.Open()

            Dim objCommand2 As New SqlCommand
            objCommand2.CommandTimeout = 600
            objCommand2.CommandText = strSQL2
            objCommand2.Connection = objConnection2
            objCommand2.Parameters.AddWithValue("@Rekisteritunnus", FrmMDIpää.txtRekisteritunnus.Text)
            objCommand2.Parameters.AddWithValue("@Merkki", FrmMDIpää.txtMerkki.Text)
            objCommand2.Parameters.AddWithValue("@Malli", FrmMDIpää.txtMalli.Text)
            objCommand2.Parameters.AddWithValue("@Vuosimalli", FrmMDIpää.txtVuosimalli.Text)
            objCommand2.Parameters.AddWithValue("@Huom", FrmMDIpää.txtHuom.Text)
            objCommand2.Parameters.AddWithValue("@km", FrmMDIpää.txtKm.Text)
            ' If the SELECT returns no row, ExecuteScalar gives Nothing and Convert.ToInt64 turns
            ' that into 0.
            Auto.Rivi = Convert.ToInt64(objCommand2.ExecuteScalar)
            ' The Auto state is only updated after a successful insert, because an exception skips
            ' straight to the catch.
            Auto.Rekisteritunnus = FrmMDIpää.txtRekisteritunnus.Text
            Auto.Haettu = True
            Auto.Uusi = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LisääAuto")
        Finally
            If objConnection2.State = ConnectionState.Open Then
                objConnection2.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one tblAjanvaraus row from the fields of frmAjanvaraus, including a generated
    ''' one-line summary of the booking.
    ''' </summary>
    Public Sub LisääAjanvaraus()
        Dim objConnection4 As New SqlConnection
        Try
            ' The dotted input is rewritten with slashes and parsed day-first. For example,
            ' "5.3.2024" becomes 5 March 2024 and is then formatted month-first as "03/05/2024".
            ' The slash in the output pattern follows the current culture's date separator. An
            ' input that does not parse raises FormatException before the connection opens.
            Dim strPvm As String = Format(Date.ParseExact(frmAjanvaraus.txtPvm.Text.Replace(".", "/"), "d/M/yyyy", DateTimeFormatInfo.InvariantInfo), "MM/dd/yyyy")
            Dim strSQL4 As String =
            "INSERT INTO tblAjanvaraus (Vuosi, Viikko, Viikonpv, Pvm, Rekisteritunnus, Merkki, Malli, Työ, Yhteenveto, Aika, AlkuAika, LoppuAika, Asentaja) VALUES (@Vuosi, @Viikko, @Viikonpv, @Pvm, @Rekisteritunnus, @Merkki, @Malli, @Tyo, @Yhteenveto, @Aika, @AlkuAika, @LoppuAika, @Asentaja);"

            objConnection4.ConnectionString = Perus.ConnectionStr
            objConnection4.Open()

            Dim objCommand4 As New SqlCommand
            objCommand4.CommandTimeout = 600
            objCommand4.CommandText = strSQL4
            objCommand4.Connection = objConnection4
            objCommand4.Parameters.AddWithValue("@Vuosi", frmAjanvaraus.txtVuosi.Text)
            objCommand4.Parameters.AddWithValue("@Viikko", frmAjanvaraus.txtViikko.Text)
            objCommand4.Parameters.AddWithValue("@Viikonpv", frmAjanvaraus.txtViikonpäivä.Text)
            objCommand4.Parameters.AddWithValue("@Pvm", strPvm)
            objCommand4.Parameters.AddWithValue("@Rekisteritunnus", frmAjanvaraus.txtRekisteri.Text)
            objCommand4.Parameters.AddWithValue("@Merkki", frmAjanvaraus.txtMerkki.Text)
            objCommand4.Parameters.AddWithValue("@Malli", frmAjanvaraus.txtMalli.Text)
            objCommand4.Parameters.AddWithValue("@Tyo", frmAjanvaraus.txtTyö.Text)
            ' The summary has the shape "<asentaja>: <merkki> <malli>, <rekisteri>, <työ>", built
            ' from the same controls as the separate columns. TallennaAjanvaraus builds it the
            ' same way.
            objCommand4.Parameters.AddWithValue("@Yhteenveto", frmAjanvaraus.cboAsentaja.Text & ": " & frmAjanvaraus.txtMerkki.Text & " " & frmAjanvaraus.txtMalli.Text & ", " & frmAjanvaraus.txtRekisteri.Text & ", " & frmAjanvaraus.txtTyö.Text)
            ' Aika comes from txtRiviAika, while the start and end come from the two time combo
            ' boxes. TallennaAjanvaraus matches bookings on this Aika value.
            objCommand4.Parameters.AddWithValue("@Aika", frmAjanvaraus.txtRiviAika.Text)
            objCommand4.Parameters.AddWithValue("@AlkuAika", frmAjanvaraus.cboAika.Text)
            objCommand4.Parameters.AddWithValue("@LoppuAika", frmAjanvaraus.cboAikaLoppuu.Text)
            objCommand4.Parameters.AddWithValue("@Asentaja", frmAjanvaraus.cboAsentaja.Text)
            objCommand4.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LisääAjanvaraus")
        Finally
            If objConnection4.State = ConnectionState.Open Then
                objConnection4.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites an appointment from frmAjanvaraus. The row is found by the six old values the
    ''' caller passes in (year, week, weekday, time, registration and technician), so the caller
    ''' must pass the values as they were before editing.
    ''' </summary>
    Public Sub TallennaAjanvaraus(strVuosi As String, strViikko As String, strViikonpv As String, strAika As String, strRekkari As String, strAsentaja As String)
        Dim objConnection4 As New SqlConnection
        Try
            ' Unlike LisääAjanvaraus, this parses the dotted text directly. It writes month and
            ' day without zero padding: "5.3.2024" gives "3/5/2024" with the culture's date
            ' separator.
            Dim strPvm As String = Date.ParseExact(frmAjanvaraus.txtPvm.Text, "d.M.yyyy", CultureInfo.InvariantCulture).ToString("M/d/yyyy")
            ' The SET list replaces every column, including the ones used in the WHERE clause, so
            ' the row can move to a new slot. Every row matching all six old values is changed,
            ' and none is changed if they no longer match.
            Dim strSQL4 As String = "UPDATE tblAjanvaraus SET " &
                "Vuosi = @Vuosi, " &
                "Viikko = @Viikko, " &
                "Viikonpv = @Viikonpv, " &
                "Pvm = @Pvm, " &
                "Rekisteritunnus = @Rekisteritunnus, " &
                "Merkki = @Merkki, " &
                "Malli = @Malli, " &
                "Työ = @Tyo, " &
                "Yhteenveto = @Yhteenveto, " &
                "Aika = @Aika, " & "Asentaja = @Asentaja, " & "AlkuAika = @AlkuAika, " & "LoppuAika = @LoppuAika" &
                " WHERE Vuosi=@HakuVuosi and Viikko=@HakuViikko and Viikonpv = @HakuViikonpv and Aika = @HakuAika and Rekisteritunnus = @HakuRekisteritunnus And Asentaja = @HakuAsentaja"

            objConnection4.ConnectionString = Perus.ConnectionStr
            objConnection4.Open()

            Dim objCommand4 As New SqlCommand
            objCommand4.CommandTimeout = 600
            objCommand4.CommandText = strSQL4
            objCommand4.Connection = objConnection4
            objCommand4.Parameters.AddWithValue("@Vuosi", frmAjanvaraus.txtVuosi.Text)
            objCommand4.Parameters.AddWithValue("@Viikko", frmAjanvaraus.txtViikko.Text)
            objCommand4.Parameters.AddWithValue("@Viikonpv", frmAjanvaraus.txtViikonpäivä.Text)
            objCommand4.Parameters.AddWithValue("@Pvm", strPvm)
            objCommand4.Parameters.AddWithValue("@Rekisteritunnus", frmAjanvaraus.txtRekisteri.Text)
            objCommand4.Parameters.AddWithValue("@Merkki", frmAjanvaraus.txtMerkki.Text)
            objCommand4.Parameters.AddWithValue("@Malli", frmAjanvaraus.txtMalli.Text)
            objCommand4.Parameters.AddWithValue("@Tyo", frmAjanvaraus.txtTyö.Text)
            objCommand4.Parameters.AddWithValue("@Yhteenveto", frmAjanvaraus.cboAsentaja.Text & ": " & frmAjanvaraus.txtMerkki.Text & " " & frmAjanvaraus.txtMalli.Text & ", " & frmAjanvaraus.txtRekisteri.Text & ", " & frmAjanvaraus.txtTyö.Text)
            objCommand4.Parameters.AddWithValue("@Aika", frmAjanvaraus.txtRiviAika.Text)
            objCommand4.Parameters.AddWithValue("@Asentaja", frmAjanvaraus.cboAsentaja.Text)
            objCommand4.Parameters.AddWithValue("@AlkuAika", frmAjanvaraus.cboAika.Text)
            objCommand4.Parameters.AddWithValue("@LoppuAika", frmAjanvaraus.cboAikaLoppuu.Text)
            ' The Haku parameters carry the old key values, kept separate from the new values
            ' above so that the two sets can differ.
            objCommand4.Parameters.AddWithValue("@HakuVuosi", strVuosi)
            objCommand4.Parameters.AddWithValue("@HakuViikko", strViikko)
            objCommand4.Parameters.AddWithValue("@HakuViikonpv", strViikonpv)
            objCommand4.Parameters.AddWithValue("@HakuAika", strAika)
            objCommand4.Parameters.AddWithValue("@HakuRekisteritunnus", strRekkari)
            objCommand4.Parameters.AddWithValue("@HakuAsentaja", strAsentaja)
            objCommand4.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_TallennaAjanvaraus")
        Finally
            If objConnection4.State = ConnectionState.Open Then
                objConnection4.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the vehicle stored for invoice strLaskurivi. All existing tblLaskunAutot rows for
    ''' that invoice are deleted, then one row is inserted with strRivi and the vehicle text boxes
    ''' on FrmMDIpää.
    ''' </summary>
    Public Sub LisääLaskunAuto(strLaskurivi As String, strRivi As String)
        Dim objConnection As New SqlConnection
        Try
            Dim strSQL As String = "DELETE FROM tblLaskunAutot WHERE Laskurivi = @Laskurivi"
            objConnection.ConnectionString = Perus.ConnectionStr
            objConnection.Open()

            Dim objCommand As New SqlCommand
            objCommand.CommandTimeout = 600
            objCommand.CommandText = strSQL
            objCommand.Connection = objConnection
            objCommand.Parameters.AddWithValue("@Laskurivi", strLaskurivi)
            ' The delete and insert run as separate statements with no transaction. If the insert
            ' fails, the deleted rows are not restored.
            objCommand.ExecuteNonQuery()

            ' The same command object is reused, so @Laskurivi, already added for the DELETE, is
            ' still in Parameters and feeds the INSERT's LaskuRivi.
            strSQL = "INSERT INTO tblLaskunAutot (LaskuRivi, Rivi, Rekisteritunnus, Merkki, Malli, Vuosimalli, Huom, km) VALUES (@Laskurivi, @Rivi, @Rekisteritunnus, @Merkki, @Malli, @Vuosimalli, @Huom, @km);"
            objCommand.CommandText = strSQL
            ' Only the parameters that the DELETE did not use are added here. Adding @Laskurivi
            ' again would put a duplicate name in the collection.
            objCommand.Parameters.AddWithValue("@Rivi", strRivi)
            objCommand.Parameters.AddWithValue("@Rekisteritunnus", FrmMDIpää.txtRekisteritunnus.Text)
            objCommand.Parameters.AddWithValue("@Merkki", FrmMDIpää.txtMerkki.Text)
            objCommand.Parameters.AddWithValue("@Malli", FrmMDIpää.txtMalli.Text)
            objCommand.Parameters.AddWithValue("@Vuosimalli", FrmMDIpää.txtVuosimalli.Text)
            objCommand.Parameters.AddWithValue("@Huom", FrmMDIpää.txtHuom.Text)
            objCommand.Parameters.AddWithValue("@km", FrmMDIpää.txtKm.Text)
            objCommand.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LisääLaskunAuto")
        Finally
            If objConnection.State = ConnectionState.Open Then
                objConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a new tblAsiakkaat row for the role in Muuttujat.AsiakasLaji and reads back its
    ''' identity. It shows that number in the role's customer-number box, stores it in Asiakas and
    ''' clears the role's Uusi flag.
    ''' </summary>
    Public Sub LisääAsiakas()
        Dim objConnection As New SqlConnection
        Dim objCommand As New SqlCommand
        Dim strSQL As String = ""

        Try
            ' The branches differ only in which FrmMDIpää text boxes feed the parameters. An
            ' unknown role leaves strSQL empty, and execution fails with the error shown.
            Select Case Muuttujat.AsiakasLaji
                Case "Omistaja"
                    ' As in LisääAuto, the SELECT after the INSERT returns the new Rivi through
                    ' @@Identity, so one round trip both inserts and returns the key.
                    strSQL = "INSERT INTO tblAsiakkaat (AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, Puhelin, GSM, Sähköposti, Ytunnus, FinvoiceID, FinvoiceMediator) " &
                        "VALUES (@AsiakkaanNimi, @Laskutusosoite, @Postinumero, @Postitoimipaikka, @Puhelin, @GSM, @Sahkoposti, @Ytunnus, @FinvoiceID, @FinvoiceMediator); SELECT Rivi AS LastID FROM tblAsiakkaat WHERE Rivi = @@Identity;"
                    objCommand.Parameters.AddWithValue("@AsiakkaanNimi", FrmMDIpää.txtAsiakkaanNimi.Text)
                    objCommand.Parameters.AddWithValue("@Laskutusosoite", FrmMDIpää.txtLaskutusosoite.Text)
                    objCommand.Parameters.AddWithValue("@Postinumero", FrmMDIpää.txtPostinumero.Text)
                    objCommand.Parameters.AddWithValue("@Postitoimipaikka", FrmMDIpää.txtPostitoimipaikka.Text)
                    objCommand.Parameters.AddWithValue("@Puhelin", FrmMDIpää.txtPuhelin.Text)
                    objCommand.Parameters.AddWithValue("@GSM", FrmMDIpää.txtGSM.Text)
                    objCommand.Parameters.AddWithValue("@Sahkoposti", FrmMDIpää.txtSähköpostiosoite.Text)
                    objCommand.Parameters.AddWithValue("@Ytunnus", FrmMDIpää.txtYtunnus.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceID", FrmMDIpää.txtFinvoiceID.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceMediator", FrmMDIpää.txtFinvoiceMediator.Text)
                Case "Haltija"
                    strSQL = "INSERT INTO tblAsiakkaat (AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, Puhelin, GSM, Sähköposti, Ytunnus, FinvoiceID, FinvoiceMediator) " &
                        "VALUES (@AsiakkaanNimi, @Laskutusosoite, @Postinumero, @Postitoimipaikka, @Puhelin, @GSM, @Sahkoposti, @Ytunnus, @FinvoiceID, @FinvoiceMediator); SELECT Rivi AS LastID FROM tblAsiakkaat WHERE Rivi = @@Identity;"
                    objCommand.Parameters.AddWithValue("@AsiakkaanNimi", FrmMDIpää.txtHaNimi.Text)
                    objCommand.Parameters.AddWithValue("@Laskutusosoite", FrmMDIpää.txtHaOsoite.Text)
                    objCommand.Parameters.AddWithValue("@Postinumero", FrmMDIpää.txtHaPostinumero.Text)
                    objCommand.Parameters.AddWithValue("@Postitoimipaikka", FrmMDIpää.txtHaPtp.Text)
                    objCommand.Parameters.AddWithValue("@Puhelin", FrmMDIpää.txtHaPuhelin.Text)
                    objCommand.Parameters.AddWithValue("@GSM", FrmMDIpää.txtHaGsm.Text)
                    objCommand.Parameters.AddWithValue("@Sahkoposti", FrmMDIpää.txtHaSähköposti.Text)
                    objCommand.Parameters.AddWithValue("@Ytunnus", FrmMDIpää.txtHaYtunnus.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceID", FrmMDIpää.txtHaFinvoiceID.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceMediator", FrmMDIpää.txtHaFinvoiceMediator.Text)
                Case "Maksaja"
                    strSQL = "INSERT INTO tblAsiakkaat (AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, Puhelin, GSM, Sähköposti, Ytunnus, FinvoiceID, FinvoiceMediator) " &
                        "VALUES (@AsiakkaanNimi, @Laskutusosoite, @Postinumero, @Postitoimipaikka, @Puhelin, @GSM, @Sahkoposti, @Ytunnus, @FinvoiceID, @FinvoiceMediator); SELECT Rivi AS LastID FROM tblAsiakkaat WHERE Rivi = @@Identity;"
                    objCommand.Parameters.AddWithValue("@AsiakkaanNimi", FrmMDIpää.txtMaNimi.Text)
                    objCommand.Parameters.AddWithValue("@Laskutusosoite", FrmMDIpää.txtMaOsoite.Text)
                    objCommand.Parameters.AddWithValue("@Postinumero", FrmMDIpää.txtMaPostinumero.Text)
                    objCommand.Parameters.AddWithValue("@Postitoimipaikka", FrmMDIpää.txtMaPtp.Text)
                    objCommand.Parameters.AddWithValue("@Puhelin", FrmMDIpää.txtMaPuhelin.Text)
                    objCommand.Parameters.AddWithValue("@GSM", FrmMDIpää.txtMaGsm.Text)
                    objCommand.Parameters.AddWithValue("@Sahkoposti", FrmMDIpää.txtMaSähköposti.Text)
                    objCommand.Parameters.AddWithValue("@Ytunnus", FrmMDIpää.txtMaYtunnus.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceID", FrmMDIpää.txtMaFinvoiceID.Text)
                    objCommand.Parameters.AddWithValue("@FinvoiceMediator", FrmMDIpää.txtMaFinvoiceMediator.Text)
            End Select

            objConnection.ConnectionString = Perus.ConnectionStr
            objConnection.Open()
            objCommand.CommandTimeout = 600
            objCommand.CommandText = strSQL
            objCommand.Connection = objConnection

            ' CInt turns a missing result (Nothing) into 0, and 0 would then be shown and stored
            ' as the customer number.
            Dim LastId As Integer = CInt(objCommand.ExecuteScalar)

            ' The role is read again to decide where the new number goes, so it must not change
            ' between the two Select Case blocks. An unmatched role skips all write-backs.
            Select Case Muuttujat.AsiakasLaji
                Case "Omistaja"
                    FrmMDIpää.txtAsiakasnumero.Text = LastId.ToString
                    Asiakas.OmNro = LastId
                    Asiakas.UusiOM = False
                Case "Haltija"
                    FrmMDIpää.txtHaAsiakasnumero.Text = LastId.ToString
                    Asiakas.HaNro = LastId
                    Asiakas.UusiHA = False
                Case "Maksaja"
                    FrmMDIpää.txtMaAsiakasnumero.Text = LastId.ToString
                    Asiakas.MaNro = LastId
                    Asiakas.UusiMA = False
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LisääAsiakas")
        Finally
            If objConnection.State = ConnectionState.Open Then
                objConnection.Close()
            End If
        End Try
    End Sub


End Module
