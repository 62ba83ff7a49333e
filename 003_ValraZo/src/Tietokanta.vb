' Runs parameterised SQL Server lookups and deletes against tblAutot, tblAsiakkaat, tblAjanvaraus,
' tblLaskunAutot and tblPostinumerot, and copies what the lookups find straight into text boxes on
' FrmMDIpää or frmAjanvaraus. Every method opens its own connection from ConnectionStr, runs one
' command with a 600-second timeout, and closes the connection after the Try block whether or not
' an exception was caught. Errors are never rethrown; they surface only as a message box captioned
' with the method name. The vehicle lookups also leave their outcome in shared module state (Rivi,
' Rekisteritunnus, Haettu, Uusi). HaeAsiakas reads the shared AsiakasLaji to choose which customer
' fields to fill and stores OmNro, HaNro or MaNro.
Imports System.Data.SqlClient

Partial Module Tietokanta
    ''' <summary>
    ''' Looks up a vehicle by Rekisteritunnus and fills the main form, but only into boxes that are
    ''' still empty, so values already typed there survive. Returns True when a row exists. If an
    ''' exception occurs before the result is assigned, the function returns its default False.
    ''' </summary>
    Public Function HaeAuto(strRekkari As String) As Boolean
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT * FROM tblAutot WHERE Rekisteritunnus = @Rekisteritunnus"
            ' A Nothing registration is bound as an empty string, so the query still runs instead
            ' of failing on a null parameter value; the other methods follow the same pattern.
            cmd.Parameters.AddWithValue("@Rekisteritunnus", If(strRekkari, ""))
            cmd.Connection = cn
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read()
                    With FrmMDIpää
                        .txtRekisteritunnus.Text = strRekkari
                        ' Rivi is overwritten on every row, while each text box keeps the first
                        ' row's non-empty value. With two matching rows, Rivi therefore comes from
                        ' the second row and Merkki from the first. Convert.ToInt64 throws on a
                        ' NULL Rivi, which lands in the Catch.
                        Rivi = Convert.ToInt64(dr("Rivi"))
                        If .txtMerkki.Text = "" Then .txtMerkki.Text = Convert.ToString(dr("Merkki"))
                        If .txtMalli.Text = "" Then .txtMalli.Text = Convert.ToString(dr("Malli"))
                        If .txtVuosimalli.Text = "" Then .txtVuosimalli.Text = Convert.ToString(dr("Vuosimalli"))
                        If .txtHuom.Text = "" Then .txtHuom.Text = Convert.ToString(dr("Huom"))
                        If .txtKm.Text = "" Then .txtKm.Text = Convert.ToString(dr("km"))
                    End With
                Loop
                ' The found and not-found paths set the same shared flags to opposite states. Rivi
                ' is not reset on the not-found path, so it keeps the value from the previous
                ' lookup.
                Rekisteritunnus = strRekkari
                Haettu = True
                Uusi = False
                HaeAuto = True
            Else
                Rekisteritunnus = strRekkari
                Haettu = False
                Uusi = True
                HaeAuto = False
            End If

            dr.Close()
            cmd.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeAuto")
        End Try

        ' Sits after the Try block so it runs on success and after a caught exception alike;
        ' closing a connection that never opened does nothing.
        cn.Close()
    End Function

    ''' <summary>
    ''' Uses the same query and makes the same shared-state updates as HaeAuto, but touches no form
    ''' controls, so a registration can be checked without changing what is on screen.
    ''' </summary>
    Public Function TarkistaAuto(strRekkari As String) As Boolean
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT * FROM tblAutot WHERE Rekisteritunnus = @Rekisteritunnus"
            cmd.Parameters.AddWithValue("@Rekisteritunnus", If(strRekkari, ""))
            cmd.Connection = cn
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read()
                    Rivi = Convert.ToInt64(dr("Rivi"))
                Loop
                Rekisteritunnus = strRekkari
                Haettu = True
                Uusi = False
                TarkistaAuto = True
            Else
                Rekisteritunnus = strRekkari
                Haettu = False
                Uusi = True
                TarkistaAuto = False
            End If

            dr.Close()
            cmd.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_TarkistaAuto")
        End Try

        cn.Close()
    End Function

    ''' <summary>
    ''' Returns the Rivi of the matching customer as text. If several names match, the last row's
    ''' value wins; "0" means no match, and an empty string means the query failed, so callers can
    ''' tell not-found from error.
    ''' </summary>
    Public Function TarkistaHenkilo(strNimi As String) As String
        Dim cn As New SqlClient.SqlConnection
        Dim strVal As String
        strVal = ""
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT * FROM tblAsiakkaat WHERE AsiakkaanNimi = @AsiakkaanNimi"
            cmd.Parameters.AddWithValue("@AsiakkaanNimi", If(strNimi, ""))
            cmd.Connection = cn
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read()
                    strVal = Convert.ToString(dr("Rivi"))
                Loop
            Else
                strVal = "0"
            End If

            dr.Close()
            cmd.Dispose()

        Catch ex As Exception
            ' Reset here because strVal may already hold a value read before the exception.
            strVal = ""
            MessageBox.Show(ex.Message, "Virhe_TarkistaHenkilo")
        End Try

        cn.Close()
        Return strVal
    End Function

    ''' <summary>
    ''' Fills only the registration, Merkki and Malli boxes of frmAjanvaraus and, unlike HaeAuto,
    ''' leaves the shared vehicle flags untouched.
    ''' </summary>
    Public Function HaeAutoAjanvaraus(strRekkari As String) As Boolean
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT * FROM tblAutot WHERE Rekisteritunnus = @Rekisteritunnus"
            cmd.Parameters.AddWithValue("@Rekisteritunnus", If(strRekkari, ""))
            cmd.Connection = cn
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read()
                    With frmAjanvaraus
                        .txtRekisteri.Text = strRekkari
                        .txtMerkki.Text = Convert.ToString(dr("Merkki"))
                        .txtMalli.Text = Convert.ToString(dr("Malli"))
                    End With
                Loop
                HaeAutoAjanvaraus = True
            Else
                HaeAutoAjanvaraus = False
            End If
            dr.Close()
            cmd.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeAutoAjanvaraus")
        End Try

        cn.Close()
    End Function

    ''' <summary>
    ''' Finds a booking by year, week, weekday, Aika and registration. All keys are sent as strings,
    ''' so SQL Server converts them to the column types, and a value that cannot convert raises an
    ''' error handled by the Catch.
    ''' </summary>
    Public Function HaeAjanvaraus(strVuosi As String, strViikko As String, strViikonpv As String, strAika As String, strRekkari As String, strAsentaja As String) As Boolean
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            ' An empty or Nothing strAsentaja (VB string equality treats Nothing as empty) selects
            ' rows with no Asentaja, whether stored as '' or NULL. Otherwise the given Asentaja
            ' must match. @Asentaja is added only in the second branch because only that text
            ' references it.
            If strAsentaja = "" Then
                cmd.CommandText = "SELECT * FROM tblAjanvaraus WHERE Vuosi = @Vuosi AND Viikko = @Viikko AND Viikonpv = @Viikonpv AND Aika = @Aika AND Rekisteritunnus = @Rekisteritunnus and (Asentaja = '' or Asentaja is null)"
            Else
                cmd.CommandText = "SELECT * FROM tblAjanvaraus WHERE Vuosi = @Vuosi AND Viikko = @Viikko AND Viikonpv = @Viikonpv AND Aika = @Aika AND Rekisteritunnus = @Rekisteritunnus and Asentaja = @Asentaja"
                cmd.Parameters.AddWithValue("@Asentaja", strAsentaja)
            End If
            ' Parameters bind by name, so adding them after the branch does not disturb the
            ' @Asentaja added inside it.
            cmd.Parameters.AddWithValue("@Vuosi", If(strVuosi, ""))
            cmd.Parameters.AddWithValue("@Viikko", If(strViikko, ""))
            cmd.Parameters.AddWithValue("@Viikonpv", If(strViikonpv, ""))
            cmd.Parameters.AddWithValue("@Aika", If(strAika, ""))
            cmd.Parameters.AddWithValue("@Rekisteritunnus", If(strRekkari, ""))
            cmd.Connection = cn
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read()
                    With frmAjanvaraus
                        .txtRekisteri.Text = Convert.ToString(dr("Rekisteritunnus"))
                        .txtMerkki.Text = Convert.ToString(dr("Merkki"))
                        .txtMalli.Text = Convert.ToString(dr("Malli"))
                        .txtTyö.Text = Convert.ToString(dr("Työ"))
                        ' Convert.ToDateTime throws on a NULL Pvm, which stops filling partway
                        ' through the row and reports through the Catch. The other columns use
                        ' Convert.ToString, which turns NULL into an empty string.
                        .txtPvm.Text = Convert.ToDateTime(dr("Pvm")).ToShortDateString
                        .cboAika.Text = Convert.ToString(dr("AlkuAika"))
                        .cboAikaLoppuu.Text = Convert.ToString(dr("LoppuAika"))
                    End With
                Loop
                ' With several matching rows, the form ends up showing the last one.
                HaeAjanvaraus = True
            Else
                HaeAjanvaraus = False
            End If
            dr.Close()
            cmd.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeAjanvaraus")
        End Try

        cn.Close()
    End Function

    ''' <summary>
    ''' Deletes every booking with the same key shape as HaeAjanvaraus, except that strAika is
    ''' compared with the AlkuAika column here rather than Aika.
    ''' </summary>
    Public Function PoistaAjanvaraus(strVuosi As String, strViikko As String, strViikonpv As String, strAika As String, strRekkari As String, strAsentaja As String) As Boolean
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            If strAsentaja = "" Then
                cmd.CommandText = "DELETE FROM tblAjanvaraus WHERE Vuosi = @Vuosi AND Viikko = @Viikko AND Viikonpv = @Viikonpv AND AlkuAika = @AlkuAika AND Rekisteritunnus = @Rekisteritunnus And (Asentaja = '' OR Asentaja is null)"
            Else
                cmd.CommandText = "DELETE FROM tblAjanvaraus WHERE Vuosi = @Vuosi AND Viikko = @Viikko AND Viikonpv = @Viikonpv AND AlkuAika = @AlkuAika AND Rekisteritunnus = @Rekisteritunnus And Asentaja = @Asentaja"
                cmd.Parameters.AddWithValue("@Asentaja", strAsentaja)
            End If
            cmd.Parameters.AddWithValue("@Vuosi", If(strVuosi, ""))
            cmd.Parameters.AddWithValue("@Viikko", If(strViikko, ""))
            cmd.Parameters.AddWithValue("@Viikonpv", If(strViikonpv, ""))
            cmd.Parameters.AddWithValue("@AlkuAika", If(strAika, ""))
            cmd.Parameters.AddWithValue("@Rekisteritunnus", If(strRekkari, ""))
            cmd.Connection = cn
            cmd.ExecuteNonQuery()
            ' True means the statement executed, not that a row was removed: zero affected rows
            ' still returns True.
            PoistaAjanvaraus = True

            cmd.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_PoistaAjanvaraus")
            PoistaAjanvaraus = False
        End Try

        cn.Close()
    End Function

    ''' <summary>
    ''' Deletes the customer whose Rivi equals strNro. As in PoistaAjanvaraus, True reports only
    ''' that the statement ran, and any exception, including a conversion error raised by SQL
    ''' Server, yields False.
    ''' </summary>
    Public Function PoistaAsiakas(strNro As String) As Boolean
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand

            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "DELETE FROM tblAsiakkaat WHERE Rivi = @Rivi"
            cmd.Parameters.AddWithValue("@Rivi", If(strNro, ""))
            cmd.Connection = cn
            cmd.ExecuteNonQuery()
            PoistaAsiakas = True

            cmd.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_PoistaAsiakas")
            PoistaAsiakas = False
        End Try

        cn.Close()
    End Function

    ''' <summary>
    ''' Looks up a vehicle in tblLaskunAutot by registration and LaskuRivi and, unlike HaeAuto,
    ''' overwrites every vehicle box unconditionally.
    ''' </summary>
    Public Function HaeLaskunAuto(strLaskurivi As String, strRekkari As String) As Boolean
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT * FROM tblLaskunAutot WHERE Rekisteritunnus = @Rekisteritunnus AND LaskuRivi = @LaskuRivi"
            cmd.Parameters.AddWithValue("@Rekisteritunnus", If(strRekkari, ""))
            cmd.Parameters.AddWithValue("@LaskuRivi", If(strLaskurivi, ""))
            cmd.Connection = cn
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read()
                    With FrmMDIpää
                        .txtRekisteritunnus.Text = strRekkari
                        Rivi = Convert.ToInt64(dr("Rivi"))
                        .txtMerkki.Text = Convert.ToString(dr("Merkki"))
                        .txtMalli.Text = Convert.ToString(dr("Malli"))
                        .txtVuosimalli.Text = Convert.ToString(dr("Vuosimalli"))
                        .txtHuom.Text = Convert.ToString(dr("Huom"))
                        .txtKm.Text = Convert.ToString(dr("km"))
                    End With
                Loop
                Rekisteritunnus = strRekkari
                Haettu = True
                Uusi = False
                HaeLaskunAuto = True
            Else
                ' When nothing matches, the boxes are cleared so that data left from an earlier
                ' vehicle is not shown under the new registration.
                With FrmMDIpää
                    .txtRekisteritunnus.Text = strRekkari
                    .txtMerkki.Text = ""
                    .txtMalli.Text = ""
                    .txtVuosimalli.Text = ""
                    .txtHuom.Text = ""
                    .txtKm.Text = ""
                End With
                Rekisteritunnus = strRekkari
                Haettu = False
                Uusi = True
                HaeLaskunAuto = False
            End If

            dr.Close()
            cmd.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeLaskunAuto")
        End Try

        cn.Close()
    End Function

    ''' <summary>
    ''' strRooli picks the target box: "OM" writes txtPostitoimipaikka, "HA" writes txtHaPtp and
    ''' "MA" writes txtMaPtp. Any other value writes nothing, yet the function still returns True
    ''' when the postal code exists.
    ''' </summary>
    Public Function HaePtp(strPostinro As String, strRooli As String) As Boolean
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT Postitoimipaikka FROM tblPostinumerot WHERE Postinumero = @Postinumero"
            cmd.Parameters.AddWithValue("@Postinumero", If(strPostinro, ""))
            cmd.Connection = cn
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read()
                    With FrmMDIpää
                        Select Case strRooli
                            Case "OM"
                                .txtPostitoimipaikka.Text = Convert.ToString(dr("Postitoimipaikka"))
                            Case "HA"
                                .txtHaPtp.Text = Convert.ToString(dr("Postitoimipaikka"))
                            Case "MA"
                                .txtMaPtp.Text = Convert.ToString(dr("Postitoimipaikka"))
                        End Select
                    End With
                Loop
                HaePtp = True
            Else

                HaePtp = False
            End If

            dr.Close()
            cmd.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaePtp")
        End Try
        cn.Close()

    End Function

    ''' <summary>
    ''' Loads customer strAsiakasNro into one of three field groups on FrmMDIpää, chosen by the
    ''' shared AsiakasLaji ("Omistaja", "Haltija" or "Maksaja"), and records the number in OmNro,
    ''' HaNro or MaNro. No matching row, or any other AsiakasLaji value, leaves the form unchanged.
    ''' </summary>
    Public Sub HaeAsiakas(strAsiakasNro As String)
        Dim cn As New SqlClient.SqlConnection
        Try
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT * FROM tblAsiakkaat WHERE Rivi = @Rivi"
            cmd.Parameters.AddWithValue("@Rivi", If(strAsiakasNro, ""))
            cmd.Connection = cn
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read()
                    Select Case AsiakasLaji
                        Case "Omistaja"
                            With FrmMDIpää
                                .txtAsiakasnumero.Text = strAsiakasNro
                                ' CInt throws on a non-numeric strAsiakasNro after the number box
                                ' has already been set, so the form can end up partly filled; the
                                ' Catch shows the message. The Haltija and Maksaja branches behave
                                ' the same way.
                                OmNro = CInt(strAsiakasNro)
                                .txtAsiakkaanNimi.Text = Convert.ToString(dr("AsiakkaanNimi"))
                                .txtLaskutusosoite.Text = Convert.ToString(dr("Laskutusosoite"))
                                .txtPostinumero.Text = Convert.ToString(dr("Postinumero"))
                                .txtPostitoimipaikka.Text = Convert.ToString(dr("Postitoimipaikka"))
                                .txtPuhelin.Text = Convert.ToString(dr("Puhelin"))
                                .txtGSM.Text = Convert.ToString(dr("GSM"))
                                .txtSähköpostiosoite.Text = Convert.ToString(dr("Sähköposti"))
                                .txtYtunnus.Text = Convert.ToString(dr("Ytunnus"))
                                .txtFinvoiceID.Text = Convert.ToString(dr("FinvoiceID"))
                                .txtFinvoiceMediator.Text = Convert.ToString(dr("FinvoiceMediator"))
                            End With
                        Case "Haltija"
                            With FrmMDIpää
                                .txtHaAsiakasnumero.Text = strAsiakasNro
                                HaNro = CInt(strAsiakasNro)
                                .txtHaNimi.Text = Convert.ToString(dr("AsiakkaanNimi"))
                                .txtHaOsoite.Text = Convert.ToString(dr("Laskutusosoite"))
                                .txtHaPostinumero.Text = Convert.ToString(dr("Postinumero"))
                                .txtHaPtp.Text = Convert.ToString(dr("Postitoimipaikka"))
                                .txtHaPuhelin.Text = Convert.ToString(dr("Puhelin"))
                                .txtHaGsm.Text = Convert.ToString(dr("GSM"))
                                .txtHaSähköposti.Text = Convert.ToString(dr("Sähköposti"))
                                .txtHaYtunnus.Text = Convert.ToString(dr("Ytunnus"))
                                .txtHaFinvoiceID.Text = Convert.ToString(dr("FinvoiceID"))
                                .txtHaFinvoiceMediator.Text = Convert.ToString(dr("FinvoiceMediator"))
                            End With
                        Case "Maksaja"
                            With FrmMDIpää
                                .txtMaAsiakasnumero.Text = strAsiakasNro
                                MaNro = CInt(strAsiakasNro)
                                .txtMaNimi.Text = Convert.ToString(dr("AsiakkaanNimi"))
                                .txtMaOsoite.Text = Convert.ToString(dr("Laskutusosoite"))
                                .txtMaPostinumero.Text = Convert.ToString(dr("Postinumero"))
                                .txtMaPtp.Text = Convert.ToString(dr("Postitoimipaikka"))
                                .txtMaPuhelin.Text = Convert.ToString(dr("Puhelin"))
                                .txtMaGsm.Text = Convert.ToString(dr("GSM"))
                                .txtMaSähköposti.Text = Convert.ToString(dr("Sähköposti"))
                                .txtMaYtunnus.Text = Convert.ToString(dr("Ytunnus"))
                                .txtMaFinvoiceID.Text = Convert.ToString(dr("FinvoiceID"))
                                .txtMaFinvoiceMediator.Text = Convert.ToString(dr("FinvoiceMediator"))
                            End With
                    End Select
                Loop
            End If
            dr.Close()
            cmd.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeAsiakas")
        End Try
        cn.Close()
    End Sub

End Module
