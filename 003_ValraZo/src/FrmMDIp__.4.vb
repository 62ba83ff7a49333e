' Runs the invoice editor's customer, vehicle and part-row controls on the main form. The holder
' (Haltija) and payer (Maksaja) panels share one pattern: "new" clears and unlocks the fields,
' then sets AsiakasLaji and a flag before calling LisääAsiakas, while "fetch" sets AsiakasLaji and
' opens a modal picker. Part rows use one two-state button. The first press unlocks the editors
' with defaults, and the second runs LaskeOsarivi, which prices the row, creates the invoice if
' Laskunro is 0, inserts or updates the row and refreshes the totals. EventsOn guards the checkbox
' handlers against re-entry, and row number 999 is kept for the small-supplies surcharge row.
Imports BarcodeLib

Partial Public Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only while txtHaNimi is disabled, meaning the holder panel is not already open for
    ''' editing, so a second press during editing does nothing. AsiakasLaji and UusiHA are set and
    ''' the fields are cleared before LisääAsiakas runs, so that call sees holder mode and empty
    ''' fields.
    ''' </summary>
    Private Sub BtnUusiHa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUusiHa.Click

        Try
            If txtHaNimi.Enabled = False Then
                AsiakasLaji = "Haltija"
                UusiHA = True

                txtHaNimi.Text = ""
                txtHaOsoite.Text = ""
                txtHaPostinumero.Text = ""
                txtHaPtp.Text = ""
                txtHaPuhelin.Text = ""
                txtHaGsm.Text = ""
                txtHaSähköposti.Text = ""
                txtHaYtunnus.Text = ""

                LisääAsiakas()

                ' The fields are unlocked only after LisääAsiakas returns. Fetch and new are then
                ' disabled, so the user must finish through btnMuutaTallennaHA, now labelled
                ' "Tallenna".
                txtHaYtunnus.Enabled = True
                txtHaNimi.Enabled = True
                txtHaOsoite.Enabled = True
                txtHaPostinumero.Enabled = True
                txtHaPtp.Enabled = True
                txtHaPuhelin.Enabled = True
                txtHaGsm.Enabled = True
                txtHaSähköposti.Enabled = True

                btnMuutaTallennaHA.Text = "Tallenna"
                btnHaeHa.Enabled = False
                btnUusiHa.Enabled = False
                txtHaNimi.Select()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnUusiHa_Click")
        End Try

    End Sub

    Private Sub BtnHaeHa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHaeHa.Click

        ' AsiakasLaji is the only value this handler sets before the modal picker opens, so it
        ' must be assigned first.
        AsiakasLaji = "Haltija"
        frmValitseAsiakas.ShowDialog()

    End Sub

    ''' <summary>
    ''' Mirrors BtnUusiHa_Click for the payer panel, with AsiakasLaji "Maksaja" and the UusiMA flag.
    ''' </summary>
    Private Sub BtnUusiMa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUusiMa.Click

        Try
            If txtMaNimi.Enabled = False Then
                AsiakasLaji = "Maksaja"
                UusiMA = True

                txtMaNimi.Text = ""
                txtMaOsoite.Text = ""
                txtMaPostinumero.Text = ""
                txtMaPtp.Text = ""
                txtMaPuhelin.Text = ""
                txtMaGsm.Text = ""
                txtMaSähköposti.Text = ""
                txtMaYtunnus.Text = ""

                LisääAsiakas()

                txtMaYtunnus.Enabled = True
                txtMaNimi.Enabled = True
                txtMaOsoite.Enabled = True
                txtMaPostinumero.Enabled = True
                txtMaPtp.Enabled = True
                txtMaPuhelin.Enabled = True
                txtMaGsm.Enabled = True
                txtMaSähköposti.Enabled = True

                btnMuutaTallennaMA.Text = "Tallenna"
                btnHaeMa.Enabled = False
                btnUusiMa.Enabled = False
                txtMaNimi.Select()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnUusiMa_Click")
        End Try

    End Sub

    Private Sub BtnHaeMa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHaeMa.Click

        AsiakasLaji = "Maksaja"
        frmValitseAsiakas.ShowDialog()

    End Sub

    ''' <summary>
    ''' Does nothing for an empty plate. For a known plate (TarkistaAuto True) with no make filled
    ''' in, it loads the car and then runs BtnHaeVanhasta_Click. If a make is present it saves the
    ''' car instead. An unknown plate is inserted through LisääAuto. Afterwards Enter triggers
    ''' btnAutoSeuraava.
    ''' </summary>
    Private Sub TxtRekisteritunnus_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRekisteritunnus.Leave

        Try
            If txtRekisteritunnus.Text <> "" Then
                ' Len counts characters, so an 11-character plate such as "ABC-1234567" is
                ' rejected. The Exit Sub skips every save and leaves AcceptButton unchanged.
                If Len(txtRekisteritunnus.Text) > 10 Then
                    MessageBox.Show("Rekisteritunnuksen maksimipituus on 10 merkkiä!", "ValraZo")
                    Exit Sub
                End If

                If TarkistaAuto(txtRekisteritunnus.Text) = False Then
                    LisääAuto()
                Else
                    If txtMerkki.Text = "" Then
                        HaeAuto(txtRekisteritunnus.Text)
                        BtnHaeVanhasta_Click(sender, e)
                    Else
                        TallennaAuto(txtRekisteritunnus.Text)
                    End If
                End If
                AcceptButton = btnAutoSeuraava
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtRekisteritunnus_Leave")
        End Try

    End Sub

    Private Sub BtnLisääOsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLisääOsa.Click

        Try
            ' on painettu LISÄÄ OSA
            If txtOsaNimike.Enabled = False Then
                ' Lisakirjaus

                txtOsaNimike.Enabled = True
                ' First state of the two-state button, entered because the editors are disabled.
                ' It unlocks them and resets them for a new row.
                txtOsaMäärä.Enabled = True
                txtOsaHinta.Enabled = True
                txtOsaYksikkö.Enabled = True
                txtOsaAle.Enabled = True
                cboOsanALV.Enabled = True
                btnHaeOsa.Enabled = True
                txtOsaNimike.Select()

                ' ja niin uuden rivin lisäys osaerittelyyn, gridiin
                Rivejä = OsaerittelyDataGridView.RowCount
                txtOsaRivi.Text = OsaerittelyDataGridView.RowCount.ToString

                txtOsaNimike.Text = ""
                ' Defaults for a fresh row are quantity 1, unit "kpl", price 0, discount 0 and the
                ' invoice's VAT rate Lasku.AlvPro. The empty txtOsaRivi set below is what makes
                ' LaskeOsarivi insert rather than update.
                txtOsaMäärä.Text = "1"
                txtOsaYksikkö.Text = "kpl"
                txtOsaHinta.Text = "0"
                txtOsaAle.Text = "0"
                cboOsanALV.Text = Lasku.AlvPro.ToString
                txtOsaRivi.Text = ""
                txtOsaYhteensä.Text = "0"

            Else
                'on painettu tallennaosa

                If radEiHakua.Checked = False Then
                    'jos haetaan varaosaan perustuen
                    BtnHaeOsa_Click(sender, e)
                End If

                ' "-1" in txtVarastoRivi means the row is not linked to a stock item. Any other
                ' value is passed to HaeVaraosanTyöt before the row is priced.
                If txtVarastoRivi.Text <> "-1" Then HaeVaraosanTyöt(txtVarastoRivi.Text)

                ' An empty quantity stops here, before any pricing or saving. The editors stay
                ' enabled so the user can correct the value and press again.
                If txtOsaMäärä.Text = "" Then
                    MessageBox.Show("Määrä puuttuu.")
                    txtOsaMäärä.Select()
                    Exit Sub
                End If

                ' False makes LaskeOsarivi reload the part grid after saving. Tallentamatta then
                ' marks the invoice as having unsaved changes.
                LaskeOsarivi(False)
                Tallentamatta = True

                txtOsaNimike.Enabled = False
                txtOsaMäärä.Enabled = False
                txtOsaHinta.Enabled = False
                txtOsaYksikkö.Enabled = False
                txtOsaAle.Enabled = False
                cboOsanALV.Enabled = False
                btnHaeOsa.Enabled = False
                btnMuutaOsa.Enabled = False
                btnPoistaOsa.Enabled = False
                btnLisääOsa.Focus()

                ' Only on the first saved part is the surcharge checkbox set from the
                ' Pientarvikelisa setting. Because CheckedChanged fires only on a real change, row
                ' 999 is added or removed only when the box actually flips.
                If EkaOsa Then
                    If My.Settings.Pientarvikelisa Then
                        chePientarvike.Checked = True
                    Else
                        chePientarvike.Checked = False
                    End If

                    EkaOsa = False
                End If

                ' In barcode mode the editors reopen at once with the same defaults as the first
                ' state, so the next scan can go straight into a new row.
                If (cheViivakoodi.Checked Or cheViivakoodi2.Checked) Then
                    'jos tultu viivakoodilukijalta
                    txtOsaNimike.Enabled = True
                    txtOsaMäärä.Enabled = True
                    txtOsaHinta.Enabled = True
                    txtOsaYksikkö.Enabled = True
                    txtOsaAle.Enabled = True
                    cboOsanALV.Enabled = True
                    btnHaeOsa.Enabled = True
                    txtOsaNimike.Select()

                    ' ja niin uuden rivin lisäys osaerittelyyn, gridiin
                    Rivejä = OsaerittelyDataGridView.RowCount

                    txtOsaRivi.Text = OsaerittelyDataGridView.RowCount.ToString
                    txtOsaNimike.Text = ""
                    txtOsaMäärä.Text = "1"
                    txtOsaYksikkö.Text = "kpl"
                    txtOsaHinta.Text = "0"
                    txtOsaAle.Text = "0"
                    cboOsanALV.Text = Lasku.AlvPro.ToString
                    txtOsaRivi.Text = ""
                    txtOsaYhteensä.Text = "0"
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnLisääOsa_Click")
        End Try

    End Sub

    ''' <summary>
    ''' Saves the part row being edited. An empty txtOsaRivi inserts a new row as number Rivejä + 1,
    ''' or above the highest number left after a deletion, and any other number updates that row.
    ''' If there is no invoice yet, an invoice is created first so the row has an invoice to belong
    ''' to.
    ''' </summary>
    Sub LaskeOsarivi(ByVal blnMuokkaus As Boolean)

        'Tämä yhteissumma on VEROTON MYYNTI, EI ALV MÄÄRÄ!
        'Tässä tapahtuu siis verottoman myynnin laskeminen KULLEKIN OSARIVILLE.
        txtOsaYhteensä.Text = Math.Round((Convert.ToDecimal(txtOsaMäärä.Text.Replace(".", ",")) * Convert.ToDecimal(txtOsaHinta.Text)) * (1 - (Convert.ToDecimal(txtOsaAle.Text) / 100)), 2).ToString("0.00")

        ' The unnumbered line above computes quantity × price × (1 − discount/100), rounded to 2
        ' decimals. For example, quantity "2.5" (the dot becomes a comma before conversion), price
        ' 10 and discount 20 give 2,5 × 10 × 0,8 = 20.00. Only the quantity gets the dot
        ' replacement. With 0% VAT the VAT-inclusive total equals the net, VAT is "0,00", and the
        ' " (alv 0%) *" marker is appended to the name once.
        If Convert.ToDouble(cboOsanALV.Text) = 0 Then
            ' jos alv on 0%
            txtOsaYhteensäAlv.Text = Math.Round(Convert.ToDecimal(txtOsaYhteensä.Text), 2).ToString("0.00")
            txtOsaAlv.Text = "0,00"

            If txtOsaNimike.Text.Contains(" (alv 0%) *") = False Then
                txtOsaNimike.Text = txtOsaNimike.Text & " (alv 0%) *"
            End If

        Else
            ' jos alv on muu kuin 0%
            If txtOsaNimike.Text.Contains(" (alv 0%) *") = True Then
                ' Jos tuote on aiemmin ollut alv0%
                txtOsaNimike.Text = txtOsaNimike.Text.Substring(0, txtOsaNimike.Text.IndexOf(" (alv 0%) *"))
            End If

            ' Coming from 0% to another rate, the name is cut at the first marker, which drops the
            ' marker and any text after it. With cheOsaAlv checked, the total is divided by (1 +
            ' AlvPro/100), so 124 at 24% gives 100.00 with VAT "0,00".
            If cheOsaAlv.Checked Then
                'Jos on valittu ALV 0% osille
                txtOsaYhteensäAlv.Text = Math.Round(Convert.ToDecimal(txtOsaYhteensä.Text) / (1 + Lasku.AlvPro / 100), 2).ToString("0.00")
                txtOsaAlv.Text = "0,00"
            Else
                txtOsaYhteensäAlv.Text = txtOsaYhteensä.Text
                ' VAT is extracted as total − total/(1 + rate/100). A total of 124 at rate 24
                ' gives 124 − 100 = 24.00.
                txtOsaAlv.Text = Math.Round(Convert.ToDecimal(txtOsaYhteensä.Text) - (Convert.ToDecimal(txtOsaYhteensä.Text) / (1 + (Convert.ToDouble(cboOsanALV.Text) / 100))), 2).ToString("0.00")
            End If
        End If

        ' Ja vielä tallennus varsinaiseen Osa-tietokantaan
        If Laskunro = 0 Then LisääLasku()

        'VARMISTETTU NYT, ETTÄ LISÄYS TAPAHTUU OIKEIN
        If txtOsaRivi.Text = "" Then
            'JOS OSARIVIÄ EI OLE OLEMASSA, LISÄTÄÄN UUSI
            LisääOsarivi(Math.Max(Rivejä, SuurinRivinumero(OsaerittelyDataGridView)) + 1)
            ' Only a newly inserted row updates stock, passing the quantity and True. Resetting
            ' txtVarastoRivi to "-1" afterwards keeps the next row from reusing the same stock
            ' link. Row 999 is neither inserted nor updated in this method.
            If txtVarastoRivi.Text <> "-1" Then PäivitäVarasto(txtVarastoRivi.Text, CDbl(txtOsaMäärä.Text.Replace(".", ",")), True)
            txtVarastoRivi.Text = "-1"

        ElseIf txtOsaRivi.Text = "999" Then
            'EI KESKEN
        Else
            'JOS TÄLLÄ RIVINUMEROLLA ON OSARIVI , PÄIVITETÄÄN SE 
            PäivitäOsarivi(txtOsaRivi.Text)

        End If

        ' Passing True skips the grid reload, but the net-sales and parts-VAT totals are still
        ' recomputed below from the invoice LaskuRivi.
        If blnMuokkaus = False Then HaeOsaErittely(LaskuRivi.ToString)

        txtVerotonMyynti.Text = LaskeVerotonOsaMyynti(LaskuRivi.ToString).ToString
        txtOsienALVyht.Text = LaskeOsienAlv(LaskuRivi.ToString).ToString

    End Sub

    ' Highest row number (column 6) in a work or part grid, leaving out row 999.
    Private Function SuurinRivinumero(ByVal taulukko As DataGridView) As Integer
        ' Cells that are empty or not numbers fail TryParse and are skipped. An empty grid returns
        ' 0. With rows numbered 1, 3 and 999, the result is 3, so LaskeOsarivi picks max(3, 3) + 1
        ' = 4.
        Dim suurin As Integer = 0
        For Each r As DataGridViewRow In taulukko.Rows
            Dim n As Integer
            If Integer.TryParse(Convert.ToString(r.Cells(6).Value), n) AndAlso n <> 999 AndAlso n > suurin Then suurin = n
        Next
        Return suurin
    End Function

    Private Sub BtnMuutaOsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMuutaOsa.Click

        Try
            ' Loads the selected row into the editors. Columns 0–6 hold name, quantity, unit,
            ' price, discount, total and row number, and column 9 holds the VAT rate. A non-empty
            ' txtOsaRivi makes the next LaskeOsarivi update this row. If no row is selected,
            ' CurrentRow is Nothing and the resulting exception is shown by the Catch.
            txtOsaNimike.Enabled = True
            txtOsaMäärä.Enabled = True
            txtOsaHinta.Enabled = True
            txtOsaYksikkö.Enabled = True
            txtOsaAle.Enabled = True
            cboOsanALV.Enabled = True

            btnHaeOsa.Enabled = True

            Dim rivi As Integer
            rivi = OsaerittelyDataGridView.CurrentRow.Index
            Rivejä = OsaerittelyDataGridView.RowCount
            txtOsaNimike.Text = Convert.ToString(OsaerittelyDataGridView(0, rivi).Value)
            txtOsaMäärä.Text = Convert.ToString(OsaerittelyDataGridView(1, rivi).Value)
            txtOsaYksikkö.Text = Convert.ToString(OsaerittelyDataGridView(2, rivi).Value)
            txtOsaHinta.Text = Convert.ToString(OsaerittelyDataGridView(3, rivi).Value)
            txtOsaAle.Text = Convert.ToString(OsaerittelyDataGridView(4, rivi).Value)
            txtOsaYhteensä.Text = Convert.ToString(OsaerittelyDataGridView(5, rivi).Value)
            txtOsaRivi.Text = Convert.ToString(OsaerittelyDataGridView(6, rivi).Value)
            cboOsanALV.Text = Convert.ToString(OsaerittelyDataGridView(9, rivi).Value)

            ' Rows saved without a VAT rate fall back to the invoice rate.
            If cboOsanALV.Text = "" Then
                cboOsanALV.Text = Lasku.AlvPro.ToString
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnMuutaOsa_Click")
        End Try

    End Sub

    Private Sub BtnPoistaOsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPoistaOsa.Click

        Try
            Dim rivi, pilkku As Integer
            rivi = OsaerittelyDataGridView.CurrentRow.Index

            txtOsaRivi.Text = Convert.ToString(OsaerittelyDataGridView(6, rivi).Value)

            ' The quantity is kept with comma decimals in strSolu(8), so it can be returned to
            ' stock after the row is deleted.
            strSolu(8) = OsaerittelyDataGridView.Rows(rivi).Cells(1).Value.ToString.Replace(".", ",") 'kappalemäärä var-tietokantaan takaisin perintää varten

            ' A ";" in the part name marks a stock code. KoodiEnsin decides which side of the
            ' first ";" holds it. With KoodiEnsin on, "ABC123;Oil filter" yields "ABC123". With it
            ' off, "Oil filter;ABC123" yields "ABC123".
            If InStr(OsaerittelyDataGridView.Rows(rivi).Cells(0).Value.ToString, ";") > 0 Then
                'PALAUTUS VARASTOON!   Tässä nyt etsitään sitä koodin pilkun paikkaa nimikkeestä  
                pilkku = InStr(OsaerittelyDataGridView.Rows(rivi).Cells(0).Value.ToString, ";")

                'KUN NÄIN SAATIIN HUOMIO KIINNITETTYÄ, ETTÄ onko viivakoodi alussa tai lopussa...tässä se muutos...
                If My.Settings.KoodiEnsin = True Then
                    'strsolu9 on koodi varatietokantaan
                    strSolu(9) = Trim(Microsoft.VisualBasic.Mid(OsaerittelyDataGridView.Rows(rivi).Cells(0).Value.ToString, 1, pilkku - 1))
                Else
                    'strsolu9 on koodi varatietokantaan
                    strSolu(9) = Trim(Microsoft.VisualBasic.Mid(OsaerittelyDataGridView.Rows(rivi).Cells(0).Value.ToString, pilkku + 1))
                End If
            Else
                ' "-1" means no stock code, so nothing is returned to stock below.
                strSolu(9) = "-1"
            End If

            ' The row is deleted only if it has a row number. The grid is then reloaded from the
            ' current invoice.
            If txtOsaRivi.Text <> "" Then
                PoistaOsarivi(txtOsaRivi.Text) 'kyselysuunnittelija ottaa tästä ilmaisun "Laskuro" siis lasku aktiivinen
                HaeOsaErittely(LaskuRivi.ToString)
            End If

            ' Stock is credited by code after the deletion, with False as the direction flag, the
            ' opposite of the True passed when a row is added.
            If strSolu(9) <> "-1" Then PäivitäVarastoKoodi(strSolu(9), strSolu(8), False) 'Var tietokantaan takaisin

            txtVerotonMyynti.Text = LaskeVerotonOsaMyynti(LaskuRivi.ToString).ToString

            txtOsienALVyht.Text = LaskeOsienAlv(LaskuRivi.ToString).ToString

            txtOsaNimike.Enabled = False
            txtOsaMäärä.Enabled = False
            txtOsaHinta.Enabled = False
            txtOsaYksikkö.Enabled = False
            txtOsaAle.Enabled = False
            cboOsanALV.Enabled = False

            btnMuutaOsa.Enabled = False
            btnPoistaOsa.Enabled = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnPoistaOsa_Click")
        End Try

    End Sub

    Private Sub BtnMuutaPvm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMuutaPvm.Click

        ' Each press flips both date fields' Enabled state, so they toggle together only while
        ' they start in the same state.
        txtLaskunPäivä.Enabled = Not txtLaskunPäivä.Enabled
        txtEräpäivä.Enabled = Not txtEräpäivä.Enabled

    End Sub

    Private Sub TabLaskutus_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabLaskutus.Enter

        Try
            If txtTyöRivitYhteensä.Text = "" Then txtTyöRivitYhteensä.Text = "0"
            If txtOsaRivitYhteensä.Text = "" Then txtOsaRivitYhteensä.Text = "0"

            txtTyötYhteensä_eur.Text = txtTyöRivitYhteensä.Text
            txtOsatYhteensä_eur.Text = txtOsaRivitYhteensä.Text
            txtOsienALVyht.Text = LaskeOsienAlv(LaskuRivi.ToString).ToString

            txtYhteensä_eur.Text = Convert.ToString(Format(CDbl(txtTyöRivitYhteensä.Text) + CDbl(txtOsaRivitYhteensä.Text), "0.00"))

            If cheALV0.Checked = True Then
                txtALV.Text = "0.00"
            Else
                ' Work totals are treated as VAT-inclusive. Work 124 at AlvPro 24 gives 124 − 124
                ' × 100/124 = 24, and adding a parts VAT of 10 shows 34.00.
                txtALV.Text = Convert.ToString(Format((Convert.ToDouble(txtTyöRivitYhteensä.Text) - (CDbl(txtTyöRivitYhteensä.Text) * 100 / (100 + Lasku.AlvPro)) + Convert.ToDouble(txtOsienALVyht.Text)), "0.00"))
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Lasku-ikkuna")
        End Try

    End Sub

    Private Sub OptOm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOm.CheckedChanged

        Try
            ' The handler does not test Checked, so it runs on both check and uncheck of optOm. It
            ' copies the owner into the payer panel, sets MaNro to OmNro, and locks the payer
            ' fields and buttons.
            txtMaAsiakasnumero.Text = OmNro.ToString
            txtMaNimi.Text = txtAsiakkaanNimi.Text
            txtMaOsoite.Text = txtLaskutusosoite.Text
            txtMaPostinumero.Text = txtPostinumero.Text
            txtMaPtp.Text = txtPostitoimipaikka.Text
            txtMaGsm.Text = txtGSM.Text
            txtMaPuhelin.Text = txtPuhelin.Text
            txtMaSähköposti.Text = txtSähköpostiosoite.Text
            txtMaYtunnus.Text = txtYtunnus.Text
            txtMaFinvoiceID.Text = txtFinvoiceID.Text
            txtMaFinvoiceMediator.Text = txtFinvoiceMediator.Text
            MaNro = OmNro               ' Tässä Maaksajan asiakasnumero

            txtMaAsiakasnumero.Enabled = False
            txtMaNimi.Enabled = False
            txtMaOsoite.Enabled = False
            txtMaPostinumero.Enabled = False
            txtMaPtp.Enabled = False
            txtMaPuhelin.Enabled = False
            txtMaGsm.Enabled = False
            txtMaSähköposti.Enabled = False
            txtMaYtunnus.Enabled = False
            txtMaFinvoiceID.Enabled = False
            txtMaFinvoiceMediator.Enabled = False

            btnHaeMa.Enabled = False
            btnUusiMa.Enabled = False
            btnMuutaTallennaMA.Enabled = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Omistajasta maksaja")
        End Try

    End Sub

    Private Sub OptHa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optHa.CheckedChanged

        ' Jos haltija ei ole piste
        If txtHaNimi.Text <> "" And HaNro > 0 Then
            txtMaAsiakasnumero.Text = HaNro.ToString
            txtMaNimi.Text = txtHaNimi.Text
            txtMaOsoite.Text = txtHaOsoite.Text
            txtMaPostinumero.Text = txtHaPostinumero.Text
            txtMaPtp.Text = txtHaPtp.Text
            txtMaPuhelin.Text = txtHaPuhelin.Text
            txtMaGsm.Text = txtHaGsm.Text
            txtMaSähköposti.Text = txtHaSähköposti.Text
            txtMaYtunnus.Text = txtHaYtunnus.Text
            txtMaFinvoiceID.Text = txtHaFinvoiceID.Text
            txtMaFinvoiceMediator.Text = txtHaFinvoiceMediator.Text
            MaNro = HaNro 'asiakasnumero 

            txtMaAsiakasnumero.Enabled = False
            txtMaNimi.Enabled = False
            txtMaOsoite.Enabled = False
            txtMaPostinumero.Enabled = False
            txtMaPtp.Enabled = False
            txtMaPuhelin.Enabled = False
            txtMaGsm.Enabled = False
            txtMaSähköposti.Enabled = False
            txtMaYtunnus.Enabled = False
            txtMaFinvoiceID.Enabled = False
            txtMaFinvoiceMediator.Enabled = False

            btnHaeMa.Enabled = False
            btnUusiMa.Enabled = False
            btnMuutaTallennaMA.Enabled = False
        Else
            optOm.Checked = True
        End If

    End Sub

    Private Sub OptMuu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMuu.CheckedChanged

        ' Clears the payer and sets MaNro to 0, then re-enables only the fetch, new and save
        ' buttons. The text boxes keep whatever Enabled state they had.
        txtMaAsiakasnumero.Text = "0"
        MaNro = 0
        txtMaNimi.Text = ""
        txtMaOsoite.Text = ""
        txtMaPostinumero.Text = ""
        txtMaPtp.Text = ""
        txtMaPuhelin.Text = ""
        txtMaGsm.Text = ""
        txtMaSähköposti.Text = ""
        txtMaYtunnus.Text = ""
        txtMaPuhelin.Text = ""
        txtMaFinvoiceID.Text = ""
        txtMaFinvoiceMediator.Text = ""

        btnHaeMa.Enabled = True
        btnUusiMa.Enabled = True
        btnMuutaTallennaMA.Enabled = True

    End Sub

    Private Sub TxtSelite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSelite.KeyPress
        ' The description and part-name boxes both pass their key presses through TekstitIsolla.
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtOsaNimike_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOsaNimike.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub BtnHaeOsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHaeOsa.Click

        ' Hakutapa records the search mode. A code search passes True as the second argument and
        ' takes the third from cheViivakoodi2, while a name search passes False for both. If
        ' neither option is checked, nothing happens.
        If txtOsaNimike.Text <> "" Then
            If optKoodi.Checked Then
                Hakutapa = "Koodi"
                If cheViivakoodi2.Checked Then
                    Tietokanta.HaeVaraosa(txtOsaNimike.Text.ToString, True, True)
                Else
                    Tietokanta.HaeVaraosa(txtOsaNimike.Text.ToString, True, False)
                End If

            ElseIf optNimike.Checked Then
                Hakutapa = "Nimike"
                Tietokanta.HaeVaraosa(txtOsaNimike.Text.ToString, False, False)
            End If
        Else
            ' An empty name opens the stock dialog instead, with its close button relabelled
            ' "Valitse". ShowDialog blocks, so the label returns to "Sulje" only after the dialog
            ' closes.
            frmVaraosavarasto.btnSulje.Text = "Valitse"
            frmVaraosavarasto.ShowDialog()
            frmVaraosavarasto.btnSulje.Text = "Sulje"
        End If

    End Sub

    Private Sub CheALV0_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cheALV0.CheckedChanged

        Try
            ' EventsOn is cleared while cheTyöAlv and cheOsaAlv are synced, so any re-entry into
            ' this handler, or into others that test EventsOn, returns without work. MuutaALV runs
            ' only after EventsOn is back on. The totals then follow the same rules as
            ' TabLaskutus_Enter.
            If EventsOn = True Then
                EventsOn = False
                cheTyöAlv.Checked = cheALV0.Checked
                cheOsaAlv.Checked = cheALV0.Checked
                EventsOn = True

                MuutaALV(cheALV0.Checked)
                txtTyötYhteensä_eur.Text = txtTyöRivitYhteensä.Text
                txtOsatYhteensä_eur.Text = txtOsaRivitYhteensä.Text

                If txtTyöRivitYhteensä.Text = "" Then txtTyöRivitYhteensä.Text = "0"
                If txtOsaRivitYhteensä.Text = "" Then txtOsaRivitYhteensä.Text = "0"

                txtYhteensä_eur.Text = Convert.ToString(Format(CDbl(txtTyöRivitYhteensä.Text) + CDbl(txtOsaRivitYhteensä.Text), "0.00"))

                If cheALV0.Checked = True Then
                    txtALV.Text = "0.00"
                Else
                    txtALV.Text = Convert.ToString(Format((Convert.ToDouble(txtTyöRivitYhteensä.Text) - (CDbl(txtTyöRivitYhteensä.Text) * 100 / (100 + Lasku.AlvPro)) + Convert.ToDouble(txtOsienALVyht.Text)), "0.00"))
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ALV0")
        End Try

    End Sub

    Private Sub ChePientarvike_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chePientarvike.CheckedChanged

        Try
            ' Skipped while an existing invoice is being loaded (LaskuHaettu) or while events are
            ' suppressed. Checking adds surcharge row 999 and shows Pientarvike. Unchecking
            ' removes row 999 and shows 0. The invoice is then created if Laskunro is 0, or saved
            ' otherwise.
            If LaskuHaettu = False And EventsOn = True Then
                'Uusi pientarvikelisä
                If chePientarvike.Checked = True Then
                    txtPientarvike.Text = Pientarvike.ToString
                    LisääOsarivi(999)
                    HaeOsaErittely(LaskuRivi.ToString)
                Else
                    txtPientarvike.Text = "0"
                    PoistaOsarivi("999")
                    HaeOsaErittely(LaskuRivi.ToString)
                End If

                txtOsienALVyht.Text = LaskeOsienAlv(LaskuRivi.ToString).ToString
                If Laskunro = 0 Then
                    LisääLasku()
                Else
                    TallennaLasku(LaskuRivi.ToString)
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Pientarvikelisä")
        End Try

    End Sub

    Private Sub BtnTyömääräys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTyömääräys.Click

        Try
            ' The invoice is saved first so the work-order print works from current data. The
            ' dialog opens only when LisenssiOK is set.
            BtnTallennaLasku_Click(sender, e)
            If LisenssiOK Then
                frmTulostaTyömääräysUusi.ShowDialog()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnTyömääräys")
        End Try

    End Sub

    Private Sub BtnAutoTallenna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoTallenna.Click

        Try
            ' An empty plate saves nothing. It resets Auto.Rivi to 0 and Rekisteritunnus to empty.
            ' Otherwise Auto.Uusi chooses between insert and update, and the update is keyed by
            ' the stored Rekisteritunnus rather than the text box.
            If txtRekisteritunnus.Text = "" Then
                Auto.Rivi = 0
                Rekisteritunnus = txtRekisteritunnus.Text
            ElseIf Auto.Uusi Then
                LisääAuto()
            Else
                TallennaAuto(Rekisteritunnus)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnAutoTallenna")
        End Try

    End Sub

End Class
