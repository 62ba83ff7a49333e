' The partial main form moves data from an older password-protected OLE DB database file into the
' SQL Server database, checks a web version file for updates, and runs form interactions: business
' ID checks, edit and save toggling for the owner, holder and payer customer panels, and tab focus
' and default-button handling. The two import menu handlers find the source file from the registry
' DataPath value or a file dialog. They pass it to a Perform function that reads rows with an
' OleDbDataReader and runs one statement per row through a reused parameterised SqlCommand,
' returning a count for the handler to show. SivuJollaOllaan is state shared by the tab Enter and
' Leave handlers.
Imports System.IO
Imports System.Data.SqlClient
Imports BarcodeLib
Imports System.Drawing.Printing

Partial Public Class FrmMDIpää
    Inherits Form

    ' MS SQL versio
    Private Sub AsentajatToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AsentajatToolStripMenuItem1.Click
        ' Kansio holds a folder when it comes from the registry, but a full file path when it
        ' comes from the dialog, so the two branches below build the import path differently.
        Dim Kansio As String = ""
        Dim ofd As New OpenFileDialog()
        Dim Asentajienmäärä As Long

        ' Answering No leaves before the registry or any database is touched, so nothing is
        ' imported.
        If MessageBox.Show("Haluatko varmasti hakea kaikki vanhan tietokannan asentajat?",
                    "Tietojen kopiointi", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        Try ' Haetaan rekisteristä tietokannan sijianti 
            ' The registry value is treated as a folder and Lastu.lda is appended below. For
            ' example, DataPath C:\Data makes the import read C:\Data\Lastu.lda.
            Kansio = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\IT-Apu Norrivex\ValraZo", "DataPath", "").ToString
            If Kansio = "" Then ' Jos ei ole haettu niin pyydetään hakemaan
                ' The dialog branch takes the chosen file as it is, with no check of its name.
                ' Cancelling the dialog ends the handler without importing and without any
                ' message.
                If ofd.ShowDialog() = DialogResult.OK Then
                    Kansio = ofd.FileName
                    Asentajienmäärä = PerformAsentajatImportToSql(Kansio)
                    MessageBox.Show("Tuotiin " & CStr(Asentajienmäärä) & "-asentajaa onnistuneesti!")
                End If

            Else ' Löytyy valmiiksi polku
                ' The existence check runs only on the registry path. A missing file gives a
                ' message instead of an exception from the OLE DB open.
                If My.Computer.FileSystem.FileExists(Kansio & "\Lastu.lda") Then
                    Asentajienmäärä = PerformAsentajatImportToSql(Kansio & "\Lastu.lda")
                    MessageBox.Show("Tuotiin " & CStr(Asentajienmäärä) & "-asentajaa onnistuneesti!")
                Else
                    MessageBox.Show("Tietokantaa " & Kansio & "\Lastu.lda ei löytynyt!")
                End If
            End If
        Catch ex As Exception
            ' An import failure has already been shown in full and rethrown by the import
            ' function. The user then sees a second, shorter message here with only ex.Message.
            MsgBox(ex.Message, , "AsentajatToolStripMenuItem1_Click")
        End Try

    End Sub
    ''' <summary>
    ''' Copies every row of the Jet table tblAsentajat into the SQL Server table, storing Nimi as
    ''' Tunnus. Returns the number of rows inserted; an error is shown and passed on. Rows inserted
    ''' before a failing row stay in the SQL table.
    ''' </summary>
    Private Function PerformAsentajatImportToSql(Filename As String) As Long
        ' Suoritetaan importti
        Dim stringConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
                                          Filename & ";Jet OLEDB:Database Password=<password>;"
        ' The OLE DB connection reads the old file, and the SqlConnection writes to the database
        ' named by the shared ConnectionStr. Both are opened inside Try so that the Catch and
        ' Finally blocks can close whichever one got open.
        Dim conn As New OleDb.OleDbConnection(stringConnection)
        Dim sqlConn As New SqlConnection()
        Dim cmd As New OleDb.OleDbCommand()
        Dim cmdSql As New SqlCommand
        Dim sSQL As String
        Dim AsentajienMäärä As Long = 0
        Try
            ' ConnectionStr is form-wide state that is not set here. It must hold a valid
            ' connection string before the import runs, or sqlConn.Open throws and the error path
            ' runs.
            sqlConn.ConnectionString = ConnectionStr
            conn.Open()
            cmd.CommandType = CommandType.Text
            ' The 600-second timeout applies to the single SELECT, so a slow read of a large table
            ' may run up to ten minutes before failing.
            cmd.CommandTimeout = 600
            ' Hae asentajat
            cmd.CommandText = "SELECT  * FROM tblAsentajat"
            cmd.Connection = conn

            ' The source reader is opened before the SQL connection. If SQL Server cannot be
            ' reached, the failure comes after the source table is already open, and the Catch
            ' then closes both connections.
            Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader()

            sqlConn.Open()
            cmdSql.CommandType = CommandType.Text
            cmdSql.CommandTimeout = 600
            cmdSql.Connection = sqlConn

            ' With no rows the loop is skipped and 0 is returned, which the caller shows as a
            ' successful import of zero installers.
            If reader.HasRows Then
                While reader.Read()

                    ' The INSERT text is the same on every row. Only the parameter changes, so
                    ' clearing the parameters before adding @Tunnus again keeps exactly one
                    ' parameter per execution.
                    sSQL = "INSERT INTO tblAsentajat" &
                                " (Tunnus) " &
                                " VALUES (@Tunnus)"

                    cmdSql.CommandText = sSQL
                    cmdSql.Parameters.Clear()
                    ' Convert.ToString turns a DBNull Nimi into an empty string, so a null name is
                    ' stored as "" rather than NULL. Commas become points, so "Virtanen, Matti" is
                    ' stored as "Virtanen. Matti".
                    cmdSql.Parameters.AddWithValue("@Tunnus", Replace(Convert.ToString(reader("Nimi")), ",", "."))
                    cmdSql.ExecuteNonQuery()  ' Viedään tietokantaan
                    ' The counter goes up once per executed INSERT, not by the number of rows
                    ' affected that ExecuteNonQuery returns.
                    AsentajienMäärä += 1
                End While
            End If
            ' The reader is closed before returning. The Finally block still runs after the Return
            ' and closes both connections.
            reader.Close()
            Return AsentajienMäärä
        Catch ex As Exception
            ' Connections are closed here so they are released before the message box waits for
            ' the user. The State checks make the repeated close in Finally do nothing.
            If conn.State = ConnectionState.Open Then conn.Close()
            If sqlConn.State = ConnectionState.Open Then sqlConn.Close()
            MessageBox.Show("Tuonti epäonnistui: " & Environment.NewLine _
                                       & Environment.NewLine _
                                       & ex.ToString())
            ' Throw rethrows the same exception with its stack trace, so the calling handler's
            ' Catch also runs. No count is returned in this case.
            Throw
        Finally
            cmd.Dispose()
            cmdSql.Dispose()
            If conn.State = ConnectionState.Open Then conn.Close()
            If sqlConn.State = ConnectionState.Open Then sqlConn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Copies only vehicles whose register number contains a hyphen and whose Merkki is neither
    ''' empty nor null. Returns the inserted count; an error is shown and passed on.
    ''' </summary>
    Private Function PerformAutotImportToSql(Filename As String) As Long
        ' Suoritetaan importti
        Dim stringConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
                                          Filename & ";Jet OLEDB:Database Password=<password>;"
        ' The layout matches the installer import: OLE DB source, SQL Server target via
        ' ConnectionStr, one parameterised INSERT per source row, and the same cleanup in Catch
        ' and Finally.
        Dim conn As New OleDb.OleDbConnection(stringConnection)
        Dim sqlConn As New SqlConnection()
        Dim cmd As New OleDb.OleDbCommand()
        Dim cmdSql As New SqlCommand
        Dim sSQL As String
        Dim Autojenmäärä As Long = 0
        Try
            sqlConn.ConnectionString = ConnectionStr
            conn.Open()
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            ' Hae autot, joissa on rekisterinumero - haetaan myös ajoneuvorekisteristä eli autoista, joita ei ole koskaan ollut korjauksessa
            cmd.CommandText = "SELECT  * FROM Autot WHERE InStr(Rekisterinumero,'-')>0 AND Merkki<>'' And Merkki Is Not Null;"
            cmd.Connection = conn

            Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader()

            sqlConn.Open()
            cmdSql.CommandType = CommandType.Text
            cmdSql.CommandTimeout = 600
            cmdSql.Connection = sqlConn

            If reader.HasRows Then
                While reader.Read()

                    ' All six target columns are filled on every row. Any other columns in
                    ' tblAutot are left to whatever the SQL table defines for them.
                    sSQL = "INSERT INTO tblAutot" &
                                " (Rekisteritunnus, Merkki, Malli, Vuosimalli, Huom, km) " &
                                " VALUES (@Rekisteritunnus, @Merkki, @Malli, @Vuosimalli, @Huom, @km)"

                    cmdSql.CommandText = sSQL
                    cmdSql.Parameters.Clear()
                    ' Register number and make have commas replaced by points and apostrophes by
                    ' spaces. For example, "O'Neil, Oy" becomes "O Neil. Oy". The remaining
                    ' columns get only the comma replacement.
                    cmdSql.Parameters.AddWithValue("@Rekisteritunnus", Replace(Replace(Convert.ToString(reader("Rekisterinumero")), ",", "."), "'", " "))
                    cmdSql.Parameters.AddWithValue("@Merkki", Replace(Replace(Convert.ToString(reader("Merkki")), ",", "."), "'", " "))
                    cmdSql.Parameters.AddWithValue("@Malli", Replace(Convert.ToString(reader("Malli")), ",", "."))
                    cmdSql.Parameters.AddWithValue("@Vuosimalli", Replace(Convert.ToString(reader("Vuosimalli")), ",", "."))
                    cmdSql.Parameters.AddWithValue("@Huom", Replace(Convert.ToString(reader("Huom")), ",", "."))
                    ' Every parameter goes in as a string from Convert.ToString. A numeric km of
                    ' 12345.6, formatted under a culture with a decimal comma as "12345,6", is
                    ' sent as "12345.6".
                    cmdSql.Parameters.AddWithValue("@km", Replace(Convert.ToString(reader("km")), ",", "."))
                    cmdSql.ExecuteNonQuery()  ' Viedään tietokantaan
                    ' Each executed INSERT adds one to the count the caller shows. Rows inserted
                    ' before a failing row stay in the table, because no transaction wraps the
                    ' loop.
                    Autojenmäärä += 1
                End While
            End If
            reader.Close()
            Return Autojenmäärä
        Catch ex As Exception
            If conn.State = ConnectionState.Open Then conn.Close()
            If sqlConn.State = ConnectionState.Open Then sqlConn.Close()
            MessageBox.Show("Tuonti epäonnistui: " & Environment.NewLine _
                                       & Environment.NewLine _
                                       & ex.ToString())
            Throw
        Finally
            cmd.Dispose()
            cmdSql.Dispose()
            If conn.State = ConnectionState.Open Then conn.Close()
            If sqlConn.State = ConnectionState.Open Then sqlConn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads register number and customer name pairs from the Haku source, filtered as in the
    ''' vehicle import, and writes each number into every tblAsiakkaat row whose AsiakkaanNimi
    ''' equals the name. The count is the number of UPDATE statements run, not rows changed. A name
    ''' with no matching customer still counts, and a customer listed with several vehicles keeps
    ''' the number from the last row read. Errors are shown and rethrown as in the other imports.
    ''' </summary>
    Private Function PerformAutotAsiakkaalleToSql(Filename As String) As Long
        ' Lisätään asiakastietoon vanhan mallin mukainen rekisteritunnus = vain lisenttiasiakkaille
        ' Suoritetaan importti
        Dim stringConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
                                          Filename & ";Jet OLEDB:Database Password=<password>;"
        Dim conn As New OleDb.OleDbConnection(stringConnection)
        Dim sqlConn As New SqlConnection()
        Dim cmd As New OleDb.OleDbCommand()
        Dim cmdSql As New SqlCommand
        Dim sSQL As String
        Dim Autojenmäärä As Long = 0
        Try
            sqlConn.ConnectionString = ConnectionStr
            conn.Open()
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            ' Hae autot, joissa on rekisterinumero - haetaan myös ajoneuvorekisteristä eli autoista, joita ei ole koskaan ollut korjauksessa
            cmd.CommandText = "SELECT Haku.Rekisterinumero, Haku.Asiakas FROM Haku where InStr(Rekisterinumero,'-')>0 AND Merkki<>'' And Merkki Is Not Null;" & vbCrLf
            cmd.Connection = conn

            Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader()

            sqlConn.Open()
            cmdSql.CommandType = CommandType.Text
            cmdSql.CommandTimeout = 600
            cmdSql.Connection = sqlConn

            If reader.HasRows Then
                While reader.Read()

                    sSQL = "UPDATE tblAsiakkaat SET Rekisteritunnus = @Rekisteritunnus WHERE AsiakkaanNimi = @AsiakkaanNimi;"

                    cmdSql.CommandText = sSQL
                    cmdSql.Parameters.Clear()
                    ' Unlike the inserts, values are passed without comma or apostrophe
                    ' replacement. A DBNull gives an empty string. The name must match the SQL
                    ' customer name exactly for any row to change.
                    cmdSql.Parameters.AddWithValue("@Rekisteritunnus", reader("Rekisterinumero").ToString())
                    cmdSql.Parameters.AddWithValue("@AsiakkaanNimi", reader("Asiakas").ToString())
                    cmdSql.ExecuteNonQuery()  ' Viedään tietokantaan
                    Autojenmäärä += 1
                End While
            End If
            reader.Close()
            Return Autojenmäärä
        Catch ex As Exception
            If conn.State = ConnectionState.Open Then conn.Close()
            If sqlConn.State = ConnectionState.Open Then sqlConn.Close()
            MessageBox.Show("Tuonti epäonnistui: " & Environment.NewLine _
                                       & Environment.NewLine _
                                       & ex.ToString())
            Throw
        Finally
            cmd.Dispose()
            cmdSql.Dispose()
            If conn.State = ConnectionState.Open Then conn.Close()
            If sqlConn.State = ConnectionState.Open Then sqlConn.Close()
        End Try
    End Function
    Private Sub AutotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutotToolStripMenuItem.Click
        Dim Kansio As String = ""
        Dim ofd As New OpenFileDialog()
        Dim Autojenmäärä As Long

        ' Same flow as the installer import handler, but it calls the vehicle import, so the same
        ' path rules and double error message apply.
        If MessageBox.Show("Haluatko varmasti hakea kaikki vanhan tietokannan autot, joissa on rekisteritunnus?",
                    "Tietojen kopiointi", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub


        Try 'Haetaan rekisteristä tietokannan sijianti 
            Kansio = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\IT-Apu Norrivex\ValraZo", "DataPath", "").ToString
            If Kansio = "" Then ' Jos ei ole haettu niin pyydetään hakemaan
                If ofd.ShowDialog() = DialogResult.OK Then
                    Kansio = ofd.FileName
                    Autojenmäärä = PerformAutotImportToSql(Kansio)
                    MessageBox.Show("Tuotiin " & CStr(Autojenmäärä) & "-autoa onnistuneesti!")
                End If

            Else ' Löytyy valmiiksi polku
                ' As in the installer handler, a registry folder gets \Lastu.lda appended, while a
                ' file picked in the dialog is used as is.
                If My.Computer.FileSystem.FileExists(Kansio & "\Lastu.lda") Then
                    Autojenmäärä = PerformAutotImportToSql(Kansio & "\Lastu.lda")
                    MessageBox.Show("Tuotiin " & CStr(Autojenmäärä) & "-autoa onnistuneesti!")
                Else
                    MessageBox.Show("Tietokantaa " & Kansio & "\Lastu.lda ei löytynyt!")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "AutotToolStripMenuItem_Click")
        End Try

    End Sub

    Private Sub TarkistaPäivityksetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TarkistaPäivityksetToolStripMenuItem.Click
        ' Three addresses are used: the installer page opened for download, a plain-text file
        ' holding the newest version number, and a release-notes page shown before the user is
        ' asked to close.
        Dim downloadPath As String = "https://www.ohjelmapaivitys.example/Asennusohjelmat/ValraZo20/default.htm"
        Dim downloadPathVersio As String = "https://www.ohjelmapaivitys.example/Asennusohjelmat/ValraZo20/Versio.txt"
        Dim julkaisuPath As String = "https://www.ohjelmapaivitys.example/Asennusohjelmat/ValraZo20/Julkaisuversiot_muutokset.html"
        Dim wClient As New Net.WebClient
        ' This assignment sets the protocol for the whole process before the download, replacing
        ' any protocols set earlier, and it stays in force for later web requests.
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        ' The version file is read in full on the UI thread, so the form does not respond until
        ' the download finishes.
        Dim sr As New StreamReader(wClient.OpenRead(downloadPathVersio))

        Dim versioNo As String = Muuttujat.VersioNro ' Nykyinen ohjelman versio (string)
        Dim VersioNroWeb As String = sr.ReadToEnd() ' Webin versio (string)
        sr.Close()
        wClient.Dispose()
        ' Both arrays have indexes 0 to 5. The parse fills only indexes 1 to 4, so indexes 0 and 5
        ' stay 0 in both arrays.
        Dim versioNroArr(5) As Integer ' Nykyisen ohjelman versio (int array)
        Dim VersioNroWebArr(5) As Integer ' Webin versio (int array)

        versioNroArr(1) = CInt(versioNo.Substring(0, InStr(versioNo, ".") - 1))
        versioNo = versioNo.Remove(0, InStr(versioNo, "."))
        versioNroArr(2) = CInt(versioNo.Substring(0, InStr(versioNo, ".") - 1))
        versioNo = versioNo.Remove(0, InStr(versioNo, "."))
        versioNroArr(3) = CInt(versioNo.Substring(0, InStr(versioNo, ".") - 1))
        versioNo = versioNo.Remove(0, InStr(versioNo, "."))
        ' The last part is everything left after the third dot, so a fourth dot would make CInt
        ' fail on text such as "3.1".
        versioNroArr(4) = CInt(versioNo.Substring(0))

        ' The web version is split the same way. Its text is read raw from the file, so it must
        ' follow the same major.minor.build.revision layout.
        VersioNroWebArr(1) = CInt(VersioNroWeb.Substring(0, InStr(VersioNroWeb, ".") - 1))
        VersioNroWeb = VersioNroWeb.Remove(0, InStr(VersioNroWeb, "."))
        VersioNroWebArr(2) = CInt(VersioNroWeb.Substring(0, InStr(VersioNroWeb, ".") - 1))
        VersioNroWeb = VersioNroWeb.Remove(0, InStr(VersioNroWeb, "."))
        VersioNroWebArr(3) = CInt(VersioNroWeb.Substring(0, InStr(VersioNroWeb, ".") - 1))
        VersioNroWeb = VersioNroWeb.Remove(0, InStr(VersioNroWeb, "."))
        VersioNroWebArr(4) = CInt(VersioNroWeb.Substring(0))

        ' The web array is passed first and the installed one second. When UudempiVersio returns
        ' True the backup and update path runs, and otherwise only a message is shown.
        If UudempiVersio(VersioNroWebArr, versioNroArr) Then
            Dim strPath As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath)
            If Not Directory.Exists(Muuttujat.Datapolku & "\WanhatVersiot") Then
                Directory.CreateDirectory(Muuttujat.Datapolku & "\WanhatVersiot")
            End If
            Dim ADSFileFull As String = Muuttujat.Datapolku & "\WanhatVersiot\Valrazo_" & Muuttujat.VersioNro.Replace(".", "_") & ".exe"
            ' Jos vanha versio on jo olemassa -> poistetaan ensiksi
            If File.Exists(ADSFileFull) Then
                ' File.Copy without overwrite throws if the target exists, so an earlier backup of
                ' the same version is deleted first.
                Kill(ADSFileFull)
            End If
            ' Kopioidaan vanha versio Wanhatversiot kansioon
            File.Copy(strPath & "\ValraZo.exe", ADSFileFull)
            Try
                ' The iexplore executable is tried first. If it cannot be started, Process.Start
                ' with the bare address lets the system open it with its default handler.
                Process.Start("iexplore", julkaisuPath)
            Catch ex As Exception
                Process.Start(julkaisuPath)
            End Try

            ' The backup copy has already been made whatever the answer is. Answering No keeps the
            ' program running and does not open the download page.
            If MessageBox.Show("Ohjelma on suljettava asennuksen ajaksi. Suljetaanko ohjelma?", "Ohjelman päivitys", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Try
                    ' The download page opens with the same two-step fallback as the release
                    ' notes. End then stops the program at once, without running Dispose or
                    ' Finalize, so unsaved form input is lost.
                    Process.Start("iexplore", downloadPath)
                Catch ex As Exception
                    Diagnostics.Process.Start(downloadPath)
                End Try
                End
            End If
        Else
            ' Reached when UudempiVersio returns False, which includes equal versions. No backup
            ' is made in this case.
            MessageBox.Show("Asennettuna on ohjelman viimeisin versio!")
        End If

    End Sub

    Private Sub TxtHaYtunnus_LostFocus(sender As Object, e As EventArgs) Handles txtHaYtunnus.LostFocus
        Try
            ' An empty or whitespace-only field is accepted, so clearing it is the only way to
            ' leave without a valid ID.
            If Trim(txtHaYtunnus.Text) <> "" Then
                If Not Ytunnus.Tarkista(txtHaYtunnus.Text) Then
                    MessageBox.Show("Y-tunnus on virheellinen")
                    ' Selecting the field again returns focus to it. Each later attempt to leave
                    ' raises LostFocus and the check once more, so the user stays until the ID
                    ' passes or the field is emptied.
                    txtHaYtunnus.Select()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtHaYtunnus_LostFocus")
        End Try
    End Sub
    Private Sub TxtMaYtunnus_LostFocus(sender As Object, e As EventArgs) Handles txtMaYtunnus.LostFocus
        Try
            ' The payer field is checked only while it is enabled, so a locked, read-only panel
            ' never shows the error. The non-short-circuit And evaluates both conditions.
            If Trim(txtMaYtunnus.Text) <> "" And txtMaYtunnus.Enabled = True Then ' Y-tunnusta ei pakollista
                If Not Ytunnus.Tarkista(txtMaYtunnus.Text) Then
                    MessageBox.Show("Y-tunnus on virheellinen")
                    txtMaYtunnus.Select()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "txtMaYtunnus_LostFocus")
        End Try
    End Sub
    Private Sub VieTiedotCSVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VieTiedotCSVToolStripMenuItem.Click
        ' Opens the export form modally, so the main form waits until it is closed.
        FrmLaskutCSV.ShowDialog()
    End Sub

    Private Sub BtnMuutaTallennaOM_Click(sender As Object, e As EventArgs) Handles btnMuutaTallennaOM.Click
        Dim Asiakasnro As String
        ' An enabled name box means the panel is in edit mode, so this click saves. Otherwise the
        ' click unlocks the panel. The button text switches between "Muokkaa" and "Tallenna" to
        ' show which action comes next.
        If txtAsiakkaanNimi.Enabled = True Then
            ' Teetään tallennus tietokantaan
            AsiakasLaji = "Omistaja"
            ' Tarkistetaan, onko sama omistajan nimi jo tietokannassa

            Asiakasnro = TarkistaHenkilo(txtAsiakkaanNimi.Text)
            ' TarkistaHenkilo returns a customer number as a string, and "0" is taken as no other
            ' customer with that name. For example, if the current customer is 12 and the name is
            ' also found as 7, the user is asked. Yes deletes 12 and loads 7.
            If Not (Asiakasnro = txtAsiakasnumero.Text) AndAlso Not (Asiakasnro = "0") Then ' Eri asiakasnro kuin nykyinen ja nimi on jo tietokannassa. Näin ei pitäisi tapahtua itseasiassa!
                ' On samanniminen jo tietokannassa ja numero eri kuin nykyisellä. Kysytään, että poistetaanko ja käytetäänkö sitä, mikä on jo tietokannassa          
                If MessageBox.Show("Omistaja on tietokannassa myös numerolla " & Asiakasnro & "! Poistetaanko tämä tupla asiakas tietokannasta?", "Asiakkaan tallennus", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' Poistetaan ja haetaan samanniminen asiakas
                    PoistaAsiakas(txtAsiakasnumero.Text)
                    HaeAsiakas(Asiakasnro)
                End If
            End If

            ' AsiakasLaji, set above, is form state shared with the lookup and save calls. The
            ' save runs whichever answer was given and takes its number from OmNro, not from the
            ' text box.
            TallennaAsiakas(OmNro.ToString) ' Numero ei saa olla sama kuin toisella samalla nimellä!

            ' After saving, the fields are locked and the search and new buttons come back. They
            ' were disabled during editing so the user cannot switch customers in the middle of an
            ' edit.
            txtYtunnus.Enabled = False
            txtFinvoiceID.Enabled = False
            txtFinvoiceMediator.Enabled = False
            txtAsiakkaanNimi.Enabled = False
            txtLaskutusosoite.Enabled = False
            txtPostinumero.Enabled = False
            txtPostitoimipaikka.Enabled = False
            txtPuhelin.Enabled = False
            txtGSM.Enabled = False
            txtSähköpostiosoite.Enabled = False
            btnMuutaTallennaOM.Text = "Muokkaa"
            btnHaeAsiakas.Enabled = True
            btnUusiAsiakas.Enabled = True
        Else
            ' An empty number means no customer is loaded, so only a customer already in the panel
            ' can be put into edit mode.
            If txtAsiakasnumero.Text <> "" And txtAsiakasnumero.Text <> "0" Then ' Onko tietokannasta haettu? 0 = omistaja tyhjänä
                txtYtunnus.Enabled = True
                txtFinvoiceID.Enabled = True
                txtFinvoiceMediator.Enabled = True
                txtAsiakkaanNimi.Enabled = True
                txtLaskutusosoite.Enabled = True
                txtPostinumero.Enabled = True
                txtPostitoimipaikka.Enabled = True
                txtPuhelin.Enabled = True
                txtGSM.Enabled = True
                txtSähköpostiosoite.Enabled = True
                btnMuutaTallennaOM.Text = "Tallenna"
                btnHaeAsiakas.Enabled = False
                btnUusiAsiakas.Enabled = False
                txtAsiakkaanNimi.Select()
            Else
                MessageBox.Show("Valitse ensin omistaja tai luo uusi!")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same save and edit toggle as the owner panel, for the holder fields, with AsiakasLaji
    ''' "Haltija" and the number from HaNro.
    ''' </summary>
    Private Sub BtnMuutaTallennaHA_Click(sender As Object, e As EventArgs) Handles btnMuutaTallennaHA.Click
        Dim Asiakasnro As String
        If txtHaNimi.Enabled = True Then
            AsiakasLaji = "Haltija"
            ' Teetään tallennus tietokantaan
            ' Tarkistetaan, onko sama omistajan nimi jo tietokannassa

            Asiakasnro = TarkistaHenkilo(txtHaNimi.Text)
            ' A duplicate is reported only when the name is found under a number other than this
            ' holder's and that number is not "0".
            If Not (Asiakasnro = txtHaAsiakasnumero.Text) AndAlso Not (Asiakasnro = "0") Then
                ' On samanniminen jo tietokannassa ja numero eri kuin nykyisellä. Kysytään, että poistetaanko ja käytetäänkö sitä, mikä on jo tietokannassa          
                If MessageBox.Show("Haltija on tietokannassa myös numerolla " & Asiakasnro & "! Poistetaanko tämä tupla asiakas tietokannasta?", "Asiakkaan tallennus", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' Poistetaan ja haetaan samanniminen asiakas
                    PoistaAsiakas(txtHaAsiakasnumero.Text)
                    HaeAsiakas(Asiakasnro)
                End If
            End If

            ' Saving runs after the duplicate prompt whatever the answer, using HaNro as the
            ' customer number.
            TallennaAsiakas(HaNro.ToString) ' Numero ei saa olla sama kuin toisella samalla nimellä!

            txtHaYtunnus.Enabled = False
            txtHaFinvoiceID.Enabled = False
            txtHaFinvoiceID.Enabled = False
            txtHaNimi.Enabled = False
            txtHaOsoite.Enabled = False
            txtHaPostinumero.Enabled = False
            txtHaPtp.Enabled = False
            txtHaPuhelin.Enabled = False
            txtHaGsm.Enabled = False
            txtHaSähköposti.Enabled = False
            btnMuutaTallennaHA.Text = "Muokkaa"
            btnHaeHa.Enabled = True
            btnUusiHa.Enabled = True
        Else
            ' Edit mode opens only for a holder already loaded from the database, one with a
            ' number that is neither empty nor "0".
            If txtHaAsiakasnumero.Text <> "" And txtHaAsiakasnumero.Text <> "0" Then ' Onko haettu tietokannasta?
                txtHaYtunnus.Enabled = True
                txtHaFinvoiceID.Enabled = True
                txtHaFinvoiceID.Enabled = True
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
            Else
                MessageBox.Show("Valitse ensin haltija tai luo uusi!")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same save and edit toggle as the owner panel, for the payer fields, with AsiakasLaji
    ''' "Maksaja" and the number from MaNro.
    ''' </summary>
    Private Sub BtnMuutaTallennaMA_Click(sender As Object, e As EventArgs) Handles btnMuutaTallennaMA.Click
        Dim Asiakasnro As String
        If txtMaNimi.Enabled = True Then
            ' Teetään tallennus tietokantaan
            AsiakasLaji = "Maksaja"
            ' Tarkistetaan, onko sama omistajan nimi jo tietokannassa

            Asiakasnro = TarkistaHenkilo(txtMaNimi.Text)
            ' A duplicate is reported only when the payer's name is found under a number other
            ' than this payer's own and that number is not "0".
            If Not (Asiakasnro = txtMaAsiakasnumero.Text) AndAlso Not (Asiakasnro = "0") Then
                ' On samanniminen jo tietokannassa ja numero eri kuin nykyisellä. Kysytään, että poistetaanko ja käytetäänkö sitä, mikä on jo tietokannassa          
                If MessageBox.Show("Maksaja on tietokannassa myös numerolla " & Asiakasnro & "! Poistetaanko tämä tupla asiakas tietokannasta?", "Asiakkaan tallennus", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' Poistetaan ja haetaan samanniminen asiakas
                    PoistaAsiakas(txtMaAsiakasnumero.Text)
                    HaeAsiakas(Asiakasnro)
                End If
            End If

            ' Saving runs after the duplicate prompt whatever the answer, using MaNro as the
            ' customer number.
            TallennaAsiakas(MaNro.ToString) ' Numero ei saa olla sama kuin toisella samalla nimellä!

            txtMaYtunnus.Enabled = False
            txtMaFinvoiceID.Enabled = False
            txtMaFinvoiceID.Enabled = False
            txtMaNimi.Enabled = False
            txtMaOsoite.Enabled = False
            txtMaPostinumero.Enabled = False
            txtMaPtp.Enabled = False
            txtMaPuhelin.Enabled = False
            txtMaGsm.Enabled = False
            txtMaSähköposti.Enabled = False
            btnMuutaTallennaMA.Text = "Muokkaa"
            btnHaeMa.Enabled = True
            btnUusiMa.Enabled = True
        Else
            ' Edit mode opens only for a payer already loaded, one with a number that is neither
            ' empty nor "0".
            If txtMaAsiakasnumero.Text <> "" And txtMaAsiakasnumero.Text <> "0" Then ' Onko tietokannasta haettu
                txtMaYtunnus.Enabled = True
                txtMaFinvoiceID.Enabled = True
                txtMaFinvoiceID.Enabled = True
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
            Else
                MessageBox.Show("Valitse ensin maksaja tai luo uusi!")
            End If
        End If
    End Sub

    Private Sub AjoneuvorekisteriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjoneuvorekisteriToolStripMenuItem.Click
        ' Opens the vehicle register form modally over the main form.
        frmAjoneuvoRekisteri.ShowDialog()
    End Sub

    ' Mono raises a tab page's Enter also when the focus moves between controls inside the page.
    ' The page that the focus entered is kept until it leaves, so the Enter handlers act only on
    ' a real entry, as on Windows.
    Private SivuJollaOllaan As TabPage

    ''' <summary>
    ''' Returns True only when the page differs from the remembered one, then remembers it. The
    ''' first Enter on tabAuto after a Leave sees Nothing and returns True, while a later Enter from
    ''' moving focus inside the same page returns False.
    ''' </summary>
    Private Function SivulleTultiin(sivu As TabPage) As Boolean
        SivulleTultiin = sivu IsNot SivuJollaOllaan
        SivuJollaOllaan = sivu
    End Function

    ''' <summary>
    ''' Clearing the remembered page on Leave makes the next Enter count as a real entry. Without
    ''' it, returning to a page would never move the focus again.
    ''' </summary>
    Private Sub Sivulta_Leave(sender As Object, e As EventArgs) Handles tabAuto.Leave, tabAsiakas.Leave, tabTyoErittely.Leave
        SivuJollaOllaan = Nothing
    End Sub

    Private Sub TabAuto_Enter(sender As Object, e As EventArgs) Handles tabAuto.Enter
        ' Focus moves to the register field only on a real entry. Otherwise every click inside the
        ' page would pull the cursor back there.
        If Not SivulleTultiin(tabAuto) Then Exit Sub
        txtRekisteritunnus.Select() ' Hyppää kentän eteen
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' AcceptButton decides which button the Enter key clicks on each tab. An index not listed,
        ' such as 5, leaves the previous AcceptButton in place.
        Select Case TabControl1.SelectedIndex
            Case 0 'Autot
                Me.AcceptButton = btnAutoSeuraava
            Case 1 ' Asiakkaat
                Me.AcceptButton = btnSeuraava
            Case 2 ' Laskut
                Me.AcceptButton = btnLisääTallenna
            Case 3
                Me.AcceptButton = btnLisääOsa
            Case 4
                Me.AcceptButton = btnTallennaLasku
        End Select

    End Sub

End Class
