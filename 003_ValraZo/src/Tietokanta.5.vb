' Stores invoice data in SQL Server: it recalculates VAT on work rows, deletes rows from detail
' and lookup tables, empties the price list, and inserts or updates an invoice from the fields of
' the main form FrmMDIpää. Each routine opens its own SqlConnection from ConnectionStr and runs
' its command with a 600-second timeout. Any exception is shown in a MessageBox titled after the
' routine and is not rethrown, so callers get no signal of failure. The connection is closed in
' Finally. State is shared through the Lasku, Asiakas and Auto objects and the Seuraavanro
' counter; LisääLasku sets Lasku.LaskuRivi, which the row deletions later filter on.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.Windows.Forms
Partial Module Tietokanta
    ''' <summary>
    ''' Rewrites every tblTyöerittely row of invoice strRivi so that its VAT share follows Nolla.
    ''' The rate comes from Lasku.AlvPro and is written into the SQL as a literal; only the invoice
    ''' key is sent as a parameter.
    ''' </summary>
    Sub MuutaTyöALV(strRivi As String, Nolla As Boolean)
        Dim SQLconnection As New SqlConnection()
        Try
            Dim strSQL As String = ""
            ' With Nolla the stored Yhteensä is treated as gross, and the net amount goes to
            ' YhteensäALV with ALV set to 0. Example: AlvPro 24 and Yhteensä 124 give YhteensäALV
            ' 124/1.24 = 100 and ALV 0. Replace turns a comma decimal such as 0,24 into 0.24 so
            ' the SQL literal parses.
            If Nolla = True Then
                strSQL = "UPDATE tblTyöerittely SET YhteensäALV = Yhteensä/(1+" &
                    Replace((Lasku.AlvPro / 100).ToString, ",", ".") &
                    "), ALV = 0 WHERE        (LaskuRivi = @LaskuRivi)"
            Else
                ' Without Nolla, YhteensäALV keeps the full Yhteensä and ALV gets the VAT
                ' contained in it. With the same numbers, YhteensäALV is 124 and ALV is 124 -
                ' 124/1.24 = 24.
                strSQL = "UPDATE tblTyöerittely SET YhteensäALV = Yhteensä , ALV = Yhteensä - Yhteensä/(1+" &
                    Replace((Lasku.AlvPro / 100).ToString, ",", ".") &
                    ") WHERE        (LaskuRivi = @LaskuRivi)"
            End If
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.Parameters.AddWithValue("@LaskuRivi", strRivi)
            sqlComm.ExecuteNonQuery()
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_MuutaTyöALV")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub

    '***********************POISTO FUNKTIOT*****************************

    'Poistaa rivin työer
    Sub PoistaTyörivi(strRivi As String)
        Dim SQLconnection As New SqlConnection()
        Try
            ' Only the row whose Rivi matches and that belongs to the invoice in Lasku.LaskuRivi
            ' is deleted. Lasku.LaskuRivi must therefore point at the open invoice; otherwise
            ' nothing is removed.
            Dim strSQL As String = "DELETE FROM tblTyöerittely WHERE        (Rivi = @Rivi) and LaskuRivi = " & Lasku.LaskuRivi
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.Parameters.AddWithValue("@Rivi", strRivi)
            sqlComm.ExecuteNonQuery()
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_PoistaTyörivi")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub


    'Poistaa rivin osaer
    Sub PoistaOsarivi(strRivi As String)
        Dim SQLconnection As New SqlConnection()
        Try
            ' Same rule as PoistaTyörivi, applied to part rows: the Rivi must also belong to the
            ' invoice currently held in Lasku.LaskuRivi.
            Dim strSQL As String = "DELETE FROM tblOsaerittely WHERE        (Rivi = @Rivi) and Laskurivi = " & Lasku.LaskuRivi
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.Parameters.AddWithValue("@Rivi", strRivi)
            sqlComm.ExecuteNonQuery()
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_PoistaOsarivi")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub
    'Poistaa osan työn työstä
    Sub PoistaOsanTyö(strOsaRivi As String, strTyöRivi As String)
        Dim SQLconnection As New SqlConnection()
        Try
            ' Removes the link between one part and one work item. Both keys must match, so other
            ' links of either row remain.
            Dim strSQL As String = "DELETE FROM tblOsienTyöt WHERE        OsaRivi = @OsaRivi and Työrivi = @TyoRivi"
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.Parameters.AddWithValue("@OsaRivi", strOsaRivi)
            sqlComm.Parameters.AddWithValue("@TyoRivi", strTyöRivi)
            sqlComm.ExecuteNonQuery()
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_PoistaOsanTyö")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub
    'Poistaa yleisen työn
    Sub PoistaOmaTyö(strTyöRivi As String)
        Dim SQLconnection As New SqlConnection()
        Try

            ' Deletes the work item by its Rivi key alone, with no invoice filter.
            Dim strSQL As String = "DELETE FROM tblOmatTyöt WHERE        Rivi = @Rivi"
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.Parameters.AddWithValue("@Rivi", strTyöRivi)
            sqlComm.ExecuteNonQuery()
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_PoistaOmaTyö")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub
    'Poistaa maksutavan
    Sub PoistaMaksutapa(strTyöRivi As String)
        Dim SQLconnection As New SqlConnection()
        Try

            ' The argument is matched against the Tapa column, so the caller passes the payment
            ' method's own value rather than a row number.
            Dim strSQL As String = "DELETE FROM tblMaksutavat WHERE        Tapa = @Tapa"
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.Parameters.AddWithValue("@Tapa", strTyöRivi)
            sqlComm.ExecuteNonQuery()
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_PoistaMaksutapa")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub
    'Poistaa asentajan
    Sub PoistaAsentaja(strTyöRivi As String)
        Dim SQLconnection As New SqlConnection()
        Try

            ' Deletes the record whose Tunnus equals the argument.
            Dim strSQL As String = "DELETE FROM tblAsentajat WHERE        Tunnus = @Tunnus"
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.Parameters.AddWithValue("@Tunnus", strTyöRivi)
            sqlComm.ExecuteNonQuery()
        Catch excError As Exception
            ' When Err.Number is 5, the user gets a fixed message saying the record can't be
            ' removed until its invoices are deleted. Any other error shows the raw exception
            ' text.
            If Err.Number = 5 Then
                MessageBox.Show("Asentajaa ei voi poistaa ennen kuin laskut on poistettu.", "Virhe_PoistaAsentaja")
            Else
                MessageBox.Show(excError.Message, "Virhe_PoistaAsentaja")
            End If
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub
    'Poistaa työn osan
    Sub PoistaTyönOsa(strTyöRivi As String, strOsaRivi As String)
        Dim SQLconnection As New SqlConnection()
        Try

            ' Removes one part from a work item; both OsaRivi and Työrivi must match.
            Dim strSQL As String = "DELETE FROM tblOmienTöidenOsat WHERE        OsaRivi = @OsaRivi and Työrivi = @TyoRivi"
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.Parameters.AddWithValue("@OsaRivi", strOsaRivi)
            sqlComm.Parameters.AddWithValue("@TyoRivi", strTyöRivi)
            sqlComm.ExecuteNonQuery()
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_PoistaTyönOsa")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub

    Sub TyhjennäHinnasto()
        Dim SQLconnection As New SqlConnection()
        Try
            ' Removes every row of tblHinnastot; there is no WHERE clause.
            Dim strSQL As String = "DELETE FROM tblHinnastot "
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()
            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.ExecuteNonQuery()

            'Nollataan identity kenttä
            strSQL = "DBCC CHECKIDENT ('[tblHinnastot]', RESEED, 0)"
            sqlComm.CommandText = strSQL
            sqlComm.ExecuteNonQuery()
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_TyhjennäHinnasto")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Creates a new invoice row from the form and takes the next invoice number from Seuraavanro.
    ''' It then advances that counter in memory and in tblYritys and passes the new key to
    ''' KorjaaTyöRivit and KorjaaOsaRivit.
    ''' </summary>
    Sub LisääLasku()
        Dim LaskuRivi As Integer
        Dim Lne As Long
        Dim SQLconnection As New SqlConnection()
        Try
            Dim strMaksaja As String
            ' The payer code is OM or HA according to the checked option button, and MUU when
            ' neither is checked.
            If FrmMDIpää.optOm.Checked = True Then
                strMaksaja = "OM"
            Else
                If FrmMDIpää.optHa.Checked = True Then
                    strMaksaja = "HA"
                Else
                    strMaksaja = "MUU"
                End If
            End If

            ' Asiakas.Maksaja is set before the insert runs, so it keeps the new value even if the
            ' insert fails.
            Asiakas.Maksaja = strMaksaja

            ' The number is captured once so that the Laskunumero literal, the stored
            ' Lasku.Laskunro and the counter update all derive from the same value.
            Lne = Seuraavanro
            ' An empty invoice date defaults to today. An empty due date defaults to today plus
            ' Maksuehto days, written as dd.MM.yyyy.
            If FrmMDIpää.txtLaskunPäivä.Text = "" Then FrmMDIpää.txtLaskunPäivä.Text = Date.Today.ToShortDateString
            If FrmMDIpää.txtEräpäivä.Text = "" Then FrmMDIpää.txtEräpäivä.Text = DateAdd(DateInterval.Day, Maksuehto, Date.Today).ToString("dd.MM.yyyy")
            Dim strPvm As String
            Dim strEräpvm As String
            ' Both dates are first parsed with the current culture. If that throws, dots are
            ' replaced by slashes and a trailing " 0.00.00" time is stripped from the due date
            ' before parsing again. Either way the result is a yyyy-MM-dd string. If the second
            ' parse also fails, the outer Catch shows the error and nothing is inserted.
            Try
                'Muokataan treipit kuntoon
                strPvm = Format(CDate(FrmMDIpää.txtLaskunPäivä.Text), "yyyy-MM-dd")
                strEräpvm = Format(CDate(FrmMDIpää.txtEräpäivä.Text), "yyyy-MM-dd")
            Catch ex As Exception
                strPvm = Replace(FrmMDIpää.txtLaskunPäivä.Text, ".", "/")
                strPvm = Format(CDate(strPvm), "yyyy-MM-dd")
                strEräpvm = Replace(FrmMDIpää.txtEräpäivä.Text, " 0.00.00", "")
                strEräpvm = Replace(strEräpvm, ".", "/")
                strEräpvm = Format(CDate(strEräpvm), "yyyy-MM-dd")
            End Try
            ' Checkbox values become 1 or 0 because CInt(True) is -1 in VB and is then multiplied
            ' by -1. Maksettu is always inserted as 0. The batch ends with a SELECT of the new
            ' row's Rivi via @@Identity, which is what ExecuteScalar returns.
            Dim strSQL As String = "INSERT INTO tblLaskut (Valmis, Laskunpvm, Viitenumero, Eräpvm, Yhteensä_eur," &
                " TyötYhteensä_eur, OsatYhteensä_eur, ALV_eur, Asiakasviite, Laskutuslisä, ALV_nolla, Maksettu, Laskunumero," &
                " Autorivi, Maksutapa, km, Lisätiedot, AsentajaTunnus, OmRivi, HaRivi, MaRivi, Pientarvike," &
                " Maksaja, VerotonMyynti, AlvPro, VirtuaaliViivakoodi)" &
                " VALUES (" &
                (CInt(FrmMDIpää.cheValmisLaskutettavaksi.Checked) * -1) & ", " &
                "@Laskunpvm, " &
                 "@Viitenumero, " &
                 "@Erapvm, " &
                 "@Yhteensa_eur, " &
                 "@TyotYhteensa_eur, " &
                 "@OsatYhteensa_eur, " &
                 "@ALV_eur, " &
                 "@Asiakasviite, " &
                 "@Laskutuslisa, " &
                 (CInt(FrmMDIpää.cheALV0.Checked) * -1) & ", " &
                 CInt(0) & ", " &
                 Seuraavanro & ", " &
                 Auto.Rivi & ", " &
                 "@Maksutapa, " &
                 "@km, " &
                 "@Lisatiedot, " &
                 "@AsentajaTunnus, " &
                 "@OmRivi, " &
                 "@HaRivi, " &
                 "@MaRivi, " &
                 "@Pientarvike, " &
                 "@Maksaja, " &
                 "@VerotonMyynti, " &
                 Replace(Lasku.AlvPro.ToString, ",", ".") & ", " &
                 "@VirtuaaliViivakoodi ); " &
                 "SELECT Rivi AS LastID FROM tblLaskut WHERE Rivi = @@Identity;"
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()

            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            sqlComm.Parameters.AddWithValue("@Laskunpvm", strPvm)
            sqlComm.Parameters.AddWithValue("@Viitenumero", FrmMDIpää.txtViitenro.Text)
            sqlComm.Parameters.AddWithValue("@Erapvm", strEräpvm)
            sqlComm.Parameters.AddWithValue("@Yhteensa_eur", Replace(FrmMDIpää.txtLaskuYhteensä.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@TyotYhteensa_eur", Replace(FrmMDIpää.txtTyötYhteensä_eur.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@OsatYhteensa_eur", Replace(FrmMDIpää.txtOsatYhteensä_eur.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@ALV_eur", Replace(FrmMDIpää.txtALV.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@Asiakasviite", FrmMDIpää.txtAsiakasviite.Text)
            sqlComm.Parameters.AddWithValue("@Laskutuslisa", Replace(FrmMDIpää.txtLaskutuslisä.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@Maksutapa", FrmMDIpää.cboMaksutapa.Text)
            sqlComm.Parameters.AddWithValue("@km", FrmMDIpää.txtKm.Text)
            sqlComm.Parameters.AddWithValue("@Lisatiedot", FrmMDIpää.txtLisätiedot.Text)
            sqlComm.Parameters.AddWithValue("@AsentajaTunnus", FrmMDIpää.cboAsentaja.Text)
            sqlComm.Parameters.AddWithValue("@OmRivi", FrmMDIpää.txtAsiakasnumero.Text)
            sqlComm.Parameters.AddWithValue("@HaRivi", FrmMDIpää.txtHaAsiakasnumero.Text)
            sqlComm.Parameters.AddWithValue("@MaRivi", FrmMDIpää.txtMaAsiakasnumero.Text)
            sqlComm.Parameters.AddWithValue("@Pientarvike", FrmMDIpää.txtPientarvike.Text)
            sqlComm.Parameters.AddWithValue("@Maksaja", strMaksaja)
            sqlComm.Parameters.AddWithValue("@VerotonMyynti", Replace(FrmMDIpää.txtVerotonMyynti.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@VirtuaaliViivakoodi", FrmMDIpää.txtViivakoodi.Text)
            ' The scalar result is the identity of the inserted tblLaskut row and becomes the
            ' invoice key used by the later routines.
            LaskuRivi = sqlComm.ExecuteScalar()

            Lasku.LaskuRivi = LaskuRivi
            ' The in-memory counter is advanced before the database counter. When Lne is 0 it
            ' still becomes 1 here even though tblYritys is not updated.
            Seuraavanro = Lne + 1
            'Esitäytetään laskun tiedot kun uusi lasku luodaan.
            Lasku.Laskunro = Lne
            FrmMDIpää.txtLaskunumero.Text = Lne.ToString
            FrmMDIpää.Text = "Lastu - Laskunumero " & Lne.ToString & " - " & Auto.Rekisteritunnus
            ' The same command object is reused. Its leftover parameters are not referenced by
            ' this UPDATE. A zero number is treated as a sign that the company's next-number
            ' setting is wrong, and the user is told to check it.
            If Lne <> 0 Then
                strSQL = "UPDATE tblYritys SET Seuraavanro = " & Lne + 1
                sqlComm.CommandText = strSQL
                sqlComm.ExecuteNonQuery()
            Else
                MessageBox.Show("Virhe laskun tallennuksessa. Sulje ohjelma ja tarkista Yrityksen tiedoista että Seuraava laskun numero on oikein!",
                                "Virhe_LisääLasku")
            End If
            ' These run only when the insert succeeded, because they sit inside the Try and
            ' receive the new key as text.
            KorjaaTyöRivit(LaskuRivi.ToString)
            KorjaaOsaRivit(LaskuRivi.ToString)
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_LisääLasku")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the tblLaskut row whose Rivi is strLaskurivi with the current form values. It
    ''' then refreshes Lasku.Laskunro and the window title and runs the same row corrections as
    ''' LisääLasku.
    ''' </summary>
    Sub TallennaLasku(strLaskurivi As String)
        'PÄIVITETÄÄN LASKUN TIEDOT
        Dim SQLconnection As New SqlConnection()
        Try
            Dim strMaksaja As String
            If FrmMDIpää.optOm.Checked = True Then
                strMaksaja = "OM"
            Else
                If FrmMDIpää.optHa.Checked = True Then
                    strMaksaja = "HA"
                Else
                    strMaksaja = "MUU"
                End If
            End If
            'Päivitetään laskun tietueet
            Dim strAsentaja As String

            ' An empty installer box is stored as Ei rather than as an empty string.
            If FrmMDIpää.cboAsentaja.Text = "" Then
                strAsentaja = "Ei"
            Else
                strAsentaja = FrmMDIpää.cboAsentaja.Text
            End If

            Dim strPvm As String
            Dim strEräpvm As String
            ' Same two-stage date parsing as in LisääLasku, producing yyyy-MM-dd strings.
            Try
                'Muokataan treipit kuntoon
                strPvm = Format(CDate(FrmMDIpää.txtLaskunPäivä.Text), "yyyy-MM-dd")
                strEräpvm = Format(CDate(FrmMDIpää.txtEräpäivä.Text), "yyyy-MM-dd")
            Catch ex As Exception
                strPvm = Replace(FrmMDIpää.txtLaskunPäivä.Text, ".", "/")
                strPvm = Format(CDate(strPvm), "yyyy-MM-dd")
                strEräpvm = Replace(FrmMDIpää.txtEräpäivä.Text, " 0.00.00", "")
                strEräpvm = Replace(strEräpvm, ".", "/")
                strEräpvm = Format(CDate(strEräpvm), "yyyy-MM-dd")
            End Try

            ' OmRivi comes from Asiakas.OmNro and Autorivi from Auto.Rivi, both concatenated into
            ' the text. The other fields are parameters. The total is read from txtYhteensä_eur,
            ' and the VAT rate from txtLaskunAlvPro rather than from Lasku.AlvPro as in
            ' LisääLasku.
            Dim strSQL As String = "UPDATE tblLaskut SET " &
                "OmRivi = " & Asiakas.OmNro & "," &
                "HaRivi = @HaRivi," &
                "MaRivi = @MaRivi, " &
                "Valmis = " & CInt(FrmMDIpää.cheValmisLaskutettavaksi.Checked) * -1 & ", " &
                "Laskunpvm = @Laskunpvm," &
                "Viitenumero = @Viitenumero, " &
                "Eräpvm = @Erapvm," &
                "Yhteensä_eur = @Yhteensa_eur, " &
                "TyötYhteensä_eur = @TyotYhteensa_eur, " &
                "OsatYhteensä_eur = @OsatYhteensa_eur, " &
                "ALV_eur = @ALV_eur, " &
                "Asiakasviite = @Asiakasviite, " &
                "Laskutuslisä = @Laskutuslisa, " &
                "ALV_nolla = " & (CInt(FrmMDIpää.cheALV0.Checked) * -1) & ", " &
                "Laskunumero = @Laskunumero, " &
                "Autorivi = '" & Auto.Rivi & "', Maksutapa = @Maksutapa, " &
                "km = @km, " &
                "Lisätiedot = @Lisatiedot, " &
                "AsentajaTunnus = @AsentajaTunnus, " &
                "Pientarvike = @Pientarvike, " &
                "Maksaja = @Maksaja, " &
                "VerotonMyynti = @VerotonMyynti, " &
                "AlvPro = @AlvPro, " &
                "VirtuaaliViivakoodi = @VirtuaaliViivakoodi " &
                "WHERE        (Rivi = @Rivi)"
            SQLconnection.ConnectionString = ConnectionStr
            SQLconnection.Open()

            Dim sqlComm As New SqlCommand
            sqlComm.CommandTimeout = 600
            sqlComm.CommandText = strSQL
            sqlComm.Connection = SQLconnection
            ' Numeric text boxes have commas replaced by dots before being sent, so a comma
            ' decimal such as 12,50 arrives as 12.50.
            sqlComm.Parameters.AddWithValue("@HaRivi", Replace(FrmMDIpää.txtHaAsiakasnumero.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@MaRivi", Replace(FrmMDIpää.txtMaAsiakasnumero.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@Laskunpvm", strPvm)
            sqlComm.Parameters.AddWithValue("@Viitenumero", FrmMDIpää.txtViitenro.Text)
            sqlComm.Parameters.AddWithValue("@Erapvm", strEräpvm)
            sqlComm.Parameters.AddWithValue("@Yhteensa_eur", Replace(FrmMDIpää.txtYhteensä_eur.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@TyotYhteensa_eur", Replace(FrmMDIpää.txtTyötYhteensä_eur.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@OsatYhteensa_eur", Replace(FrmMDIpää.txtOsatYhteensä_eur.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@ALV_eur", Replace(FrmMDIpää.txtALV.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@Asiakasviite", FrmMDIpää.txtAsiakasviite.Text)
            sqlComm.Parameters.AddWithValue("@Laskutuslisa", Replace(FrmMDIpää.txtLaskutuslisä.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@Laskunumero", FrmMDIpää.txtLaskunumero.Text)
            sqlComm.Parameters.AddWithValue("@Maksutapa", FrmMDIpää.cboMaksutapa.Text)
            sqlComm.Parameters.AddWithValue("@km", FrmMDIpää.txtKm.Text)
            sqlComm.Parameters.AddWithValue("@Lisatiedot", FrmMDIpää.txtLisätiedot.Text)
            sqlComm.Parameters.AddWithValue("@AsentajaTunnus", strAsentaja)
            sqlComm.Parameters.AddWithValue("@Pientarvike", Replace(FrmMDIpää.txtPientarvike.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@Maksaja", strMaksaja)
            sqlComm.Parameters.AddWithValue("@VerotonMyynti", Replace(FrmMDIpää.txtVerotonMyynti.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@AlvPro", Replace(FrmMDIpää.txtLaskunAlvPro.Text, ",", "."))
            sqlComm.Parameters.AddWithValue("@VirtuaaliViivakoodi", FrmMDIpää.txtViivakoodi.Text)
            sqlComm.Parameters.AddWithValue("@Rivi", strLaskurivi)
            sqlComm.ExecuteNonQuery()
            'Kun laskun tiedot päivitetään haetaan laskunro ja päivitetään otsake.
            Lasku.Laskunro = CInt(FrmMDIpää.txtLaskunumero.Text)
            FrmMDIpää.Text = "Lastu - Laskunumero " & Lasku.Laskunro.ToString & " - " & Auto.Rekisteritunnus
        Catch excError As Exception
            MessageBox.Show(excError.Message, "Virhe_TallennaLasku")
        Finally
            If SQLconnection.State = ConnectionState.Open Then SQLconnection.Close()
        End Try
        ' These are outside the Try, so they run even when the update failed and its error was
        ' only shown in a message box.
        KorjaaTyöRivit(strLaskurivi)
        KorjaaOsaRivit(strLaskurivi)
    End Sub


End Module
