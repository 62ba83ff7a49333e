' Loads one invoice and its related rows from SQL Server into the main form FrmMDIpää: the invoice
' header, the customer for each role, and the work and parts itemisations. Each method opens its
' own SqlConnection from ConnectionStr and runs one parameterised query. It writes the results
' straight into the form's controls and into the shared Lasku, Asiakas and Auto objects. The
' itemisation loaders call the matching sum function, which opens a second connection. They then
' recompute the invoice grand total from a text box that the other loader fills, so both totals
' are consistent only after HaeErittely and HaeOsaErittely have both run. Errors are shown in a
' MessageBox titled with the method name and are not rethrown.
Imports System.Data.SqlClient

Partial Module Tietokanta

    ''' <summary>
    ''' Fills one customer block of the form for the given invoice row and role. The role decides
    ''' which set of text boxes and which Asiakas number is written. A role other than "OM", "HA" or
    ''' "MA" still reads the rows but changes nothing. If several rows match, each overwrites the
    ''' previous one, so the last row read wins.
    ''' </summary>
    Public Sub HaeLaskunAsiakas(ByVal strLaskuRivi As String, ByVal strRooli As String)

        Dim Yhteys As New SqlConnection
        With Yhteys
            Try
                .ConnectionString = ConnectionStr
                .Open()

                Dim SQLKysely As New SqlCommand
                With SQLKysely
                    .CommandType = CommandType.Text
                    ' The timeout is in seconds, so a query may run for up to ten minutes before
                    ' SqlCommand gives up; every query in this module uses the same value.
                    .CommandTimeout = 600
                    .CommandText = "SELECT * FROM tblLaskunbAsiakkaat WHERE LaskuRivi = @LaskuRivi AND Rooli = @Rooli"
                    ' Both values go to the server as parameters rather than being concatenated
                    ' into the SQL text.
                    .Parameters.AddWithValue("@LaskuRivi", strLaskuRivi)
                    .Parameters.AddWithValue("@Rooli", strRooli)
                    .Connection = Yhteys
                End With
                Dim Reader As SqlDataReader = SQLKysely.ExecuteReader()
                ' When no row matches, the form's fields and Asiakas are left untouched and keep
                ' whatever an earlier invoice put there.
                If Reader.HasRows Then
                    Do While Reader.Read

                        Select Case strRooli
                            Case "OM"
                                'Hae tiedot Listasta tekstikenttiin
                                With FrmMDIpää
                                    ' Convert.ToString turns a DBNull column into an empty string,
                                    ' so a NULL column clears its text box instead of throwing.
                                    .txtAsiakasnumero.Text = Convert.ToString(Reader("AsiakasRivi"))
                                    ' Assigns the raw column object, whereas the text boxes
                                    ' receive converted strings.
                                    Asiakas.OmNro = Reader("AsiakasRivi")
                                    .txtAsiakkaanNimi.Text = Convert.ToString(Reader("AsiakkaanNimi"))
                                    .txtLaskutusosoite.Text = Convert.ToString(Reader("Laskutusosoite"))
                                    .txtPostinumero.Text = Convert.ToString(Reader("Postinumero"))
                                    .txtPostitoimipaikka.Text = Convert.ToString(Reader("Postitoimipaikka"))
                                    .txtPuhelin.Text = Convert.ToString(Reader("Puhelin"))
                                    .txtGSM.Text = Convert.ToString(Reader("GSM"))
                                    .txtSähköpostiosoite.Text = Convert.ToString(Reader("Sähköposti"))
                                    .txtYtunnus.Text = Convert.ToString(Reader("Ytunnus"))
                                    .txtFinvoiceID.Text = Convert.ToString(Reader("FinvoiceID"))
                                    .txtFinvoiceMediator.Text = Convert.ToString(Reader("FinvoiceMediator"))
                                End With
                                Asiakas.OmNro = Reader("AsiakasRivi")
                            ' Mirrors the "OM" branch but writes the txtHa fields and
                            ' Asiakas.HaNro.
                            Case "HA"
                                With FrmMDIpää
                                    .txtHaAsiakasnumero.Text = Convert.ToString(Reader("AsiakasRivi"))
                                    Asiakas.HaNro = Reader("AsiakasRivi")
                                    .txtHaNimi.Text = Convert.ToString(Reader("AsiakkaanNimi"))
                                    .txtHaOsoite.Text = Convert.ToString(Reader("Laskutusosoite"))
                                    .txtHaPostinumero.Text = Convert.ToString(Reader("Postinumero"))
                                    .txtHaPtp.Text = Convert.ToString(Reader("Postitoimipaikka"))
                                    .txtHaPuhelin.Text = Convert.ToString(Reader("Puhelin"))
                                    .txtHaGsm.Text = Convert.ToString(Reader("GSM"))
                                    .txtHaSähköposti.Text = Convert.ToString(Reader("Sähköposti"))
                                    .txtHaYtunnus.Text = Convert.ToString(Reader("Ytunnus"))
                                    .txtHaFinvoiceID.Text = Convert.ToString(Reader("FinvoiceID"))
                                    .txtHaFinvoiceMediator.Text = Convert.ToString(Reader("FinvoiceMediator"))
                                End With
                                Asiakas.HaNro = Reader("AsiakasRivi")
                            ' Mirrors the "OM" branch but writes the txtMa fields and
                            ' Asiakas.MaNro.
                            Case "MA"
                                With FrmMDIpää
                                    .txtMaAsiakasnumero.Text = Convert.ToString(Reader("AsiakasRivi"))
                                    Asiakas.MaNro = Reader("AsiakasRivi")
                                    .txtMaNimi.Text = Convert.ToString(Reader("AsiakkaanNimi"))
                                    .txtMaOsoite.Text = Convert.ToString(Reader("Laskutusosoite"))
                                    .txtMaPostinumero.Text = Convert.ToString(Reader("Postinumero"))
                                    .txtMaPtp.Text = Convert.ToString(Reader("Postitoimipaikka"))
                                    .txtMaPuhelin.Text = Convert.ToString(Reader("Puhelin"))
                                    .txtMaGsm.Text = Convert.ToString(Reader("GSM"))
                                    .txtMaSähköposti.Text = Convert.ToString(Reader("Sähköposti"))
                                    .txtMaYtunnus.Text = Convert.ToString(Reader("Ytunnus"))
                                    .txtMaFinvoiceID.Text = Convert.ToString(Reader("FinvoiceID"))
                                    .txtMaFinvoiceMediator.Text = Convert.ToString(Reader("FinvoiceMediator"))
                                End With
                                Asiakas.MaNro = Reader("AsiakasRivi")
                        End Select
                    Loop
                End If

                ' The reader and command are released only on the success path; the connection is
                ' closed after the Try in either case.
                Reader.Close()
                SQLKysely.Dispose()
            Catch ex As Exception
                ' The error is shown and swallowed, so the caller cannot tell a failed lookup from
                ' a customer that does not exist.
                MessageBox.Show(ex.Message, "Virhe_HaeLaskuAsiakas")
            End Try
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' Reloads the work itemisation grid for an invoice, ordered by Rivi, then refreshes the work
    ''' totals and both grand-total fields. The grid is cleared first, so an invoice with no rows
    ''' leaves it empty.
    ''' </summary>
    Public Sub HaeErittely(ByVal strLaskuNro2 As String)

        Dim Yhteys As New SqlConnection
        ' Each cell is filled by column name into a fixed grid position from 0 to 7, so the grid's
        ' column layout must follow this order.
        Dim strSelect As String = "select Kuvaus, Määrä, Yksikkö, Veloitus, AleProsentti, Yhteensä, Rivi, EiLaskulle from tblTyöerittely" _
        & " where Laskurivi = @Laskurivi ORDER BY Rivi"
        With Yhteys
            Try
                .ConnectionString = ConnectionStr
                .Open()
                Dim SQLKysely As New SqlCommand
                With SQLKysely
                    .CommandTimeout = 600
                    .CommandText = strSelect
                    .Parameters.AddWithValue("@Laskurivi", strLaskuNro2)
                    .Connection = Yhteys
                End With
                Dim Reader As SqlDataReader = SQLKysely.ExecuteReader()
                With FrmMDIpää
                    ' Cleared before reading so that rows from the previously shown invoice do not
                    ' remain.
                    .TyöerittelyDataGridView.Rows.Clear()
                    Do While Reader.Read

                        ' Rows.Add() appends an empty row and returns its index, which is then
                        ' used to fill each cell.
                        Dim RowIndex As Integer = .TyöerittelyDataGridView.Rows.Add()
                        .TyöerittelyDataGridView.Rows(RowIndex).Cells(0).Value = Reader("Kuvaus")
                        .TyöerittelyDataGridView.Rows(RowIndex).Cells(1).Value = Reader("Määrä")
                        .TyöerittelyDataGridView.Rows(RowIndex).Cells(2).Value = Reader("Yksikkö")
                        .TyöerittelyDataGridView.Rows(RowIndex).Cells(3).Value = Reader("Veloitus")
                        .TyöerittelyDataGridView.Rows(RowIndex).Cells(4).Value = Reader("AleProsentti")
                        .TyöerittelyDataGridView.Rows(RowIndex).Cells(5).Value = Reader("Yhteensä")
                        .TyöerittelyDataGridView.Rows(RowIndex).Cells(6).Value = Reader("Rivi")
                        .TyöerittelyDataGridView.Rows(RowIndex).Cells(7).Value = Reader("EiLaskulle")

                    Loop


                    .txtTyöRivitYhteensä.Text = HaeTyötYhteensä(strLaskuNro2).ToString("0.00")
                    ' Copies the same value into the second work-total box.
                    .txtTyötYhteensä.Text = .txtTyöRivitYhteensä.Text
                    .txtLaskuYhteensä.Text = (Convert.ToDouble(.txtTyöRivitYhteensä.Text) + Convert.ToDouble(.txtOsatYhteensä.Text)).ToString("0.00")
                    ' The same sum is computed from the mirrored boxes, so txtOsaLaskuYhteensä
                    ' shows the same value as txtLaskuYhteensä.
                    .txtOsaLaskuYhteensä.Text = (Convert.ToDouble(.txtTyötYhteensä.Text) + Convert.ToDouble(.txtOsaRivitYhteensä.Text)).ToString("0.00")
                    ' Column 4 holds AleProsentti, so the discount column is visible only when
                    ' NäytäAlennus is set.
                    If NäytäAlennus = True Then
                        .TyöerittelyDataGridView.Columns(4).Visible = True
                    Else
                        .TyöerittelyDataGridView.Columns(4).Visible = False
                    End If
                End With
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Virhe_HaeErittely")
            Finally
                ' If Open failed, the connection is already closed and Close is skipped.
                If .State = ConnectionState.Open Then
                    .Close()
                End If
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Returns the sum of YhteensäALV over the invoice's work rows. It returns 0 when there are no
    ''' rows, or when the query fails after the error has been shown.
    ''' </summary>
    Public Function HaeTyötYhteensä(ByVal strLaskuNro2 As String) As Double

        Dim Yhteys As New SqlConnection
        Dim strSelect As String = "select sum(YhteensäALV) as Tyot from tblTyöerittely where Laskurivi = @Laskurivi "
        With Yhteys
            Try
                .ConnectionString = ConnectionStr
                .Open()
                Dim SQLKysely As New SqlCommand
                With SQLKysely
                    .CommandTimeout = 600
                    .CommandText = strSelect
                    .Parameters.AddWithValue("@Laskurivi", strLaskuNro2)
                    .Connection = Yhteys
                End With
                Dim Reader As SqlDataReader = SQLKysely.ExecuteReader()
                ' SUM without GROUP BY returns exactly one row, so this loop runs once.
                While Reader.Read
                    ' SUM over no rows yields NULL, whose ToString is an empty string, and that
                    ' case maps to 0. For example, rows of 24.80 and 12.40 return 37.2.
                    If Reader("Tyot").ToString() = "" Then
                        HaeTyötYhteensä = 0
                    Else
                        HaeTyötYhteensä = Convert.ToDouble(Reader("Tyot"))
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Virhe_HaeTyötYhteensä")
            Finally
                If .State = ConnectionState.Open Then
                    .Close()
                End If
            End Try
        End With
    End Function

    ''' <summary>
    ''' Parts counterpart of HaeErittely. It reloads the parts grid with ten columns, including the
    ''' VAT amount and the VAT percent, then refreshes the parts totals and both grand totals.
    ''' </summary>
    Public Sub HaeOsaErittely(ByVal strLaskuNro2 As String)

        Dim Yhteys As New SqlConnection
        Dim strSelect As String = "select Kuvaus, Määrä, Yksikkö, Veloitus, AleProsentti, Yhteensä, Rivi, YhteensäALV, ALV, AlvPro" _
        & " from tblOsaerittely where Laskurivi = @Laskurivi order by Rivi"
        With Yhteys
            Try
                .ConnectionString = ConnectionStr
                .Open()
                Dim SQLKysely As New SqlCommand
                With SQLKysely
                    .CommandTimeout = 600
                    .CommandText = strSelect
                    .Parameters.AddWithValue("@Laskurivi", strLaskuNro2)
                    .Connection = Yhteys
                End With
                Dim Reader As SqlDataReader = SQLKysely.ExecuteReader()
                ' Lets the form process pending messages before the grid is cleared, so other
                ' handlers may run here while the reader and connection are still open.
                Application.DoEvents()
                With FrmMDIpää

                    Application.DoEvents()
                    .OsaerittelyDataGridView.Rows.Clear()
                    Do While Reader.Read()
                        Dim RowIndex As Integer = .OsaerittelyDataGridView.Rows.Add()
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(0).Value = Reader("Kuvaus")
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(1).Value = Reader("Määrä")
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(2).Value = Reader("Yksikkö")
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(3).Value = Reader("Veloitus")
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(4).Value = Reader("AleProsentti")
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(5).Value = Reader("Yhteensä")
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(6).Value = Reader("Rivi")
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(7).Value = Reader("YhteensäALV")
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(8).Value = Reader("ALV")
                        .OsaerittelyDataGridView.Rows(RowIndex).Cells(9).Value = Reader("AlvPro")

                    Loop

                    ' As in HaeErittely, this is the VAT-inclusive sum from a second query,
                    ' formatted in the current culture.
                    .txtOsaRivitYhteensä.Text = HaeOsatYhteensä(strLaskuNro2).ToString("0.00")
                    .txtOsatYhteensä.Text = .txtOsaRivitYhteensä.Text
                    ' FrmMDIpää is named explicitly but is the same form as the With block. The
                    ' line needs txtTyötYhteensä to hold a number already, for example one written
                    ' by HaeErittely.
                    .txtOsaLaskuYhteensä.Text = (Convert.ToDouble(FrmMDIpää.txtTyötYhteensä.Text) + Convert.ToDouble(FrmMDIpää.txtOsaRivitYhteensä.Text)).ToString("0.00")
                    ' Both grand totals are recomputed here and in HaeErittely, so whichever
                    ' loader runs last brings them into step.
                    .txtLaskuYhteensä.Text = (Convert.ToDouble(.txtTyöRivitYhteensä.Text) + Convert.ToDouble(.txtOsatYhteensä.Text)).ToString("0.00")
                    If NäytäAlennus = True Then
                        .OsaerittelyDataGridView.Columns(4).Visible = True
                    Else
                        .OsaerittelyDataGridView.Columns(4).Visible = False
                    End If
                End With
            Catch ex As Exception
                ' Err is set from the caught exception. Error number 5 shows a message asking the
                ' user to confirm the edited cell with Enter; any other error shows its own text.
                If Err.Number = 5 Then
                    MessageBox.Show("Solun muokkaus täytyy hyväksyä Enterillä! Siirry takaisin muokkaamasi soluun, muuten laskun loppusumma ei täsmää.", "Varaosan muokkaus")
                Else
                    MessageBox.Show(ex.Message, "Virhe_HaeOsaErittely")
                End If
            Finally
                If .State = ConnectionState.Open Then
                    .Close()
                End If
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Works like HaeTyötYhteensä but sums tblOsaerittely, reusing the alias Tyot. It returns 0
    ''' when there are no rows or when the query fails.
    ''' </summary>
    Public Function HaeOsatYhteensä(ByVal strLaskuNro2 As String) As Double

        Dim Yhteys As New SqlConnection
        Dim strSelect As String = "select sum(YhteensäALV) as Tyot from tblOsaerittely where Laskurivi = @Laskurivi "
        With Yhteys
            Try
                .ConnectionString = ConnectionStr
                .Open()
                Dim SQLKysely As New SqlCommand
                With SQLKysely
                    .CommandTimeout = 600
                    .CommandText = strSelect
                    .Parameters.AddWithValue("@Laskurivi", strLaskuNro2)
                    .Connection = Yhteys
                End With
                Dim Reader As SqlDataReader = SQLKysely.ExecuteReader()
                While Reader.Read
                    If Reader("Tyot").ToString() = "" Then
                        HaeOsatYhteensä = 0
                    Else
                        HaeOsatYhteensä = Convert.ToDouble(Reader("Tyot"))
                    End If
                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Virhe_HaeOsatYhteensä")
            Finally
                If .State = ConnectionState.Open Then
                    .Close()
                End If
            End Try
        End With
    End Function

    ''' <summary>
    ''' Loads the header of one invoice row into the form and into the Lasku and Auto objects, and
    ''' sets controls from the invoice's flags. The INNER JOIN to tblLaskunAutot means an invoice
    ''' with no car row returns nothing and leaves the form unchanged. With several car rows, each
    ''' row is written in turn and the last one wins.
    ''' </summary>
    Public Sub HaeLasku(ByVal strLaskurivi As String)

        Dim Yhteys As New SqlConnection
        With Yhteys
            Try
                .ConnectionString = ConnectionStr
                .Open()

                Dim SQLKysely As New SqlCommand
                With SQLKysely
                    .CommandType = CommandType.Text
                    .CommandTimeout = 600
                    .CommandText = "SELECT tblLaskut.*, tblLaskunAutot.Rekisteritunnus FROM tblLaskut" _
                        & " INNER JOIN tblLaskunAutot ON tblLaskut.Rivi = tblLaskunAutot.LaskuRivi" _
                        & " WHERE tblLaskut.Rivi = @Laskurivi"
                    .Parameters.AddWithValue("@Laskurivi", strLaskurivi)
                    .Connection = Yhteys
                End With

                Dim Reader As SqlDataReader = SQLKysely.ExecuteReader()
                If Reader.HasRows Then
                    Do While Reader.Read

                        With FrmMDIpää

                            'Ladataan laskun tiedot tekstikentistä.
                            Lasku.Laskunro = Convert.ToInt32(Reader("Laskunumero"))
                            .txtLaskunumero.Text = Lasku.Laskunro.ToString
                            ' Valmis = 1 marks the invoice as ready. Print is enabled only for a
                            ' ready invoice when LisenssiOK is set, the work-order button whenever
                            ' LisenssiOK is set, and both are disabled without it.
                            If Convert.ToInt16(Reader("Valmis")) = 1 Then
                                .cheValmisLaskutettavaksi.Checked = True
                                If LisenssiOK Then
                                    .btnTulosta.Enabled = True
                                    .btnTyömääräys.Enabled = True
                                Else
                                    .btnTulosta.Enabled = False
                                    .btnTyömääräys.Enabled = False
                                End If
                            Else
                                .cheValmisLaskutettavaksi.Checked = False
                                If LisenssiOK Then
                                    .btnTulosta.Enabled = False
                                    .btnTyömääräys.Enabled = True
                                Else
                                    .btnTulosta.Enabled = False
                                    .btnTyömääräys.Enabled = False
                                End If

                            End If
                            ' Dates are shown day first, separated by dots, with a two-digit day
                            ' and month and a four-digit year.
                            .txtLaskunPäivä.Text = Format(Reader("Laskunpvm"), "dd.MM.yyyy")
                            .txtViitenro.Text = Convert.ToString(Reader("Viitenumero"))
                            .txtEräpäivä.Text = Format(Reader("Eräpvm"), "dd.MM.yyyy")
                            .txtTyötYhteensä_eur.Text = Convert.ToString(Reader("TyötYhteensä_eur"))
                            .txtOsatYhteensä_eur.Text = Convert.ToString(Reader("OsatYhteensä_eur"))
                            .txtALV.Text = Convert.ToString(Reader("ALV_eur"))
                            .txtAsiakasviite.Text = Convert.ToString(Reader("Asiakasviite"))
                            ' When AlvPro is NULL, the percent is derived from the stored euro
                            ' amounts as VAT / (work + parts − VAT) × 100, rounded to a whole
                            ' number. For example, work 62, parts 62 and VAT 24 give 24 / 100 ×
                            ' 100 = 24.
                            If Convert.ToString((Reader("AlvPro"))) = "" Then
                                .txtLaskunAlvPro.Text = Math.Round(100 * CDbl(.txtALV.Text) / (CDbl(.txtTyötYhteensä_eur.Text) + CDbl(.txtOsatYhteensä_eur.Text) - CDbl(.txtALV.Text)), 0).ToString()
                                ' When all three amounts are zero, the division is 0/0, which
                                ' Double returns as NaN, and the text then falls back to "24".
                                If FrmMDIpää.txtLaskunAlvPro.Text = "NaN" Then
                                    .txtLaskunAlvPro.Text = "24"
                                End If
                            Else
                                .txtLaskunAlvPro.Text = Convert.ToString(Reader("AlvPro"))
                            End If
                            ' Takes the text shown in the box, whichever branch produced it.
                            Lasku.AlvPro = .txtLaskunAlvPro.Text

                            'Muutettu lomaketta
                            EventsOn = False
                            ' EventsOn stays False while these check boxes are set and returns to
                            ' True afterwards, so any code reading the flag during these
                            ' assignments sees False.
                            If Convert.ToDouble(Reader("Laskutuslisä")) > 0 Then
                                .cheLaskutuslisä.Checked = True
                                .txtLaskutuslisä.Text = Convert.ToString(Reader("Laskutuslisä"))
                            Else
                                .cheLaskutuslisä.Checked = False
                            End If
                            EventsOn = False
                            ' ALV_nolla = 1 ticks the zero-VAT box together with both the work and
                            ' parts VAT boxes; any other value clears all three.
                            If Convert.ToInt16(Reader("ALV_nolla")) = 1 Then
                                .cheALV0.Checked = True
                                .cheTyöAlv.Checked = True
                                .cheOsaAlv.Checked = True
                            Else
                                .cheALV0.Checked = False
                                .cheTyöAlv.Checked = False
                                .cheOsaAlv.Checked = False
                            End If
                            EventsOn = True

                            'Päivitetään Auton tiedot ja sen kautta haetaan asennon tiedot
                            .txtRekisteritunnus.Text = Convert.ToString(Reader("Rekisteritunnus"))
                            ' Set alongside the text box so that Auto holds the same registration
                            ' number the form shows.
                            Auto.Rekisteritunnus = Convert.ToString(Reader("Rekisteritunnus"))

                            'Laitetaan laskun loppuosan tekstikenttiin arvot
                            .cboMaksutapa.Text = Convert.ToString(Reader("Maksutapa"))
                            .txtKm.Text = Convert.ToString(Reader("km"))
                            .txtLisätiedot.Text = Convert.ToString(Reader("Lisätiedot"))

                            'Täytetään cboAsentaja
                            If Convert.ToString(Reader("AsentajaTunnus")) = "Ei" Then
                                ' A stored value of "Ei" is shown as an empty installer selection.
                                .cboAsentaja.Text = ""
                            Else
                                .cboAsentaja.Text = Convert.ToString(Reader("AsentajaTunnus"))
                            End If

                            'Muutetaan nämä asiakasnumerot olioon Asiakas
                            .txtAsiakasnumero.Text = Convert.ToString(Reader("OmRivi"))
                            ' NULL payer numbers arrive as empty strings through Convert.ToString.
                            .txtHaAsiakasnumero.Text = Convert.ToString(Reader("HaRivi"))
                            .txtMaAsiakasnumero.Text = Convert.ToString(Reader("MaRivi"))

                            ' Blank HA and MA numbers are replaced with "0", while the OM number
                            ' is kept exactly as read.
                            If .txtHaAsiakasnumero.Text = "" Then .txtHaAsiakasnumero.Text = "0"
                            If .txtMaAsiakasnumero.Text = "" Then .txtMaAsiakasnumero.Text = "0"

                            'Tarkistetaan, onko laskulla Pientarvike
                            If Convert.ToDouble(Replace(Reader("Pientarvike").ToString(), ".", ",")) > 0 Then
                                .txtPientarvike.Text = Convert.ToString(Reader("Pientarvike"))
                                .chePientarvike.Checked = True
                            Else
                                .chePientarvike.Checked = False
                            End If

                            'Laskun maksajan päättely
                            Select Case Convert.ToString(Reader("Maksaja"))
                                ' A Maksaja value other than these three leaves all the option
                                ' buttons as they were.
                                Case "OM"
                                    ' Clearing and then re-setting optOm makes Checked really
                                    ' change, so its CheckedChanged event fires even when OM was
                                    ' already selected. HA and MUU are set only once and raise no
                                    ' event if they were already checked.
                                    .optOm.Checked = False
                                    .optOm.Checked = True   'pakotetaan asiakkaankaan valinta
                                Case "HA"
                                    .optHa.Checked = True
                                Case "MUU"
                                    .optMuu.Checked = True
                            End Select
                        End With
                    Loop

                End If
                ' The reader and command are released only on success; the connection Close after
                ' the Try runs in both cases.
                Reader.Close()
                SQLKysely.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Virhe_HaeLasku")
            End Try
            .Close()
        End With
    End Sub

End Module
