' Event handlers of the main invoice form that move the user through the car, customer,
' work-itemisation, parts and invoicing tabs and save everything through Tietokanta. Work rows
' follow a two-press cycle: BtnLisääTallenna_Click first opens the edit fields, and the second
' press runs LaskeTyörivi, which computes totals and VAT, creates the invoice if LaskuRivi is 0,
' inserts or updates the row and reloads the grid. CellClick, BtnMuokkaa_Click and BtnPoista_Click
' identify a row by the number in grid column 6, passed on through txtTyöRivi, where an empty
' value means a new row. Form-wide state such as LaskuRivi, Työ.Rivejä, Tallentamatta and EventsOn
' is shared across these handlers. LisenssiOK checks the license key or demo dates in tblYritys,
' and PäiväOK guards the trial window with encrypted dates stored by SaveSetting.
Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        ' Avaa valintaikkunan johon voidaan hakea laskun
        frmValitseLasku.ShowDialog()
    End Sub

    ''' <summary>
    ''' The VB End statement terminates the process immediately, so FormClosing and FormClosed
    ''' handlers do not run.
    ''' </summary>
    Private Sub LopetaOhjelmaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LopetaOhjelmaToolStripMenuItem.Click
        End
    End Sub

    Private Sub BtnMeneAsiakas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeneAsiakas.Click
        TabControl1.SelectedTab = tabAsiakas

    End Sub

    ''' <summary>
    ''' The page is saved before switching so that part rows have an invoice to attach to. Enter
    ''' then triggers btnLisääOsa on the parts tab.
    ''' </summary>
    Private Sub BtnMeneLaskutus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeneLaskutus.Click
        BtnTallennaLasku_Click(sender, e)         ' Tallennetaan nyt sivu
        TabControl1.SelectedTab = tabOsaErittely
        Me.AcceptButton = btnLisääOsa
    End Sub

    Private Sub BtnMeneErittely_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeneErittely.Click
        TabControl1.SelectedTab = tabOsaErittely
    End Sub

    Private Sub CheALV0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Tehtiin alv-rivin nolla-tila irrallaan alesta, koska alennus vaikuttaa laskettuun alviin.
        ' Nollalle voidaan vielä asettaa, jos työt eivät ole alv-kielisiä.
        Try
            ' Tarkistetaan onko nollaruudussa ruksia, jos on niin ALV on nolla
            ' Jos ei ole niin lasketaan ALV töiden ja osien summista
            If cheALV0.Checked Then
                txtALV.Text = "0,00"
                ALVnolla = True
            Else
                ' >>  Default tilanne! <<
                ' Lasketaan ALV-maksu työyhteensä sarakkeesta: 
                ' ALV-maksu = Työyht - työyht*100/(100 + ALVprosentti)
                Dim Lkm As Double = (Convert.ToDouble(txtTyöRivitYhteensä.Text) - CDbl(txtTyöRivitYhteensä.Text) * 100 / (100 + Lasku.AlvPro) + Convert.ToDouble(txtOsienALVyht.Text))
                txtALV.Text = Lkm.ToString("N")
                ALVnolla = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cheALV0_CheckedChanged")
        End Try
    End Sub

    Private Sub TabErittely_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabTyoErittely.Enter
        ' When SivulleTultiin returns False the fields are left as they are. Otherwise the tab
        ' always opens in view mode, and Lisää/Tallenna must be pressed to edit.
        If Not SivulleTultiin(tabTyoErittely) Then Exit Sub
        ' Kun tähän siirrytään niin laitetaan työerittelyn kentät enabled pois ja muut nappulat
        txtSelite.Enabled = False
        txtMäärä.Enabled = False
        txtAHinta.Enabled = False
        txtYksikkö.Enabled = False
        txtAlennus.Enabled = False
        btnMuokkaa.Enabled = False
        btnPoista.Enabled = False
    End Sub

    Public Sub BtnLisääTallenna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLisääTallenna.Click
        Try
            ' The Enabled state of txtSelite is the mode flag. While it is disabled this press
            ' opens add mode with defaults; while it is enabled the same button saves the row.
            If Not txtSelite.Enabled Then
                ' Jos kentät eivät ole auki niin avataan ne lisäystä varten
                txtSelite.Enabled = True
                txtMäärä.Enabled = True
                txtAHinta.Enabled = True
                txtYksikkö.Enabled = True
                txtAlennus.Enabled = True
                btnHaeTyö.Enabled = True
                cheEiLaskulle.Enabled = True
                ' As on .NET, only a control that can be selected (its tab shown): Mono's Select would
                ' enter the hidden tab, whose Enter locks these fields again (Luo työmääräys).
                If txtSelite.CanSelect Then txtSelite.Select()
                ' The row count is captured when add mode opens. LaskeTyörivi numbers the new row
                ' as this value + 1, or above the highest number left after a deletion.
                Työ.Rivejä = TyöerittelyDataGridView.RowCount
                txtTyöRivi.Text = TyöerittelyDataGridView.RowCount.ToString
                ' "-1" means no own-work template is selected. The save branch calls
                ' HaeOmanTyönOsat only when this value has been changed.
                txtOmaTyöRivi.Text = "-1"
                txtSelite.Text = ""
                txtMäärä.Text = "0"
                txtYksikkö.Text = "h"
                ' A new row defaults to hours ("h") at the hourly rate Tuntiveloitus, with a
                ' quantity of 0 and no discount.
                txtAHinta.Text = Tuntiveloitus.ToString
                txtAlennus.Text = "0"
                ' An empty txtTyöRivi is what tells LaskeTyörivi to insert a new row instead of
                ' updating an existing one.
                txtTyöRivi.Text = ""
                cheEiLaskulle.Checked = False
            Else
                ' Tallennetaan laskutettava rivi ja tarkistetaan onko oma vai laskutettava työ
                BtnHaeTyö_Click(sender, e)
                ' Jos omaan työhön liittyy rivejä niin haetaan ne
                If txtOmaTyöRivi.Text <> "-1" Then Tietokanta.HaeOmanTyönOsat(txtOmaTyöRivi.Text)

                ' Only an empty quantity is caught here. Non-numeric text makes LaskeTyörivi
                ' throw, the catch below shows the message, and the fields stay open.
                If txtMäärä.Text = "" Then
                    MessageBox.Show("Määrä puuttuu.")
                    txtMäärä.Select()
                    Exit Sub
                End If
                LaskeTyörivi()
                ' Tallentamatta records that the itemisation has changed since the invoice was
                ' last saved.
                Tallentamatta = True
                ' Disabling txtSelite returns the form to view mode, so the next press of the
                ' button opens a fresh row again.
                txtSelite.Enabled = False
                txtMäärä.Enabled = False
                txtAHinta.Enabled = False
                txtYksikkö.Enabled = False
                txtAlennus.Enabled = False
                cheEiLaskulle.Enabled = False
                btnMuokkaa.Enabled = False
                btnPoista.Enabled = False
                btnHaeTyö.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnLisääTallenna_Click")
        End Try
    End Sub

    Public Sub LaskeTyörivi()
        ' Example: 2 × 50,00 × (1 − 10/100) = 90,00, rounded to two decimals and formatted with
        ' the current culture's separator.
        txtYhteensä.Text = Math.Round(Convert.ToDecimal(txtMäärä.Text) * Convert.ToDecimal(txtAHinta.Text) * (1 - Convert.ToDecimal(txtAlennus.Text) / 100), 2).ToString("0.00")
        ' With cheTyöAlv checked, the net amount is 90,00/1,24 = 72,58 (AlvPro 24) and the row VAT
        ' field is 0,00. Otherwise the net amount stays 90,00 and the VAT shown is 90,00 − 72,58 =
        ' 17,42.
        If cheTyöAlv.Checked Then
            txtTyöYhteensäALV.Text = Math.Round(Convert.ToDecimal(txtYhteensä.Text) / (1 + Lasku.AlvPro / 100), 2).ToString("0.00")
            txtTyöAlv.Text = "0,00"
        Else
            txtTyöYhteensäALV.Text = txtYhteensä.Text
            txtTyöAlv.Text = Math.Round(Convert.ToDecimal(txtYhteensä.Text) - (Convert.ToDecimal(txtYhteensä.Text) / (1 + (Lasku.AlvPro / 100))), 2).ToString("0.00")
        End If

        ' Lisätään Laskun tiedot erittelyyn
        ' Jos laskua ei ole vielä lisätty niin lisätään tyhjä rivi
        If LaskuRivi = 0 Then Tietokanta.LisääLasku()
        ' Jos rivi on tyhjä niin lisätään uusi rivi erittelytauluun
        If txtTyöRivi.Text = "" Then
            ' Example: if 3 rows were counted when add mode opened but the highest number left is
            ' 5 after deletions, the new row gets 6. Taking the larger value keeps an existing
            ' number from being reused.
            Tietokanta.LisääTyörivi(Math.Max(Työ.Rivejä, SuurinRivinumero(TyöerittelyDataGridView)) + 1)
        Else
            ' Editing keeps the original row number, which CellClick or BtnMuokkaa_Click placed in
            ' txtTyöRivi.
            Tietokanta.PäivitäTyörivi(txtTyöRivi.Text)
        End If
        ' Päivitetään erittelylista
        Tietokanta.HaeErittely(LaskuRivi.ToString)
    End Sub

    ''' <summary>
    ''' Column 6 of the grid holds the stored row number that the update and delete calls use.
    ''' Without a current row the access throws and the catch reports it.
    ''' </summary>
    Private Sub TyöerittelyDataGridView_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TyöerittelyDataGridView.CellClick
        Try
            btnMuokkaa.Enabled = True
            btnPoista.Enabled = True
            ' Otetaan valitun rivin numero talteen
            Dim TestiRivi As Integer = TyöerittelyDataGridView.CurrentRow.Index
            txtTyöRivi.Text = Convert.ToString(TyöerittelyDataGridView.Item(6, TestiRivi).Value)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TyöerittelyDataGridView_CellClick")
        End Try
    End Sub

    Private Sub BtnMuokkaa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMuokkaa.Click
        ' Otetaan muokattava rivi
        txtSelite.Enabled = True
        txtMäärä.Enabled = True
        txtAHinta.Enabled = True
        txtYksikkö.Enabled = True
        txtAlennus.Enabled = True
        cheEiLaskulle.Enabled = True
        Try

            Dim TestiRivi As Integer = TyöerittelyDataGridView.CurrentRow.Index
            ' "-1" prevents saving an edited row from fetching own-work parts.
            txtOmaTyöRivi.Text = "-1"
            ' Grid columns 0–7 map to description, quantity, unit, unit price, discount, total,
            ' row number and the "x" not-invoiced mark, in that order.
            txtSelite.Text = Convert.ToString(TyöerittelyDataGridView.Item(0, TestiRivi).Value)
            txtMäärä.Text = Convert.ToString(TyöerittelyDataGridView.Item(1, TestiRivi).Value)
            txtYksikkö.Text = Convert.ToString(TyöerittelyDataGridView.Item(2, TestiRivi).Value)
            txtAHinta.Text = Convert.ToString(TyöerittelyDataGridView.Item(3, TestiRivi).Value)
            txtAlennus.Text = Convert.ToString(TyöerittelyDataGridView.Item(4, TestiRivi).Value)
            txtYhteensä.Text = Convert.ToString(TyöerittelyDataGridView.Item(5, TestiRivi).Value)
            txtTyöRivi.Text = Convert.ToString(TyöerittelyDataGridView.Item(6, TestiRivi).Value)
            ' Only the exact text "x" counts as not invoiced; any other value unchecks the box.
            If Convert.ToString(TyöerittelyDataGridView.Item(7, TestiRivi).Value) = "x" Then
                cheEiLaskulle.Checked = True
            Else
                cheEiLaskulle.Checked = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnMuokkaa_Click")
        End Try
    End Sub

    Private Sub BtnPoista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPoista.Click
        Try
            ' The row is deleted without confirmation. An empty row number skips the database
            ' calls, but the fields are still locked below.
            Dim TestiRivi As Integer = TyöerittelyDataGridView.CurrentRow.Index
            txtTyöRivi.Text = Convert.ToString(TyöerittelyDataGridView.Item(6, TestiRivi).Value)
            If txtTyöRivi.Text <> "" Then
                Tietokanta.PoistaTyörivi(txtTyöRivi.Text)
                ' Päivitetään erittelylista
                Tietokanta.HaeErittely(LaskuRivi.ToString)
            End If
            txtSelite.Enabled = False
            txtMäärä.Enabled = False
            txtAHinta.Enabled = False
            txtYksikkö.Enabled = False
            txtAlennus.Enabled = False
            cheEiLaskulle.Enabled = False
            btnMuokkaa.Enabled = False
            btnPoista.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnPoista_Click")
        End Try
    End Sub

    Private Sub CheLaskutuslisä_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cheLaskutuslisä.CheckedChanged
        Try
            ' The handler skips changes made while an invoice is being loaded or while EventsOn is
            ' off, so setting the box from code adds or removes no row.
            If Not LaskuHaettu And EventsOn Then
                If cheLaskutuslisä.Checked Then
                    ' Lisätään laskutuslisä erittelyyn
                    txtLaskutuslisä.Text = Laskutuslisä.ToString
                    ' Row number 999 is reserved for the billing surcharge, which is why the
                    ' removal below deletes row "999".
                    Tietokanta.LisääTyörivi(999)
                    Tietokanta.HaeErittely(LaskuRivi.ToString)
                Else
                    ' Asetetaan laskutuslisä nolla-arvoon
                    txtLaskutuslisä.Text = "0"
                    Tietokanta.PoistaTyörivi("999")
                    Tietokanta.HaeErittely(LaskuRivi.ToString)
                End If
                ' Päivitetään osien alv-yht
                txtOsienALVyht.Text = Tietokanta.LaskeOsienAlv(LaskuRivi.ToString).ToString

                ' When Laskunro is 0 a new invoice is added; otherwise the invoice under LaskuRivi
                ' is saved.
                If Laskunro = 0 Then
                    Tietokanta.LisääLasku()
                Else
                    ' Tallennetaan käsiteltävä lasku
                    Tietokanta.TallennaLasku(LaskuRivi.ToString)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cheLaskutuslisä_CheckedChanged")
        End Try
    End Sub

    Private Sub CheValmisLaskutettavaksi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cheValmisLaskutettavaksi.CheckedChanged
        ' Jos lasku on valmis laskutettavaksi niin sallitaan tulostus
        Try

            If cheValmisLaskutettavaksi.Checked Then
                ' Päiväys otetaan vain, ensimmäisellä kerralla
                If txtLaskunPäivä.Text = "" Then
                    txtLaskunPäivä.Text = Today.ToShortDateString()
                    ' The due date is today plus Maksuehto days, for example 14 days ahead. It
                    ' always uses the dd.MM.yyyy format, whereas the invoice date above uses the
                    ' current culture's short format.
                    txtEräpäivä.Text = DateAdd(DateInterval.Day, Maksuehto, Today).ToString("dd.MM.yyyy")                    ' Maksuaika maksuehto + päivä
                End If
                ' Nappeihin takaisin
                If Perus.LisenssiOK Then
                    btnTulosta.Enabled = True
                    btnTyömääräys.Enabled = True
                Else
                    btnTulosta.Enabled = False
                    btnTyömääräys.Enabled = False
                End If
            Else
                If Perus.LisenssiOK Then
                    btnTulosta.Enabled = False
                    btnTyömääräys.Enabled = True
                Else
                    btnTulosta.Enabled = False
                    btnTyömääräys.Enabled = False
                End If
            End If
            ' Valmis is set to True whether the box was checked or cleared.
            Valmis = True

            ' Viitenumeron haku
            txtViitenro.Text = Viitenumero.l(txtLaskunumero.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "cheValmisLaskutettavaksi_CheckedChanged")
        End Try
    End Sub

    Private Sub TxtYtunnus_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYtunnus.LostFocus
        Try
            ' Tarkistetaan onko Y-tunnuksen muoto oikein
            If Trim(txtYtunnus.Text) & "" <> "" Then
                If Not Ytunnus.Tarkista(txtYtunnus.Text) Then
                    MessageBox.Show("Y-tunnus on virheellinen")
                    ' Focus is returned to the field on a failed check, so LostFocus runs again
                    ' when the user leaves it.
                    txtYtunnus.Select()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtYtunnus_LostFocus")
        End Try

    End Sub

    Private Sub UuusiLaskuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UuusiLaskuToolStripMenuItem.Click
        Uusi(sender, e)
    End Sub

    Private Sub HallinnoiLaskujaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HallinnoiLaskujaToolStripMenuItem.Click
        ' Tulostetaan ja hallitaan laskuja
        frmValitseLasku.ShowDialog()
    End Sub

    Private Sub SuljeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuljeToolStripMenuItem.Click
        ' The invoice view is only hidden and the title reset. Nothing is saved here.
        TabControl1.Visible = False
        Me.Text = "Lastu"
    End Sub

    Private Sub TxtLaskutuslisä_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLaskutuslisä.TextChanged
        Dim Lisä As Double
        ' Text that doesn't parse leaves the checkbox unchanged. Setting CheckState raises
        ' CheckedChanged only when the state actually changes, which can add or remove row 999 if
        ' its guards allow.
        If Not Double.TryParse(txtLaskutuslisä.Text, Lisä) Then Exit Sub
        If Lisä > 0 Then
            cheLaskutuslisä.CheckState = CheckState.Checked
        Else
            cheLaskutuslisä.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub RekisteröiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RekisteröiToolStripMenuItem.Click
        frmRekisteröi.ShowDialog()
    End Sub

    Private Function PäiväOK(ByVal intPvmLkm As Integer) As Boolean
        ' Tarkistetaan että lisenssin päivämäärä on OK.
        Dim okpvm As String, pvmNyt As Date
        ' Both the LRD and FRD registry values are kept encrypted with this Salaus instance and
        ' stored as d.M.yyyy under the invariant culture.
        Dim key As Byte() = Muuttujat.key
        Dim iv As Byte() = Muuttujat.iv
        Dim s As New Salaus(key, iv)

        PäiväOK = False
        pvmNyt = Now()
        ' Onko oikeaa päivämäärää (edes kerran)
        Dim pvmParam As Date = Date.ParseExact(s.Decrypt(GetSetting("ValraZo", "Param", "LRD", s.Encrypt("1.1.2000"))), "d.M.yyyy", CultureInfo.InvariantCulture)
        If pvmParam = Date.ParseExact("1.1.2000", "d.M.yyyy", CultureInfo.InvariantCulture) Then
            ' Jos pvm on 1.1.2000 niin asetetaan nykyinen päivämäärä ohjelman ensimmäiseksi aloituspäiväksi.
            SaveSetting("ValraZo", "Param", "LRD", s.Encrypt(pvmNyt.ToString("d.M.yyyy")))
            SaveSetting("ValraZo", "Param", "FRD", s.Encrypt(pvmNyt.ToString("d.M.yyyy")))
        End If
        ' Otetaan alkuarvot, voivat olla päivitetty edellä
        pvmParam = Date.ParseExact(s.Decrypt(GetSetting("ValraZo", "Param", "LRD", s.Encrypt("1.1.2000"))), "d.M.yyyy", CultureInfo.InvariantCulture)
        okpvm = s.Decrypt(GetSetting("ValraZo", "Param", "FRD", s.Encrypt("1.1.2000")))

        ' Jos formaatti on d.M.yyyy niin tulisi toimia oikein joka kone ja kielialue

        ' Pelisäännöt:
        ' Jos ensimmäinen käyttöpäivä on tämän päivän jälkeen niin ei anneta jatkaa.
        Dim pvmOK As Date = Date.ParseExact(okpvm, "d.M.yyyy", CultureInfo.InvariantCulture)
        ' A first-use date later than now fails the check, which also covers a clock set back
        ' before the first run.
        If pvmOK > pvmNyt Then                               ' Jos vertailupäivämäärä on tämän päivän jälkeen niin ei toimi
            PäiväOK = False
            Exit Function
        End If
        ' Jos käyttöaika on loppunut niin ei toimi
        If Now() > DateAdd("d", intPvmLkm, pvmOK) Then
            PäiväOK = False
            Exit Function
        End If

        ' Jos viimeisin päivä on ennen tätä päivää niin päivitetään ja sallitaan käyttö
        If pvmNyt > pvmParam Then
            ' Ok tämä päivä on suurempi kuin tallennettu -> asetetaan tämä päivä jatkamisen merkiksi
            SaveSetting("ValraZo", "Param", "LRD", s.Encrypt(pvmNyt.ToString("d.M.yyyy")))
            PäiväOK = True
        ElseIf pvmNyt = pvmParam Then    ' Jos pvm on sama ei tarvi tehdä mitään
            ' Ok
            PäiväOK = True
        Else
            ' Tallennettu päivä on suurempi kuin tämän päivän päivämäärä niin ei toimi
            PäiväOK = False
        End If

    End Function

    ''' <summary>
    ''' Only the first row of tblYritys is read. The result is False when there is no row or an
    ''' exception occurs, because the function's default value is never set in those paths.
    ''' </summary>
    Private Function LisenssiOK() As Boolean
        ' Lisenssin olemassaolo tarkistus
        Dim Tunnus As String
        Dim TmpLisenssi As String
        Dim cnn As New SqlConnection
        Dim cmd As SqlCommand
        Dim reader As SqlDataReader
        Dim Key As Byte() = Muuttujat.key
        Dim IV As Byte() = Muuttujat.iv
        Dim s As New Salaus(Key, IV)
        Dim sqlstr As String
        Dim okpvm As String
        Dim Demopvm As String
        Try
            cnn.ConnectionString = Perus.ConnectionStr
            cnn.Open()
            cmd = New SqlCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT * FROM tblYritys"
            cmd.Connection = cnn
            reader = cmd.ExecuteReader()
            If reader.HasRows Then
                reader.Read()
                If reader("Lisenssi").ToString = "" Then
                    ' Jos lisenssi on tyhjä niin tarkistetaan Demo ja jatkoaika
                    If reader("Demopvm2").ToString = "" And (PäiväOK(30)) Then
                        ' Jos DemoPvm2 on tyhjä ja PäiväOK on OK niin
                        ' asetetaan demon päättymispäivä
                        Demopvm = s.Encrypt(DateTime.Now.AddDays(30).ToString("d.M.yyyy"))          ' 30 päivää eteen ja uusi Pvm merkitään talteen
                        sqlstr = "UPDATE tblYritys SET Demopvm = @Demopvm,  Demopvm2 = @Demopvm2 "
                        cmd = New SqlCommand
                        cmd.CommandTimeout = 600
                        cmd.CommandText = sqlstr
                        cmd.Connection = cnn
                        cmd.Parameters.AddWithValue("@Demopvm", DateTime.Now.AddDays(30).ToString("M.d.yyyy"))
                        cmd.Parameters.AddWithValue("@Demopvm2", Demopvm)
                        ' The reader is closed before ExecuteNonQuery because a SqlConnection with
                        ' an open DataReader rejects another command unless MARS is enabled.
                        reader.Close()
                        cmd.ExecuteNonQuery()
                        cmd.Dispose()
                        LisenssiOK = True
                    Else
                        okpvm = s.Decrypt(reader("Demopvm2").ToString)
                        ' The demo is valid only while the plain and decrypted end dates agree,
                        ' the end date is today or later, and the trial window in PäiväOK still
                        ' passes.
                        If (CDate(reader("Demopvm")) = Date.ParseExact(okpvm, "d.M.yyyy", CultureInfo.InvariantCulture)) And (CDate(reader("Demopvm")) >= Date.Today) And (PäiväOK(30)) Then
                            LisenssiOK = True
                        Else
                            LisenssiOK = False
                        End If
                    End If
                Else
                    ' Lisenssin olemassaolon tarkistus
                    ' Jos asetuksista löytyy DemoVersio niin lisenssi on virheellinen
                    If My.Settings.Lisenssi = "DemoVersio" Or GetSetting("ValraZo", "Param", "Lisenssi", "") = "DemoVersio" Then
                        SaveSetting("ValraZo", "Param", "Lisenssi", "DemoVersio")
                        My.Settings.Lisenssi = "DemoVersio"
                        MessageBox.Show("Lisenssi on virheellinen!")
                        LisenssiOK = False
                        Exit Function
                    End If


                    Tunnus = Trim(reader("Tunnus").ToString)
                    TmpLisenssi = s.Decrypt(reader("Lisenssi").ToString)
                    ' The license cached in the registry must be empty (nothing stored yet) or
                    ' equal the encrypted text in the database. Any other value is rejected.
                    If GetSetting("ValraZo", "Param", "Lisenssi", "") = "" Or _
                            GetSetting("ValraZo", "Param", "Lisenssi", "") = reader("Lisenssi").ToString Then
                        ' Tarkistetaan lisenssiavaimen oikeellisuus
                        If (frmRekisteröi.IsKeyValid(TmpLisenssi, Tunnus, "")) Then
                            ' Only a key whose GetKeyFeat result is 1339 passes. Any other value
                            ' returns False without a message.
                            If frmRekisteröi.GetKeyFeat(TmpLisenssi, Tunnus, "") = 1339 Then
                                ' Tarkistetaan oikeus palvelimen käyttöön
                                If My.Settings.radValinta = "Palvelin" And Not Tunnus.StartsWith("Server", StringComparison.Ordinal) Then
                                    ' Ei ole lisenssiä palvelimen käyttöön
                                    PalvelinLisenssiTarvitaan = True
                                    clsTopMostMessageBox.Show("ValraZo", "Lisenssi ei oikeuta palvelimen käyttöä!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    LisenssiOK = False
                                    Exit Function
                                Else
                                    ' Caching the encrypted license in both stores makes the
                                    ' comparison above succeed on later starts.
                                    SaveSetting("ValraZo", "Param", "Lisenssi", reader("Lisenssi").ToString)
                                    My.Settings.Lisenssi = reader("Lisenssi").ToString
                                    LisenssiOK = True
                                End If
                            Else
                                LisenssiOK = False
                            End If
                        Else
                            MessageBox.Show("Lisenssi on virheellinen!")
                            LisenssiOK = False
                        End If
                    Else
                        MessageBox.Show("Lisenssi on virheellinen!")
                        LisenssiOK = False
                    End If
                End If

            Else
                LisenssiOK = False
            End If
        Catch ex As Exception
            clsTopMostMessageBox.Show("Virhe_LisenssiOK", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Finally runs on the Exit Function paths too, so the connection is closed in every
            ' case.
            If cnn.State = ConnectionState.Open Then cnn.Close()
        End Try
    End Function

    Private Sub OhjeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OhjeToolStripMenuItem1.Click
        ' Avataan Ammattilaisen opas
        frmSelain.ShowDialog()
    End Sub

    Private Sub CloseToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripButton.Click
        TabControl1.Visible = False
        Me.Text = "Lastu"
    End Sub

    Private Sub BtnTallennaLasku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTallennaLasku.Click
        Try
            Dim ln As String = ""
            ' Omistaja on nyt pakollinen tila. Muut voivat olla tyhjinä
            ' Omistaja tietojen tallennus
            If txtAsiakkaanNimi.Enabled Then
                ' Tarkistetaan löytyykö omistaja jo tietokannasta toisella numerolla.
                AsiakasLaji = "Omistaja"
                ln = Tietokanta.TarkistaHenkilo(txtAsiakkaanNimi.Text)
                If ln.ToString <> txtAsiakasnumero.Text And ln.ToString <> "0" Then
                    ' Jos omistaja löytyy tietokannasta, jonkun muun numerolla niin poistetaan 
                    ' tämä tupla ja haetaan toinen asiakas
                    If MessageBox.Show("Omistaja on tietokannassa myös numerolla " & ln.ToString _
                                  & "! Poistetaanko tämä tupla asiakas tietokannasta?", "Asiakkaan tallennus", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        ' Poistetaan Asiakas numero ja haetaan toinen asiakas numero
                        Tietokanta.PoistaAsiakas(txtAsiakasnumero.Text)
                        ' After deleting the duplicate, the existing customer under number ln is
                        ' loaded in its place.
                        Tietokanta.HaeAsiakas(ln)
                    End If
                End If

                Tietokanta.TallennaAsiakas(OmNro.ToString)
                txtYtunnus.Enabled = False
                txtAsiakkaanNimi.Enabled = False
                txtLaskutusosoite.Enabled = False
                txtPostinumero.Enabled = False
                txtPostitoimipaikka.Enabled = False
                txtPuhelin.Enabled = False
                txtGSM.Enabled = False
                txtSähköpostiosoite.Enabled = False
                btnMuutaTallennaOM.Text = "Muokkaa"
                btnHaeAsiakas.Enabled = True
            End If
            ' An existing invoice relinks its owner, holder (HA) and payer (MA), then saves the
            ' invoice and its car. Holder and payer are linked only when both a name and a number
            ' are present.
            If LaskuRivi > 0 Then
                Tietokanta.LisääLaskunAsiakas(LaskuRivi.ToString, "OM")
                ' Lisätään haltija ja maksaja, jos ne on annettu
                If txtHaNimi.Text <> "" And HaNro > 0 Then Tietokanta.LisääLaskunAsiakas(LaskuRivi.ToString, "HA")
                If txtMaNimi.Text <> "" And MaNro > 0 Then Tietokanta.LisääLaskunAsiakas(LaskuRivi.ToString, "MA")
                ' Tallennetaan käsiteltävä lasku ja auto
                Tietokanta.TallennaLasku(LaskuRivi.ToString)
                Tietokanta.LisääLaskunAuto(LaskuRivi.ToString, Auto.Rivi.ToString)
            Else
                ' Ei ole laskua tallennettu ja tallennetaan ensimmäisen kerran.
                ' Tarkistetaan ettei omistaja numero ole nolla
                If OmNro = 0 Then
                    MessageBox.Show("Omistajan tiedot puuttuu!")
                    Exit Sub
                End If
                ' A payer is required on first save, and either a name or a non-zero MaNro is
                ' enough.
                If txtMaNimi.Text = "" And MaNro = 0 Then
                    MessageBox.Show("Maksajan tiedot puuttuu!")
                    Exit Sub
                End If
                ' Lisätään uusi lasku 
                Tietokanta.LisääLasku()
                ' Lisätään laskun omistajan asiakas numero
                Tietokanta.LisääLaskunAsiakas(LaskuRivi.ToString, "OM")
                ' Tallennetaan omistaja
                AsiakasLaji = "Omistaja"
                Tietokanta.TallennaAsiakas(txtAsiakasnumero.Text)
                ' Käsitellään Haltija
                If txtHaNimi.Text <> "" And HaNro > 0 Then
                    ' Lisätään laskulle Haltija ja tallennetaan se
                    Tietokanta.LisääLaskunAsiakas(LaskuRivi.ToString, "HA")
                    AsiakasLaji = "Haltija"
                    Tietokanta.TallennaAsiakas(txtHaAsiakasnumero.Text)
                End If
                ' Lisätään laskulle Maksaja
                Tietokanta.LisääLaskunAsiakas(LaskuRivi.ToString, "MA")
                ' Tallennetaan laskun auto
                Tietokanta.LisääLaskunAuto(LaskuRivi.ToString, Auto.Rivi.ToString)
                AsiakasLaji = "Maksaja"
                Tietokanta.TallennaAsiakas(txtMaAsiakasnumero.Text)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnTallennaLasku_Click")
        End Try
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        ' The toolbar button only resaves an existing invoice and never creates a new one.
        If LaskuRivi > 0 Then
            BtnTallennaLasku_Click(sender, e)         ' Tallennetaan nyt sivu
        End If
    End Sub

    Private Sub AsentajatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Avataan asentajien hallinta
        frmAsentajat.ShowDialog()
    End Sub

    Private Sub VaraosavarastoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VaraosavarastoToolStripMenuItem.Click
        ' Avataan osavaraston hallinta
        frmVaraosavarasto.ShowDialog()
    End Sub

    Private Sub BtnAutoSeuraava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoSeuraava.Click
        ' Siirrytään asiakas-sivulle
        TabControl1.SelectedTab = tabAsiakas
        ' Tarkistetaan täytyykö hakea asiakas tiedot
        If txtAsiakkaanNimi.Text = "" Then
            Me.AcceptButton = btnHaeAsiakas
            btnHaeAsiakas.Focus()
            Exit Sub
        End If
        Me.AcceptButton = btnSeuraava
        btnSeuraava.Focus()
    End Sub

    Private Sub BtnEdellinen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdellinen.Click
        ' Otetaan edellinen kortti
        TabControl1.SelectedTab = tabAuto
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOsaEdellinen.Click
        ' Otetaan edellinen kortti
        TabControl1.SelectedTab = tabTyoErittely
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOsaSeuraava.Click
        ' Otetaan seuraava kortti
        ' Tallennetaan
        BtnTallennaLasku_Click(sender, e)
        ' Käydään laskutusosassa
        TabControl1.SelectedTab = tabLaskutus
        ' Oletusacceptbutton=tallenna
        Me.AcceptButton = btnTallennaLasku
    End Sub

End Class
