' Wires the main form's controls to their behaviour: the parts grid's selection and edit start,
' menu commands for reports, backup and restore, per-key uppercasing in text boxes, VAT switching,
' one-time imports from an older Access database, and owner drawing of the tab headers. Text boxes
' of the optOm and optHa groups forward each text change to the handler of their option button,
' many boxes pass keystrokes to TekstitIsolla, and the three postcode boxes call HaePtp when they
' lose focus. The two VAT check boxes share the EventsOn flag, so toggling either keeps both and
' cheALV0 in step before MuutaALV recalculates. The import functions read an Access file over
' OleDb and insert row by row into SQL Server through ConnectionStr, while their menu handlers
' pick the file from a registry path or a file dialog.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb

Partial Public Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    Private Sub OsaerittelyDataGridView_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles OsaerittelyDataGridView.CellBeginEdit
        ' Keeps the quantity from column 1 as it was before the edit. If that cell holds no value,
        ' Convert.ToString gives "".
        strAlkuperMäärä = Convert.ToString(OsaerittelyDataGridView.Rows(e.RowIndex).Cells(1).Value)
        ' CellClick reads column 6 in the same way, so txtOsaRivi always shows that column of the
        ' row being edited or last clicked.
        txtOsaRivi.Text = Convert.ToString(OsaerittelyDataGridView.Item(6, e.RowIndex).Value)
    End Sub

    ''' <summary>
    ''' Enables btnMuutaOsa, btnPoistaOsa, btnYlös and btnAlas and shows column 6 of the current
    ''' row, but only while blnOsaSolumuokattu is False; when that flag is set the click leaves the
    ''' buttons and the text as they were.
    ''' </summary>
    Private Sub OsaerittelyDataGridView_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles OsaerittelyDataGridView.CellClick
        Try
            If blnOsaSolumuokattu = False Then
                btnMuutaOsa.Enabled = True
                btnPoistaOsa.Enabled = True
                btnYlös.Enabled = True
                btnAlas.Enabled = True
                ' CurrentRow is used instead of e.RowIndex; if it is Nothing the exception lands
                ' in the Catch and is shown with the title Osaerittely_Click.
                Dim ritit As Integer = OsaerittelyDataGridView.CurrentRow.Index
                txtOsaRivi.Text = Convert.ToString(OsaerittelyDataGridView.Item(6, ritit).Value)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Osaerittely_Click")
        End Try
    End Sub


    Private Sub MaksutavatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMaksutavat.ShowDialog()
    End Sub

    Private Sub KuukausimyyntiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KuukausimyyntiToolStripMenuItem.Click
        frmMyyntiraportti.ShowDialog()
    End Sub

    Private Sub AsiakasraportitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsiakasraportitToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Each KeyPress handler of this kind delegates to TekstitIsolla, which may replace the typed
    ''' character before the box inserts it.
    ''' </summary>
    Private Sub TxtAsiakkaanNimi_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAsiakkaanNimi.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    ''' <summary>
    ''' While optOm is checked, every change to this box re-runs OptOm_CheckedChanged, so that
    ''' handler's work repeats on each keystroke; with optOm unchecked an edit has no side effect
    ''' here.
    ''' </summary>
    Private Sub TxtAsiakkaanNimi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAsiakkaanNimi.TextChanged
        If optOm.Checked Then
            OptOm_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtLaskutusosoite_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLaskutusosoite.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtLaskutusosoite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLaskutusosoite.TextChanged
        If optOm.Checked Then
            OptOm_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtPostinumero_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPostinumero.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    ''' <summary>
    ''' HaePtp gets the typed text and the tag "OM"; the other postcode boxes pass "HA" and "MA", so
    ''' the tag is the only thing telling the lookup which group the postcode came from.
    ''' </summary>
    Private Sub TxtPostinumero_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPostinumero.LostFocus
        HaePtp(txtPostinumero.Text, "OM")
    End Sub


    Private Sub TxtPostinumero_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPostinumero.TextChanged
        If optOm.Checked Then
            OptOm_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtPostitoimipaikka_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPostitoimipaikka.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtPostitoimipaikka_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPostitoimipaikka.TextChanged
        If optOm.Checked Then
            OptOm_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtPuhelin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPuhelin.TextChanged
        If optOm.Checked Then
            OptOm_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtGSM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGSM.TextChanged
        If optOm.Checked Then
            OptOm_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtSähköpostiosoite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSähköpostiosoite.TextChanged
        If optOm.Checked Then
            OptOm_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtHaNimi_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHaNimi.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    ''' <summary>
    ''' The Ha boxes mirror the optOm group: a text change re-runs OptHa_CheckedChanged only while
    ''' optHa is checked.
    ''' </summary>
    Private Sub TxtHaNimi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHaNimi.TextChanged
        If optHa.Checked Then
            OptHa_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtHaOsoite_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHaOsoite.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtHaOsoite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHaOsoite.TextChanged
        If optHa.Checked Then
            OptHa_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtHaPostinumero_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHaPostinumero.LostFocus
        HaePtp(txtHaPostinumero.Text, "HA")
    End Sub

    Private Sub TxtHaPostinumero_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHaPostinumero.TextChanged
        If optHa.Checked Then
            OptHa_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtHaPtp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHaPtp.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtHaPtp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHaPtp.TextChanged
        If optHa.Checked Then
            OptHa_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtHaPuhelin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHaPuhelin.TextChanged
        If optHa.Checked Then
            OptHa_CheckedChanged(sender, e)
        End If
    End Sub


    Private Sub TxtHaGsm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHaGsm.TextChanged
        If optHa.Checked Then
            OptHa_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtHaSähköposti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHaSähköposti.TextChanged
        If optHa.Checked Then
            OptHa_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub TxtMaPostinumero_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaPostinumero.LostFocus
        HaePtp(txtMaPostinumero.Text, "MA")
    End Sub

    ''' <summary>
    ''' A radValinta of "Paikallinen" or an unset value hands the whole backup to
    ''' Varmuuskopiointi.exe in the executable's folder; any other value makes this handler stop the
    ''' database service, copy the files itself and restart it.
    ''' </summary>
    Private Sub TietokannanVarmuuskopiointiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TietokannanVarmuuskopiointiToolStripMenuItem.Click
        Try

            If My.Settings.radValinta = "Paikallinen" Or My.Settings.radValinta = "" Then
                ' Shell starts the program and returns without waiting, so the Finally below
                ' resets the cursor while the external backup may still be running.
                Shell(Path.GetDirectoryName(Application.ExecutablePath) & "\Varmuuskopiointi.exe", AppWinStyle.NormalFocus)
            Else ' IF "VERKKO"
                ' The wait cursor covers the service stop, both copies and the restart, since all
                ' of them run on this thread.
                Cursor.Current = Cursors.WaitCursor

                ' SQL Server keeps its .mdf file open while the instance runs, so the file is
                ' copied between this stop call and the start call below. If either copy throws,
                ' the start call in the Finally still runs before control goes to the Catch.
                StopService("MSSQL$KORJAAMOSERVER")
                ' The backup name carries the current date as yyyyMMdd, so two backups on the same
                ' day target the same file name in BackupPath, and user.config always goes to the
                ' same name. The date saved with SaveSetting is written only after the .mdf copy
                ' succeeded, so a failed copy leaves the previously stored date in place.
                Try
                    'Kopoidaan tietokanta
                    FileCopy(My.Settings.ServerData & "\ValraZo.mdf", My.Settings.BackupPath & "\ValraZo_" & DateTime.Now.ToString("yyyyMMdd") & ".bak")

                    ' VIIMEISIMMÄN VARMUUSKOPION PÄIVÄYS REKISTERIIN !!!
                    SaveSetting("ValraZo", "Param", "Varmuuskopioitu", Now.ToString("d.M.yyyy"))
                    'Kopoidaan User.config
                    FileCopy(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal).FilePath, My.Settings.BackupPath & "\user.config")
                Finally
                    ' Restarts the instance stopped above, whether or not the copies succeeded.
                    StartService("MSSQL$KORJAAMOSERVER")
                End Try

                ' Reached only when both copies succeeded; a failure skips this message, and the
                ' outer Catch shows the exception text instead.
                MessageBox.Show("Varmuuskopiointi tehty. Tiedosto löytyy kansiosta " & My.Settings.BackupPath, "KorjamoLastu")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_TietokannanVarmuuskopiointiToolStripMenuItem_Click")
        Finally
            ' Resets the cursor on every path, including the local branch and after an error.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub VarmuuskopionPalautusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VarmuuskopionPalautusToolStripMenuItem.Click
        Try
            ' Restore is always delegated to Varmuuspalautus.exe next to the executable; Shell
            ' does not wait, so the handler returns at once.
            Shell(Path.GetDirectoryName(Application.ExecutablePath) & "\Varmuuspalautus.exe", AppWinStyle.NormalFocus)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_VarmuuskopionPalautusToolStripMenuItem_Click")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BtnMailPdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMailPdf.Click
        ' The mail dialog opens only when LisenssiOK is True; otherwise the click does nothing.
        If LisenssiOK Then frmMail.ShowDialog()
    End Sub

    ''' <summary>
    ''' Uppercases the typed character in place when Perus.TekstitIsolla is set. UCase works on the
    ''' one-character string and CChar takes its first character back, so 'ä' becomes 'Ä', while
    ''' keys with no uppercase form, such as digits or backspace, pass through unchanged.
    ''' </summary>
    Private Sub TekstitIsolla(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim strKey As String = e.KeyChar 'LISÄTTY SUOMI KONVERTOINTI STR.
        If Perus.TekstitIsolla Then
            e.KeyChar = CChar(UCase(strKey).ToString())
        End If
    End Sub

    Private Sub TxtMaNimi_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaNimi.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtMaOsoite_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaOsoite.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtMaPtp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaPtp.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtMerkki_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMerkki.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtMalli_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMalli.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtHuom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHuom.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtAsiakasviite_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAsiakasviite.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    Private Sub TxtLisätiedot_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLisätiedot.KeyPress
        TekstitIsolla(sender, e)
    End Sub

    ''' <summary>
    ''' EventsOn is cleared before the other boxes are set, so the CheckedChanged those assignments
    ''' raise in CheTyöAlv_CheckedChanged sees False and returns without recursing. It is set back
    ''' before MuutaALV, which this handler then calls once with the shared new state.
    ''' </summary>
    Private Sub CheOsaAlv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cheOsaAlv.CheckedChanged
        If EventsOn Then
            EventsOn = False
            cheTyöAlv.Checked = cheOsaAlv.Checked
            cheALV0.Checked = cheOsaAlv.Checked
            EventsOn = True
            MuutaALV(cheALV0.Checked)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of CheOsaAlv_CheckedChanged with the two boxes swapped; either way cheOsaAlv,
    ''' cheTyöAlv and cheALV0 end up equal.
    ''' </summary>
    Private Sub CheTyöAlv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cheTyöAlv.CheckedChanged
        If EventsOn Then
            EventsOn = False
            cheOsaAlv.Checked = cheTyöAlv.Checked
            cheALV0.Checked = cheTyöAlv.Checked
            EventsOn = True
            MuutaALV(cheALV0.Checked)
        End If
    End Sub


    ''' <summary>
    ''' Sets the invoice VAT total and Lasku.ALVnolla, then passes the same flag to the part and
    ''' labour row updates. With Nolla True the total is fixed at 0.00. Otherwise labour VAT is
    ''' backed out of the gross labour total and added to the parts VAT: txtTyöRivitYhteensä 124,
    ''' AlvPro 24 and txtOsienALVyht 10 give 124 - 124*100/124 + 10 = 24 + 10 = 34, formatted with
    ''' two decimals. A non-numeric total throws, and MsgBox reports it under the title MuutaALV.
    ''' </summary>
    Private Sub MuutaALV(ByVal Nolla As Boolean)
        Try
            If Nolla Then
                txtALV.Text = "0.00"
                Lasku.ALVnolla = True
            Else
                txtALV.Text = Convert.ToString(Format(Convert.ToDouble(txtTyöRivitYhteensä.Text) - _
                                                      CDbl(txtTyöRivitYhteensä.Text) * 100 / _
                                                      (100 + Lasku.AlvPro) + _
                                                      Convert.ToDouble(txtOsienALVyht.Text), "0.00"))
                Lasku.ALVnolla = False
            End If
            ' Each change call is followed by the matching fetch for the same LaskuRivi, parts
            ' first and labour second; an exception in any step skips all the remaining ones.
            MuutaOsaALV(LaskuRivi.ToString(), Nolla)
            HaeOsaErittely(LaskuRivi.ToString())
            MuutaTyöALV(LaskuRivi.ToString(), Nolla)
            HaeErittely(LaskuRivi.ToString())

        Catch ex As Exception
            MsgBox(ex.Message, , "MuutaALV")
        End Try
    End Sub

    ''' <summary>
    ''' Copies every row of Asiakkaat in the given database into tblAsiakkaat and returns the number
    ''' of rows inserted. Rows are inserted one at a time with no transaction, so after a failure
    ''' the rows already written remain and the exception is passed on to the caller. Nothing here checks for existing
    ''' customers, so running it twice adds every customer again.
    ''' </summary>
    Private Function PerformAsiakasImportToSql(ByVal Filename As String) As Long

        ' The file path is concatenated into the Jet connection string, and the connection opens
        ' only inside the Try, so a missing or locked file goes through the Catch and is rethrown.
        Dim ConAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Filename & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        Dim ConSql As New SqlConnection()
        Dim cmdaccess As New OleDbCommand()
        Dim cmdSql As New SqlCommand()

        Dim rdraccess As OleDbDataReader

        Dim sSqlString As String
        Dim lCounter As Long = 0

        Try
            'Esm. osoitekannassa vain yksi taulu  "Asiakkaat"
            ConSql.ConnectionString = ConnectionStr

            'Käydään läpi vain tietyt kentät, tuodaan vain ne kentät mitä tarviitaa. 
            'Nimet ja kentän tyypit pitäisi olla suurin piirtein samat.

            'Avataan access-kanta
            ConAccess.Open()
            cmdaccess.CommandType = CommandType.Text
            'Kasvatettu timeouttia
            cmdaccess.CommandTimeout = 600
            ' Y-tunnus needs brackets in Jet SQL because of the hyphen. It is aliased to Ytunnus,
            ' as Sähköpostiosoite is aliased to Sähköposti, so the reader's field names match the
            ' names read when the insert parameters are bound.
            cmdaccess.CommandText = "SELECT  Asiakkaat.AsiakkaanNimi, Asiakkaat.Laskutusosoite, Asiakkaat.Postinumero, Asiakkaat.Postitoimipaikka, Asiakkaat.Puhelin, Asiakkaat.GSM, Asiakkaat.Sähköpostiosoite as Sähköposti, Asiakkaat.[Y-tunnus] AS Ytunnus FROM Asiakkaat"
            cmdaccess.Connection = ConAccess

            rdraccess = cmdaccess.ExecuteReader()


            ' The SQL connection is opened while the Access reader is still open; they are
            ' separate connections, so each insert runs while the read continues.
            ConSql.Open()

            cmdSql.CommandType = CommandType.Text
            'Kasvatettu timeouttia
            cmdSql.CommandTimeout = 600
            cmdSql.Connection = ConSql

            If rdraccess.HasRows Then
                While rdraccess.Read()
                    sSqlString = "INSERT INTO tblAsiakkaat (AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, Puhelin, GSM, Sähköposti, Ytunnus) VALUES (" & _
                                    "@AsiakkaanNimi, @Laskutusosoite, @Postinumero, @Postitoimipaikka, @Puhelin, @GSM, @Sahkoposti, @Ytunnus)"

                    cmdSql.CommandText = sSqlString
                    ' One SqlCommand is reused for every row, so its parameters are cleared first;
                    ' without this, AddWithValue would add a second set with the same names on the
                    ' next row.
                    cmdSql.Parameters.Clear()
                    ' Convert.ToString turns a DBNull field into an empty string, so Null values
                    ' from Access are inserted as empty strings rather than NULL.
                    cmdSql.Parameters.AddWithValue("@AsiakkaanNimi", Convert.ToString(rdraccess("AsiakkaanNimi")))
                    cmdSql.Parameters.AddWithValue("@Laskutusosoite", Convert.ToString(rdraccess("Laskutusosoite")))
                    cmdSql.Parameters.AddWithValue("@Postinumero", Convert.ToString(rdraccess("Postinumero")))
                    cmdSql.Parameters.AddWithValue("@Postitoimipaikka", Convert.ToString(rdraccess("Postitoimipaikka")))
                    cmdSql.Parameters.AddWithValue("@Puhelin", Convert.ToString(rdraccess("Puhelin")))
                    cmdSql.Parameters.AddWithValue("@GSM", Convert.ToString(rdraccess("GSM")))
                    cmdSql.Parameters.AddWithValue("@Sahkoposti", Convert.ToString(rdraccess("Sähköposti")))
                    cmdSql.Parameters.AddWithValue("@Ytunnus", Convert.ToString(rdraccess("Ytunnus")))
                    cmdSql.ExecuteNonQuery()
                    lCounter += 1
                End While
            End If
            rdraccess.Close()
            ' Returns the count of inserted rows; an empty source table skips the loop and returns
            ' 0.
            Return lCounter

        Catch e As Exception
            ' The connections are closed here, before the message box, and are checked again in
            ' Finally, where the State tests turn the second close into a no-op.
            If ConAccess.State = ConnectionState.Open Then
                ConAccess.Close()
            End If

            If ConSql.State = ConnectionState.Open Then
                ConSql.Close()
            End If

            ' The full exception text, stack trace included, is shown here. Throw then passes the
            ' same exception on, so the calling menu handler reports its Message a second time.
            MessageBox.Show("Tuonti epäonnistui: " & _
                System.Environment.NewLine & System.Environment.NewLine & _
                e.ToString())
            Throw
        Finally
            cmdaccess.Dispose()
            cmdSql.Dispose()

            If ConAccess.State = ConnectionState.Open Then
                ConAccess.Close()
            End If

            If ConSql.State = ConnectionState.Open Then
                ConSql.Close()
            End If
        End Try

    End Function
    ''' <summary>
    ''' Copies spare-part rows from tblVaraosaVarasto in the given Access database into the SQL
    ''' table of the same name and returns the number inserted. It follows the steps of
    ''' PerformAsiakasImportToSql: rows go in one at a time outside any transaction, earlier inserts
    ''' stay after a failure, and the exception is shown and rethrown. Nothing checks for codes that
    ''' already exist, so a repeat run inserts every part again.
    ''' </summary>
    Private Function PerformVarastoImportToSql(ByVal Filename As String) As Long

        Dim ConAccess As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Filename & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        Dim ConSql As New SqlConnection()
        Dim cmdaccess As New OleDbCommand()
        Dim cmdSql As New SqlCommand()

        Dim rdraccess As OleDbDataReader

        Dim sSqlString As String
        Dim lCounter As Long = 0

        Try
            ConSql.ConnectionString = ConnectionStr

            'Käydään läpi vain tietyt kentät, tuodaan vain ne kentät mitä tarviitaa. 
            'Nimet ja kentän tyypit pitäisi olla suurin piirtein samat.

            'Avataan access-kanta
            ConAccess.Open()
            cmdaccess.CommandType = CommandType.Text
            'Kasvatettu timeouttia
            cmdaccess.CommandTimeout = 600
            ' Rows whose Koodi is empty are skipped, and in Jet SQL a Null Koodi also fails the <>
            ' comparison, so those rows are skipped too. Rivi is selected but never passed to the
            ' insert.
            cmdaccess.CommandText = "SELECT  Rivi, Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Toimittaja, Määrä, Netto FROM tblVaraosaVarasto WHERE Koodi <> '' "
            cmdaccess.Connection = ConAccess

            rdraccess = cmdaccess.ExecuteReader()


            ConSql.Open()

            cmdSql.CommandType = CommandType.Text
            'Kasvatettu timeouttia
            cmdSql.CommandTimeout = 600
            cmdSql.Connection = ConSql

            If rdraccess.HasRows Then
                While rdraccess.Read()
                    sSqlString = "INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Toimittaja, Määrä, Netto) VALUES (" & _
                                    "@Koodi, @Varaosanimike, @Yksikkohinta, @Yksikko, @Toimittaja, @Maara, @Netto)"
                    cmdSql.CommandText = sSqlString
                    cmdSql.Parameters.Clear()
                    ' Commas become periods and apostrophes become spaces in the code and the
                    ' name, so "12,5" is stored as "12.5" and "AB'C" as "AB C". The other fields
                    ' get only the comma replacement, and every value is passed as a string.
                    cmdSql.Parameters.AddWithValue("@Koodi", Replace(Replace(Convert.ToString(rdraccess("Koodi")), ",", "."), "'", " "))
                    cmdSql.Parameters.AddWithValue("@Varaosanimike", Replace(Replace(Convert.ToString(rdraccess("Varaosanimike")), ",", "."), "'", " "))
                    cmdSql.Parameters.AddWithValue("@Yksikkohinta", Replace(Convert.ToString(rdraccess("Yksikköhinta")), ",", "."))
                    cmdSql.Parameters.AddWithValue("@Yksikko", Replace(Convert.ToString(rdraccess("Yksikkö")), ",", "."))
                    cmdSql.Parameters.AddWithValue("@Toimittaja", Replace(Convert.ToString(rdraccess("Toimittaja")), ",", "."))
                    cmdSql.Parameters.AddWithValue("@Maara", Replace(Convert.ToString(rdraccess("Määrä")), ",", "."))
                    cmdSql.Parameters.AddWithValue("@Netto", Replace(Convert.ToString(rdraccess("Netto")), ",", "."))
                    cmdSql.ExecuteNonQuery()
                    lCounter += 1
                End While
            End If
            rdraccess.Close()
            Return lCounter

        Catch e As Exception
            If ConAccess.State = ConnectionState.Open Then
                ConAccess.Close()
            End If

            If ConSql.State = ConnectionState.Open Then
                ConSql.Close()
            End If

            MessageBox.Show("Tuonti epäonnistui: " & _
                System.Environment.NewLine & System.Environment.NewLine & _
                e.ToString())
            Throw
        Finally
            cmdaccess.Dispose()
            cmdSql.Dispose()

            If ConAccess.State = ConnectionState.Open Then
                ConAccess.Close()
            End If

            If ConSql.State = ConnectionState.Open Then
                ConSql.Close()
            End If
        End Try

    End Function


    ''' <summary>
    ''' Asks for confirmation, then finds the old database. If the DataPath value under the
    ''' application's HKEY_CURRENT_USER key is missing or empty, the user picks the file; otherwise
    ''' Lastu.lda inside that folder is used. GetValue gives Nothing when the key is absent, and
    ''' Convert.ToString turns that into "" too. Cancelling the dialog ends the handler with no
    ''' import and no message.
    ''' </summary>
    Private Sub AsiakasrekisteriToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsiakasrekisteriToolStripMenuItem1.Click
        Dim DataPath As String = ""
        Dim ofdDialog As OpenFileDialog = New OpenFileDialog()

        If MessageBox.Show("Haluatko varmasti hakea kaikki vanhan tietokannan asiakkaat?", "Tietojen kopiointi", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        Try
            DataPath = Convert.ToString(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Example Software\ValraZo", "DataPath", ""))
            If DataPath = "" Then
                If ofdDialog.ShowDialog() = DialogResult.OK Then
                    DataPath = ofdDialog.FileName
                    Dim intCnt As Long
                    intCnt = PerformAsiakasImportToSql(DataPath)
                    ' The count is the import's return value; any import exception skips this
                    ' message and reaches the Catch below.
                    MessageBox.Show("Tuotiin " & intCnt & "-asiakasriviä onnistuneesti!")
                End If

            ElseIf My.Computer.FileSystem.FileExists(DataPath & "\Lastu.lda") Then
                Dim intCnt As Long
                ' In the registry case DataPath is a folder and Lastu.lda is appended to it; in
                ' the dialog case DataPath is the chosen file itself.
                intCnt = PerformAsiakasImportToSql(DataPath & "\Lastu.lda")
                MessageBox.Show("Tuotiin " & intCnt & "-asiakasriviä onnistuneesti!")
            Else
                ' Reached when the registry names a folder that holds no Lastu.lda; no dialog is
                ' offered then.
                MessageBox.Show("Tietokantaa " & DataPath & "\Lastu.lda ei löytynyt!")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, , "AsiakasrekisteriToolStripMenuItem1_Click")
        End Try
    End Sub


    ''' <summary>
    ''' Same confirmation and file lookup as AsiakasrekisteriToolStripMenuItem1_Click, but it runs
    ''' PerformVarastoImportToSql and reports spare-part rows.
    ''' </summary>
    Private Sub VaraosavarastoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VaraosavarastoToolStripMenuItem1.Click
        Dim DataPath As String = ""
        Dim ofdDialog As OpenFileDialog = New OpenFileDialog()

        If MessageBox.Show("Haluatko varmasti hakea kaikki vanhan tietokannan varaosat?", "Tietojen kopiointi", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        Try
            DataPath = Convert.ToString(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Example Software\ValraZo", "DataPath", ""))
            If DataPath = "" Then
                If ofdDialog.ShowDialog() = DialogResult.OK Then
                    DataPath = ofdDialog.FileName
                    Dim intCnt As Long
                    intCnt = PerformVarastoImportToSql(DataPath)
                    MessageBox.Show("Tuotiin " & intCnt & "-varaosariviä onnistuneesti!")
                End If
            ElseIf My.Computer.FileSystem.FileExists(DataPath & "\Lastu.lda") Then
                Dim intCnt As Long
                intCnt = PerformVarastoImportToSql(DataPath & "\Lastu.lda")
                MessageBox.Show("Tuotiin " & intCnt & "-varaosariviä onnistuneesti!")
            Else
                MessageBox.Show("Tietokantaa " & DataPath & "\Lastu.lda ei löytynyt!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "VaraosavarastoToolStripMenuItem1_Click")
        End Try
    End Sub

    ''' <summary>
    ''' Paints each tab header itself, which the TabControl does only when its DrawMode is an
    ''' owner-draw mode. The selected tab gets a LightSteelBlue background with the page's ForeColor
    ''' for its title. Every other tab gets a WhiteSmoke background with black text.
    ''' </summary>
    Private Sub TabControl1_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim g As Graphics = e.Graphics
        Dim t As TabPage = TabControl1.TabPages.Item(e.Index)
        Dim br As Brush
        Dim sf As New StringFormat
        ' The text area starts 2 pixels lower and is 2 pixels shorter, so it keeps the tab's
        ' bottom edge: bounds Y 10 and height 20 give a text area from 12 to 30, the same bottom
        ' 30 as the tab.
        Dim r As RectangleF = New RectangleF(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center

        Dim strTitle As String
        strTitle = t.Text

        If TabControl1.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.LightSteelBlue)
            g.FillRectangle(br, e.Bounds)
            ' The fill brush is disposed before br is reused for the text, and the text brush and
            ' StringFormat are disposed at the end; e.Graphics belongs to the event and is left
            ' alone.
            br.Dispose()
            br = New SolidBrush(t.ForeColor)
            g.DrawString(strTitle, TabControl1.Font, br, r, sf)
        Else
            br = New SolidBrush(Color.WhiteSmoke)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Black)
            g.DrawString(strTitle, TabControl1.Font, br, r, sf)
        End If
        br.Dispose()
        sf.Dispose()
    End Sub

End Class
