' Runs the main window's event handlers for invoices, cars and spare-part rows. It looks up a
' customer from a car's registration number, saves the car when the customer tab is entered, and
' edits or reorders rows in the parts grid. It also switches the two barcode modes and serves menu
' items that open other forms, recalculate VAT, install a beta version or import files. Row edits
' and moves copy grid cells into the shared strSolu array before calling Tietokanta. A move runs a
' delete and two move steps in order, then reloads the grid with HaeOsaErittely.
Partial Public Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Finds the customer in two steps. First it takes the newest invoice for the car (TOP 1
    ''' ordered by Laskunpvm descending) and reads its owner (OmRivi) and holder (HaRivi) numbers.
    ''' If the car has no invoice, it falls back to the first tblAsiakkaat row with the same
    ''' registration number. Any exception is shown in a message box.
    ''' </summary>
    Public Sub BtnHaeVanhasta_Click(sender As System.Object, e As EventArgs) Handles btnHaeVanhasta.Click
        Dim ConVanha As New SqlClient.SqlConnection, CmdVanha As SqlClient.SqlCommand, ReadVanha As SqlClient.SqlDataReader
        Try
            ConVanha.ConnectionString = ConnectionStr
            ConVanha.Open()
            CmdVanha = New SqlClient.SqlCommand
            CmdVanha.CommandType = CommandType.Text
            ' Allows up to 600 seconds before the query times out.
            CmdVanha.CommandTimeout = 600
            ' Haetaan auton edellisestä laskusta asiakkaan numero
            CmdVanha.CommandText =
                "SELECT TOP (1) tblLaskut.OmRivi, tblLaskut.HaRivi, tblLaskut.MaRivi FROM         tblLaskut INNER JOIN tblAutot ON tblLaskut.Autorivi = tblAutot.Rivi CROSS JOIN tblAsiakkaat WHERE " _
                & "    (tblAutot.Rekisteritunnus = @Rekisteritunnus) ORDER BY tblLaskut.Laskunpvm DESC "
            CmdVanha.Parameters.AddWithValue("@Rekisteritunnus", txtRekisteritunnus.Text)
            CmdVanha.Connection = ConVanha
            ReadVanha = CmdVanha.ExecuteReader()
            If ReadVanha.HasRows Then
                While (ReadVanha.Read())
                    txtAsiakasnumero.Text = Convert.ToString(ReadVanha.Item("OmRivi"))
                    txtHaAsiakasnumero.Text = Convert.ToString(ReadVanha.Item("HaRivi"))
                    Asiakas.OmNro = Convert.ToInt32(txtAsiakasnumero.Text)
                    Asiakas.HaNro = Convert.ToInt32(txtHaAsiakasnumero.Text)
                    ' Zero means the invoice has no customer in that role. When both numbers are
                    ' positive, the holder is fetched last, so AsiakasLaji ends as "Haltija".
                    If Asiakas.OmNro > 0 Then
                        AsiakasLaji = "Omistaja"
                        Tietokanta.HaeAsiakas(txtAsiakasnumero.Text)
                    End If
                    If Asiakas.HaNro > 0 Then
                        AsiakasLaji = "Haltija"
                        Tietokanta.HaeAsiakas(txtHaAsiakasnumero.Text)
                    End If
                End While
            Else
                ' Ei löytynyt edellisestä laskusta asiakasta.
                ReadVanha.Close()
                CmdVanha.CommandText =
                    "SELECT TOP (1) Rivi FROM         tblAsiakkaat WHERE     (Rekisteritunnus = @Rekisteritunnus) "
                ' Reuses the @Rekisteritunnus parameter already attached to the command.
                ReadVanha = CmdVanha.ExecuteReader()
                If ReadVanha.HasRows Then
                    While (ReadVanha.Read())
                        txtAsiakasnumero.Text = Convert.ToString(ReadVanha.Item("Rivi"))
                        Asiakas.OmNro = Convert.ToInt32(txtAsiakasnumero.Text)
                        If Asiakas.OmNro > 0 Then
                            AsiakasLaji = "Omistaja"
                            Tietokanta.HaeAsiakas(txtAsiakasnumero.Text)
                        End If
                    End While
                End If
            End If
            ReadVanha.Close()
            btnSeuraava.Focus()
            ' Makes Enter press btnSeuraava after the lookup.
            AcceptButton = btnSeuraava
            CmdVanha.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_btnHaeVanhasta_Click")
        End Try
        ' Runs after the Catch as well, so the connection is closed whether or not the lookup
        ' failed.
        ConVanha.Close()
    End Sub
    Private Sub AjanvarausToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjanvarausToolStripMenuItem.Click
        frmAjanvaraus.Show()
    End Sub
    Private Sub BtnTulostaLisatiedot_Click(sender As Object, e As EventArgs) Handles btnTulostaLisatiedot.Click
        frmLisätiedot.ShowDialog()
    End Sub
    Private Sub TabAsiakas_Enter(sender As System.Object, e As EventArgs) Handles tabAsiakas.Enter
        ' SivulleTultiin decides whether entering the tab should do anything. If it returns False,
        ' nothing is saved.
        If Not SivulleTultiin(tabAsiakas) Then Exit Sub
        ' Registration numbers longer than 10 characters are rejected with a message and the car
        ' is not saved. Otherwise the car is inserted when TarkistaAuto reports it missing, and
        ' saved under that registration number when it exists.
        If Len(txtRekisteritunnus.Text) > 10 Then
            MessageBox.Show("Rekisteritunnuksen maksimipituus on 10 merkkiä!", "ValraZo")
        Else
            If Tietokanta.TarkistaAuto(txtRekisteritunnus.Text) = False Then
                Tietokanta.LisääAuto()
            Else
                Tietokanta.TallennaAuto(txtRekisteritunnus.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles the end of a cell edit by loading the edited row into the entry fields and letting
    ''' LaskeOsarivi(False) process it. Stock is adjusted by the change in quantity, after which the
    ''' fields are reset. blnOsaSolumuokattu stays True for the whole handler, so other code can
    ''' tell that a grid edit is in progress.
    ''' </summary>
    Private Sub OsaerittelyDataGridView_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles OsaerittelyDataGridView.CellEndEdit
        Dim intValittuRivi As Integer
        intValittuRivi = e.RowIndex
        ' Laitetaan rivin tiedot muistiin muokkausta varten
        strSolu(0) = OsaerittelyDataGridView.Rows(intValittuRivi).Cells(0).Value.ToString
        strSolu(1) = OsaerittelyDataGridView.Rows(intValittuRivi).Cells(1).Value.ToString
        strSolu(2) = OsaerittelyDataGridView.Rows(intValittuRivi).Cells(2).Value.ToString
        strSolu(3) = OsaerittelyDataGridView.Rows(intValittuRivi).Cells(3).Value.ToString
        strSolu(4) = OsaerittelyDataGridView.Rows(intValittuRivi).Cells(4).Value.ToString
        strSolu(5) = OsaerittelyDataGridView.Rows(intValittuRivi).Cells(5).Value.ToString
        ' The row number comes from txtOsaRivi rather than from grid cell 6.
        strSolu(6) = txtOsaRivi.Text
        strSolu(7) = OsaerittelyDataGridView.Rows(intValittuRivi).Cells(7).Value.ToString
        ' Stores the quantity change as the new quantity minus strAlkuperMäärä. Dots are replaced
        ' with commas so a decimal-comma culture parses them. Example: an original quantity of 2
        ' edited to "5.5" gives 3,5.
        strSolu(8) = (CType(OsaerittelyDataGridView.Rows(intValittuRivi).Cells(1).Value.ToString.Replace(".", ","), Double) - CType(strAlkuperMäärä, Double)).ToString
        strSolu(10) = OsaerittelyDataGridView.Rows(intValittuRivi).Cells(8).Value.ToString
        strSolu(11) = OsaerittelyDataGridView.Rows(intValittuRivi).Cells(9).Value.ToString
        ' Cell 0 holds code and name separated by ";". With KoodiEnsin the code is the trimmed
        ' text before the ";", otherwise the text after it. Example: "AB12 ; Suodatin" gives
        ' "AB12" when KoodiEnsin is set. Without a ";" the code is "-1", meaning no stock update.
        If InStr(OsaerittelyDataGridView.Rows(intValittuRivi).Cells(0).Value.ToString, ";") > 0 Then
            If My.Settings.KoodiEnsin = True Then
                strSolu(9) = Trim(Mid(OsaerittelyDataGridView.Rows(intValittuRivi).Cells(0).Value.ToString, 1, InStr(OsaerittelyDataGridView.Rows(intValittuRivi).Cells(0).Value.ToString, ";") - 1))
            Else
                strSolu(9) = Trim(Mid(OsaerittelyDataGridView.Rows(intValittuRivi).Cells(0).Value.ToString, InStr(OsaerittelyDataGridView.Rows(intValittuRivi).Cells(0).Value.ToString, ";") + 1))
            End If
        Else
            strSolu(9) = "-1"
        End If
        blnOsaSolumuokattu = True
        txtOsaNimike.Enabled = True
        txtOsaMäärä.Enabled = True
        txtOsaHinta.Enabled = True
        txtOsaYksikkö.Enabled = True
        txtOsaAle.Enabled = True
        cboOsanALV.Enabled = True
        btnHaeOsa.Enabled = True
        Osa.Rivejä = OsaerittelyDataGridView.RowCount
        txtOsaNimike.Text = strSolu(0)
        txtOsaMäärä.Text = strSolu(1)
        txtOsaYksikkö.Text = strSolu(2)
        txtOsaHinta.Text = strSolu(3)
        txtOsaAle.Text = strSolu(4)
        txtOsaRivi.Text = strSolu(6)
        txtOsaAlv.Text = strSolu(10)
        cboOsanALV.Text = strSolu(11)
        If strSolu(9) <> "-1" Then
            Dim blnLisää As Boolean
            ' A positive change adds to stock. Zero or a negative change is passed as a
            ' non-negative amount with blnLisää False. Example: 4 edited to 1 gives -3, sent as 3
            ' with False.
            If CDbl(strSolu(8)) > 0 Then
                blnLisää = True
            Else
                blnLisää = False
                strSolu(8) = (CDbl(strSolu(8)) * -1).ToString
            End If
            Tietokanta.PäivitäVarastoKoodi(strSolu(9), CDbl(strSolu(8)), blnLisää)
        End If
        ' Processes pending window messages before the row is recalculated.
        Application.DoEvents()
        LaskeOsarivi(False)
        ' Resets the entry fields to the defaults that ViivakoodiRuksittu also uses. The fields
        ' are disabled again only when neither barcode mode is on.
        txtOsaNimike.Text = ""
        txtOsaMäärä.Text = "1"
        txtOsaYksikkö.Text = "kpl"
        txtOsaHinta.Text = "0"
        txtOsaAle.Text = "0"
        txtOsaRivi.Text = ""
        txtOsaYhteensä.Text = "0"
        If cheViivakoodi.Checked = False And cheViivakoodi2.Checked = False Then
            txtOsaNimike.Enabled = False
            txtOsaMäärä.Enabled = False
            txtOsaHinta.Enabled = False
            txtOsaYksikkö.Enabled = False
            txtOsaAle.Enabled = False
            cboOsanALV.Enabled = False
            btnHaeOsa.Enabled = False
            btnMuutaOsa.Enabled = False
            btnPoistaOsa.Enabled = False
            btnAlas.Enabled = False
            btnYlös.Enabled = False
        End If
        blnOsaSolumuokattu = False
    End Sub
    ''' <summary>
    ''' Swaps the selected row with the one above it in the database, using 1-based row numbers
    ''' (grid index + 1). Example: selected index 3 gives PoistaOsarivi("3"),
    ''' SiirräOsariviEka("3","4") and SiirräOsariviToka("4"), then a reload. The first row cannot
    ''' move up.
    ''' </summary>
    Private Sub BtnYlös_Click(sender As Object, e As EventArgs) Handles btnYlös.Click
        Dim EdellinenRivi As Integer
        Dim intValittuRivi As Integer
        intValittuRivi = OsaerittelyDataGridView.CurrentRow.Index
        If intValittuRivi <> 0 Then
            EdellinenRivi = intValittuRivi - 1
            ' Laitetaan rivin tiedot muistiin muokkausta varten
            strSolu(0) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(0).Value.ToString
            strSolu(1) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(1).Value.ToString
            strSolu(2) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(2).Value.ToString
            strSolu(3) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(3).Value.ToString
            strSolu(4) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(4).Value.ToString
            strSolu(5) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(5).Value.ToString
            strSolu(6) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(6).Value.ToString
            strSolu(7) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(7).Value.ToString
            strSolu(10) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(8).Value.ToString
            strSolu(11) = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(9).Value.ToString
            Tietokanta.PoistaOsarivi((EdellinenRivi + 1).ToString)
            Tietokanta.SiirräOsariviEka((EdellinenRivi + 1).ToString, (intValittuRivi + 1).ToString)
            Tietokanta.SiirräOsariviToka((intValittuRivi + 1).ToString)
            Tietokanta.HaeOsaErittely(Lasku.LaskuRivi.ToString)
            ' After the reload, selection follows the moved row to its new position. Change and
            ' delete are disabled until a row is picked again.
            OsaerittelyDataGridView.Rows(EdellinenRivi).Selected = True
            OsaerittelyDataGridView.CurrentCell = OsaerittelyDataGridView.Rows(EdellinenRivi).Cells(0)
            btnMuutaOsa.Enabled = False
            btnPoistaOsa.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Mirror of BtnYlös_Click for moving a row down. The last row cannot move down. Example:
    ''' selected index 3 gives PoistaOsarivi("5"), SiirräOsariviEka("5","4") and
    ''' SiirräOsariviToka("4"). Seuraavarivi equals the selected index + 1, so both handlers pass
    ''' the selected row's 1-based number to SiirräOsariviToka.
    ''' </summary>
    Private Sub BtnAlas_Click(sender As Object, e As EventArgs) Handles btnAlas.Click
        Dim Seuraavarivi As Integer
        Dim intValittuRivi As Integer
        intValittuRivi = OsaerittelyDataGridView.CurrentRow.Index
        If intValittuRivi <> OsaerittelyDataGridView.RowCount - 1 Then
            Seuraavarivi = intValittuRivi + 1
            ' Laitetaan rivin tiedot muistiin muokkausta varten
            strSolu(0) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(0).Value.ToString
            strSolu(1) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(1).Value.ToString
            strSolu(2) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(2).Value.ToString
            strSolu(3) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(3).Value.ToString
            strSolu(4) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(4).Value.ToString
            strSolu(5) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(5).Value.ToString
            strSolu(6) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(6).Value.ToString
            strSolu(7) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(7).Value.ToString
            strSolu(10) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(8).Value.ToString
            strSolu(11) = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(9).Value.ToString
            Tietokanta.PoistaOsarivi((Seuraavarivi + 1).ToString)
            Tietokanta.SiirräOsariviEka((Seuraavarivi + 1).ToString, (intValittuRivi + 1).ToString)
            Tietokanta.SiirräOsariviToka((Seuraavarivi).ToString)
            Tietokanta.HaeOsaErittely(Lasku.LaskuRivi.ToString)
            OsaerittelyDataGridView.Rows(Seuraavarivi).Selected = True
            OsaerittelyDataGridView.CurrentCell = OsaerittelyDataGridView.Rows(Seuraavarivi).Cells(0)
            btnMuutaOsa.Enabled = False
            btnPoistaOsa.Enabled = False
        End If
    End Sub
    Private Sub TuoVaraosahinnastoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TuoVaraosahinnastoToolStripMenuItem.Click
        frmTuoVaraosat.ShowDialog()
    End Sub
    Private Sub VaraosahinnastotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VaraosahinnastotToolStripMenuItem.Click
        frmVaraosaHinnastot.ShowDialog()
    End Sub
    Private Sub PalautaEdellinenOhjelmaversioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PalautaEdellinenOhjelmaversioToolStripMenuItem.Click
        ' Starts PalautaWanha.exe from the application's own folder.
        Shell(System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\PalautaWanha.exe", AppWinStyle.NormalFocus)
    End Sub
    ''' <summary>
    ''' With search text, looks up the work by code or by name depending on which option is checked.
    ''' If neither option is checked, nothing happens. With empty text, opens the work list modally
    ''' with its close button relabelled "Valitse", and restores the label once the dialog returns.
    ''' </summary>
    Private Sub BtnHaeTyö_Click(sender As Object, e As EventArgs) Handles btnHaeTyö.Click
        If txtSelite.Text <> "" Then
            If optTyöKoodi.Checked = True Then
                Tietokanta.HaeOmaTyö(txtSelite.Text, True)
                Exit Sub
            End If
            If optTyöNimike.Checked Then
                Tietokanta.HaeOmaTyö(txtSelite.Text, False)
                Exit Sub
            End If
        Else
            frmOmatTyöt.btnSulje.Text = "Valitse"
            frmOmatTyöt.ShowDialog()
            frmOmatTyöt.btnSulje.Text = "Sulje"
        End If
    End Sub
    Private Sub OmatTyötToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OmatTyötToolStripMenuItem.Click
        frmOmatTyöt.ShowDialog()
    End Sub

    Private Sub Label7_DoubleClick(sender As Object, e As EventArgs) Handles Label7.DoubleClick
        ' Double-clicking the label toggles whether the invoice VAT percentage can be edited.
        txtLaskunAlvPro.Enabled = Not (txtLaskunAlvPro.Enabled)
    End Sub

    Private Sub LaskeALVtUudelleenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LaskeALVtUudelleenToolStripMenuItem.Click
        If MessageBox.Show("Tämä toiminto laskee kaikkien laskujen ALV:t uudelleen, haluatko jatkaa?",
                            "ALVn korjaus", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' The wait cursor is shown only while KorjaaLaskutALV runs over all invoices.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Tietokanta.KorjaaLaskutALV()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MessageBox.Show("Laskenta on valmis.", "ALVn korjaus")
        End If
    End Sub

    ' Whether the web version (parts 1 to 4) is newer: the first part that differs decides.
    Private Shared Function UudempiVersio(ByVal web() As Integer, ByVal oma() As Integer) As Boolean
        For i = 1 To 4
            If web(i) <> oma(i) Then Return web(i) > oma(i)
        Next
        Return False
    End Function

    Private Sub AsennaBetaversioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsennaBetaversioToolStripMenuItem.Click
        Dim KorjaamoTestiSivu As String = "https://www.updates.example/BetaVersiot/ValraZo20/default.htm"
        Dim VersioNroLinkki As String = "https://www.updates.example/BetaVersiot/ValraZo20/Versio.txt"
        Dim AsennaToiminnot As String = "https://www.updates.example/BetaVersiot/ValraZo20/Betaversiot_muutokset.html"
        Dim WebClient1 As New Net.WebClient()
        If MessageBox.Show("Tämä toiminto asentaa ohjelman testiversion, ns. Beta-version jossa voi " &
            "olla ohjelmointivirheitä, haluatko jatkaa?", "Beta-version asennus", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' Switches to TLS 1.2 before the version file is downloaded.
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
        Dim Reader As New System.IO.StreamReader(WebClient1.OpenRead(VersioNroLinkki))
        Dim strVanhaVersioNro As String
        Dim strWebVersioNro As String
        strVanhaVersioNro = Muuttujat.VersioNro
        strWebVersioNro = Reader.ReadToEnd()
        Reader.Close()
        WebClient1.Dispose()
        Dim OmaVersioNro(5) As Integer
        Dim WebVersioNro(5) As Integer
        OmaVersioNro(1) = CInt(strVanhaVersioNro.Substring(0, InStr(strVanhaVersioNro, ".") - 1))
        strVanhaVersioNro = strVanhaVersioNro.Remove(0, InStr(strVanhaVersioNro, "."))
        OmaVersioNro(2) = CInt(strVanhaVersioNro.Substring(0, InStr(strVanhaVersioNro, ".") - 1))
        strVanhaVersioNro = strVanhaVersioNro.Remove(0, InStr(strVanhaVersioNro, "."))
        OmaVersioNro(3) = CInt(strVanhaVersioNro.Substring(0, InStr(strVanhaVersioNro, ".") - 1))
        strVanhaVersioNro = strVanhaVersioNro.Remove(0, InStr(strVanhaVersioNro, "."))
        OmaVersioNro(4) = CInt(strVanhaVersioNro.Substring(0))
        WebVersioNro(1) = CInt(strWebVersioNro.Substring(0, InStr(strWebVersioNro, ".") - 1))
        strWebVersioNro = strWebVersioNro.Remove(0, InStr(strWebVersioNro, "."))
        WebVersioNro(2) = CInt(strWebVersioNro.Substring(0, InStr(strWebVersioNro, ".") - 1))
        strWebVersioNro = strWebVersioNro.Remove(0, InStr(strWebVersioNro, "."))
        WebVersioNro(3) = CInt(strWebVersioNro.Substring(0, InStr(strWebVersioNro, ".") - 1))
        strWebVersioNro = strWebVersioNro.Remove(0, InStr(strWebVersioNro, "."))
        WebVersioNro(4) = CInt(strWebVersioNro.Substring(0))
        If UudempiVersio(WebVersioNro, OmaVersioNro) Then
            Dim appPath As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
            If System.IO.Directory.Exists(Muuttujat.Datapolku & "\WanhatVersiot") = False Then
                System.IO.Directory.CreateDirectory(Muuttujat.Datapolku & "\WanhatVersiot")
            End If
            Dim strWanhaTallenna As String = Muuttujat.Datapolku & "\WanhatVersiot\Valrazo_" + Muuttujat.VersioNro.Replace(".", "_") + ".exe"
            Dim strNykyinenAsennus As String = appPath + "\ValraZo.exe"
            ' An existing backup is deleted first, because File.Copy without overwrite throws when
            ' the target exists.
            If System.IO.File.Exists(strWanhaTallenna) = True Then
                Kill(strWanhaTallenna)
            End If
            System.IO.File.Copy(strNykyinenAsennus, strWanhaTallenna)
            Try
                ' If starting the iexplore process fails, the page address is passed to
                ' Process.Start on its own.
                Process.Start("iexplore", AsennaToiminnot)
            Catch ex As Exception
                Process.Start(AsennaToiminnot)
            End Try
            ' Answering No keeps the program running after the backup has been made and the
            ' changes page opened. Answering Yes opens the test page and then End ends the program
            ' at once.
            If MessageBox.Show("Ohjelma on suljettava asennuksen ajaksi. Suljetaanko ohjelma?", "Beta-version asennus", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Try
                    Process.Start("iexplore", KorjaamoTestiSivu)
                Catch ex As Exception
                    Process.Start(KorjaamoTestiSivu)
                End Try
                End
            End If
        Else
            MessageBox.Show("Asennettuna on ohjelman viimeisin versio!")
        End If
    End Sub

    Private Sub EtäyhteydenValmisteluToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EtäyhteydenValmisteluToolStripMenuItem.Click
        Try
            Dim webAddress As String = "https://download.anydesk.com/AnyDesk.exe"
            ' Yes opens the remote-support web page and No opens the download of the other remote
            ' tool. Any failure to start either one is silently ignored.
            If MessageBox.Show("Valitaanko Google Chrome-etäkäyttö (Kyllä)" & vbCrLf &
                                "Vaiko AnyDesk (Ei)", "Etäyhteyden valinta",
                                MessageBoxButtons.YesNo) = DialogResult.Yes Then
                webAddress = "https://remotedesktop.google.com/support"
            Else
                webAddress = "https://download.anydesk.com/AnyDesk.exe"
            End If
            Process.Start(webAddress)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AsetuksetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsetuksetToolStripMenuItem.Click
        Try
            ' Opens the settings form non-modally, unlike most forms here, and ignores any
            ' exception.
            frmAsetukset.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PoistaVirheellisetNettosarakkeenTiedotToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ConPoista As New SqlClient.SqlConnection
        Try
            ' Sets Netto to 0 on every stock row whose Netto is not numeric according to
            ' IsNumeric.
            Dim CmdTxt As String = "UPDATE tblVaraosaVarasto SET Netto = 0" &
                    "WHERE   IsNumeric(Netto) = 0"

            ConPoista.ConnectionString = ConnectionStr
            ConPoista.Open()
            Dim CmdPoista As New SqlClient.SqlCommand
            CmdPoista.CommandTimeout = 600
            CmdPoista.CommandText = CmdTxt
            CmdPoista.Connection = ConPoista
            CmdPoista.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "PoistaVirheellisetNettosarakkeenTiedotToolStripMenuItem_Click")
        Finally
            ' The Finally block also runs when Open itself failed, so Close is called only on an
            ' open connection.
            If ConPoista.State = ConnectionState.Open Then
                ConPoista.Close()
            End If
        End Try
    End Sub

    Private Sub LisääAsiakkaalleRekkariToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LisääAsiakkaalleRekkariToolStripMenuItem.Click
        Dim ofdAsiakkaat As New OpenFileDialog, strTiedosto As String
        If MessageBox.Show("Haluatko varmasti asiakkaalle vanhan tietokannan autot, joissa on rekisteritunnus?", "Tietojen kopiointi",
            MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        Try
            If ofdAsiakkaat.ShowDialog() = DialogResult.OK Then
                strTiedosto = ofdAsiakkaat.FileName
                ' PerformAutotAsiakkaalleToSql returns the number of customers updated, which is
                ' shown to the user.
                Dim lRivi As Long = PerformAutotAsiakkaalleToSql(strTiedosto)
                MessageBox.Show("Lisättiin " & lRivi & "-asiakkaalle auton rekisteritunnus!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "LisääAsiakkaalleRekkariToolStripMenuItem_Click")
        End Try
    End Sub

    Private Sub RekisteriselosteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RekisteriselosteToolStripMenuItem.Click
        frmRekisteriseloste.ShowDialog()
    End Sub

    Private Sub CheViivakoodi_CheckedChanged(sender As Object, e As EventArgs) Handles cheViivakoodi.CheckedChanged
        ' The other box's handler is detached while it is unchecked, so the two handlers do not
        ' trigger each other. The two barcode modes are mutually exclusive, and the entry fields
        ' are then synced to whichever mode is on.
        RemoveHandler cheViivakoodi2.CheckedChanged, AddressOf CheViivakoodi2_CheckedChanged
        If cheViivakoodi.Checked = True Then
            cheViivakoodi2.Checked = False
        End If
        AddHandler cheViivakoodi2.CheckedChanged, AddressOf CheViivakoodi2_CheckedChanged
        ViivakoodiRuksittu()
    End Sub

    Private Sub MyydytVaraosatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MyydytVaraosatToolStripMenuItem.Click
        frmMyydytOsat.ShowDialog()
    End Sub

    Private Sub CheViivakoodi2_CheckedChanged(sender As Object, e As EventArgs) Handles cheViivakoodi2.CheckedChanged
        RemoveHandler cheViivakoodi.CheckedChanged, AddressOf CheViivakoodi_CheckedChanged
        If cheViivakoodi2.Checked Then
            cheViivakoodi.Checked = False
        End If
        AddHandler cheViivakoodi.CheckedChanged, AddressOf CheViivakoodi_CheckedChanged
        ViivakoodiRuksittu()
    End Sub
    ''' <summary>
    ''' With either barcode mode on, enables the part entry fields, focuses the name field and
    ''' resets the fields to defaults, with VAT taken from Lasku.AlvPro. With both off, disables the
    ''' fields and the change and delete buttons, and moves focus to the add button.
    ''' </summary>
    Private Sub ViivakoodiRuksittu()
        If cheViivakoodi.Checked = True Or cheViivakoodi2.Checked = True Then
            txtOsaNimike.Enabled = True
            txtOsaMäärä.Enabled = True
            txtOsaHinta.Enabled = True
            txtOsaYksikkö.Enabled = True
            txtOsaAle.Enabled = True
            cboOsanALV.Enabled = True
            btnHaeOsa.Enabled = True

            txtOsaNimike.Select()
            Osa.Rivejä = OsaerittelyDataGridView.RowCount
            txtOsaRivi.Text = OsaerittelyDataGridView.RowCount.ToString
            optKoodi.Checked = True
            txtOsaNimike.Text = ""
            txtOsaMäärä.Text = "1"
            txtOsaYksikkö.Text = "kpl"
            txtOsaHinta.Text = "0"
            txtOsaAle.Text = "0"
            cboOsanALV.Text = Lasku.AlvPro.ToString
            txtOsaRivi.Text = ""
            txtOsaYhteensä.Text = "0"
        Else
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
        End If
    End Sub
    Private Sub PalautaPoistetutVaraosarivitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PalautaPoistetutVaraosarivitToolStripMenuItem.Click
        Dim ofd As New OpenFileDialog
        Dim strTiedostoNimi As String = ""
        Dim lMäärä As Long = 0
        ofd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        ' The filter's first entry, all files, is the default, and RestoreDirectory puts the
        ' working directory back after the dialog closes.
        ofd.Filter = "Kaikki tiedostot (*.*)|*.*|csv tiedostot (*.csv)|*.csv|txt tiedostot (*.txt)|*.txt"
        ofd.RestoreDirectory = True
        If ofd.ShowDialog() = DialogResult.OK Then
            Try
                strTiedostoNimi = ofd.FileName.ToString
                ' LueCSV returns the number of rows imported, which is reported to the user.
                ' Errors during the import are shown together with the handler name.
                lMäärä = LueCSV(strTiedostoNimi)
                MessageBox.Show("Tuotiin " & lMäärä.ToString & " riviä")
            Catch ex As Exception
                MessageBox.Show("PalautaPoistetutVaraosarivitToolStripMenuItem_Click. Virhe: " & ex.Message)
            End Try
        End If
    End Sub
End Class
