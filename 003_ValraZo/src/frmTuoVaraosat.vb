''' <summary>
''' Imports a supplier's spare-part price list from a text file into tblHinnastot and replaces that
''' supplier's earlier rows. The import button handler drops the HakuIndeksit index, chooses one
''' reader from the first four characters of the selected supplier, and recreates the index whether
''' the reader returns or throws. Each reader opens its own connection and transaction, deletes the
''' supplier's old rows, inserts one row per usable input line, commits, and returns the number of
''' lines it read, skipped ones included. The Autofutur and Örum files are fixed-width, while the
''' BMW, Nissens and Specma files are semicolon-delimited. The optional VAT markup uses Perus.ALVpro
''' as a percentage.
''' </summary>
Public Class frmTuoVaraosat

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click

        ' Setting DialogResult lets a caller that opened this form with ShowDialog see the cancel,
        ' and Close then dismisses the form.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' The progress labels stay hidden until a reader starts. The import button stays off until the
    ''' supplier combo reports a change, so the click handler cannot run before a supplier is
    ''' picked.
    ''' </summary>
    Private Sub frmTuoVaraosat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblKpl.Visible = False
        lblTuodut.Visible = False
        ' Places the dialog 40 pixels right of and 60 pixels below the top-left corner of
        ' FrmMDIpää, so it opens over that window.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
        btnTuoHinnasto.Enabled = False

    End Sub

    Private Sub cboToimittaja_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboToimittaja.SelectedIndexChanged
        ' "Valitse" is the placeholder text, not a list item. The button is only enabled here,
        ' never disabled again, and not while an import runs (its Cancel button is off then).
        If cboToimittaja.Text <> "Valitse" AndAlso Cancel_Button.Enabled Then
            btnTuoHinnasto.Enabled = True
        End If
    End Sub

    Private Sub btnTuoHinnasto_Click(sender As Object, e As EventArgs) Handles btnTuoHinnasto.Click

        ' The filter's first entry is the default, so all files are listed at first.
        ' RestoreDirectory puts the process's current directory back after the dialog closes.
        Dim fd As OpenFileDialog = New OpenFileDialog()
        Dim strFile As String = ""
        Dim lngRivejä As Long = 0

        fd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        fd.Filter = "Kaikki tiedostot (*.*)|*.*|txt tiedostot (*.txt)|*.txt|csv tiedostot (*.csv)|*.csv"
        fd.RestoreDirectory = True

        ' If the dialog is cancelled, nothing changes: the index is not dropped and no reader
        ' runs.
        If fd.ShowDialog() = DialogResult.OK Then
            ' The search index is dropped before the supplier's rows are deleted and reinserted,
            ' and recreated after the reader returns. If the reader throws, the Catch below
            ' recreates it.
            PoistaVaraosaIndeksi()
            Try
                strFile = fd.FileName.ToString()
                ' Both buttons are turned off before the reader runs because the readers call
                ' Application.DoEvents, which would otherwise let a click on them be handled in
                ' the middle of an import.
                btnTuoHinnasto.Enabled = False
                Cancel_Button.Enabled = False
                ' The supplier is chosen from the first four characters, so any text starting with
                ' Auto goes to the Autofutur reader, and the BMW case needs a trailing space. A
                ' three-character text makes Substring throw and lands in the Catch. Autofutur and
                ' Örum receive the full combo text as their supplier name, while the other readers
                ' get a fixed name. Text that matches no case leaves lngRivejä at 0, and the
                ' message reports 0 rows.
                Select Case cboToimittaja.Text.Substring(0, 4)
                    Case "Auto"
                        lngRivejä = LueAutofutur(strFile, cboToimittaja.Text, cheLisääALV.Checked)
                    Case "BMW "
                        lngRivejä = LueBMW(strFile, "BMW", cheLisääALV.Checked)
                    Case "Niss"
                        lngRivejä = LueNissens(strFile, "Nissens", cheLisääALV.Checked)
                    Case "Spec"
                        lngRivejä = LueSpecma(strFile, "Specma", cheLisääALV.Checked)
                    Case "Örum"
                        lngRivejä = LueOrum(strFile, cboToimittaja.Text, cheLisääALV.Checked)
                End Select

                ' This runs only when the reader returned. A reader that did not find the file has
                ' already shown its own message and returned the default 0, so this path then
                ' reports 0 rows.
                LuoVaraosaIndeksi()

                ' MessageBox blocks until it is dismissed, and only after that are both buttons
                ' enabled again.
                MessageBox.Show("Tuotiin " & lngRivejä.ToString & " riviä")
                btnTuoHinnasto.Enabled = True
                Cancel_Button.Enabled = True
            Catch ex As Exception
                ' The Catch re-enables Cancel but leaves the import button off. The
                ' SelectedIndexChanged handler turns it back on when a supplier is picked again.
                LuoVaraosaIndeksi()
                Cancel_Button.Enabled = True
                MessageBox.Show("Varaosahinnaston lukeminen ei onnistunut. Virhe: " & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reads a fixed-width file line by line: the code comes from characters 0-30, the name from
    ''' 32-94, the price from 97-103 and the net price from 113-119. Every line must therefore be at
    ''' least 120 characters long, or Substring throws and the whole import ends. If the file does
    ''' not exist, it shows a message and returns 0 without touching the database.
    ''' </summary>
    Private Function LueAutofutur(strFile As String, _
        strToimittaja As String, blnLisääALV As Boolean) As Long

        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCmd As SqlClient.SqlCommand = Nothing
        Dim sqlTxtReader As System.IO.StreamReader = Nothing
        Dim sqlTrans As SqlClient.SqlTransaction = Nothing

        Dim strSQLstring As String = ""
        Dim strKoodi As String
        Dim strNimike As String
        Dim strHinta As String
        Dim strNetto As String
        Dim lngRivejä As Long

        If System.IO.File.Exists(strFile) = True Then
            Try
                sqlCon.ConnectionString = ConnectionStr
                sqlCon.Open()
                sqlCmd = New SqlClient.SqlCommand
                sqlCmd.CommandTimeout = 600 ' 10 min
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Connection = sqlCon
                ' The transaction starts before any statement runs. Every later statement reuses
                ' this one command object, so the delete and all inserts belong to the same
                ' transaction.
                sqlTrans = sqlCon.BeginTransaction()
                sqlCmd.Transaction = sqlTrans

                ' Autofutur rows are deleted by exact name because each "Autofutur - ..." item is
                ' stored under its full combo text, so replacing one variant keeps the others. This
                ' delete and the inserts share one transaction, so an error that ends the import
                ' rolls the delete back.
                strSQLstring = "DELETE FROM tblHinnastot WHERE        (Toimittaja = @Toimittaja )"
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                sqlCmd.ExecuteNonQuery()

                ' Encoding.Default decodes the file with the system's default code page rather
                ' than detecting its encoding.
                sqlTxtReader = New System.IO.StreamReader(strFile, System.Text.Encoding.Default)
                lngRivejä = 0
                lblKpl.Visible = True
                lblTuodut.Visible = True

                ' Peek returns -1 only at the end of the stream. A blank line inside the file is
                ' therefore read, and Substring throws on it.
                While (sqlTxtReader.Peek() <> -1)
                    Dim rivi As String
                    rivi = sqlTxtReader.ReadLine()
                    lngRivejä = lngRivejä + 1
                    lblKpl.Text = lngRivejä.ToString
                    ' DoEvents lets the count label repaint and keeps the form responsive while
                    ' this loop runs on the UI thread.
                    Application.DoEvents()

                    strKoodi = Trim(rivi.Substring(0, 31))
                    strNimike = Replace(Trim(rivi.Substring(32, 63)), "'", """") ' Single peheet ' -merkit pois, korvataan " -merkeillä
                    strHinta = Trim(rivi.Substring(97, 7))
                    strNetto = Trim(rivi.Substring(113, 7))

                    ' VAT example with Perus.ALVpro = 24: a price of 10 becomes 10 * (1 + 24 /
                    ' 100) = 12.4. A price or net field that is not numeric is inserted as read,
                    ' without VAT, instead of failing.
                    If blnLisääALV = True Then
                        If IsNumeric(strHinta) = True Then
                            strHinta = CStr(CDbl(strHinta) * (1 + (Perus.ALVpro / 100)))
                        End If
                        If IsNumeric(strNetto) = True Then
                            strNetto = CStr(CDbl(strNetto) * (1 + (Perus.ALVpro / 100)))
                        End If
                    End If

                    ' A line whose name characters are all blank is counted but not inserted.
                    If strNimike <> "" Then
                        ' This inner Try catches only insert errors. The error is shown in a
                        ' message box, and the loop goes on to the next line instead of ending the
                        ' import.
                        Try
                            strSQLstring = "INSERT INTO tblHinnastot (Koodi, Varaosanimike, Yksikköhinta, Toimittaja, Netto) VALUES (" & _
                                "@Koodi, " & _
                                "@Nimike, " & _
                                "@Hinta, " & _
                                "@Toimittaja, " & _
                                "@Netto) "
                            sqlCmd.CommandText = strSQLstring
                            sqlCmd.Parameters.Clear()
                            sqlCmd.Parameters.AddWithValue("@Koodi", strKoodi)
                            sqlCmd.Parameters.AddWithValue("@Nimike", strNimike)
                            sqlCmd.Parameters.AddWithValue("@Hinta", strHinta)
                            sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                            sqlCmd.Parameters.AddWithValue("@Netto", strNetto)
                            sqlCmd.ExecuteNonQuery()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Virhe_LueAutofutur")
                        End Try
                    End If
                End While
                sqlTxtReader.Close()

                ' Commit runs only after the whole file has been read. Any exception before it
                ' skips the commit, and disposing the uncommitted transaction in Finally rolls
                ' back the delete and the inserts.
                sqlTrans.Commit()
                LueAutofutur = lngRivejä

            Finally
                ' Finally runs on both success and error, but it does not catch the exception. The
                ' exception travels up to btnTuoHinnasto_Click, whose Catch recreates the index
                ' and shows the message.
                If sqlTrans IsNot Nothing Then sqlTrans.Dispose()
                If sqlTxtReader IsNot Nothing Then sqlTxtReader.Close()
                If sqlCmd IsNot Nothing Then sqlCmd.Dispose()
                If sqlCon.State = ConnectionState.Open Then sqlCon.Close()
                sqlCon.Dispose()
            End Try
        Else
            MessageBox.Show("Tiedostoa ei voitu lukea!")
        End If

    End Function

    ''' <summary>
    ''' Parses a semicolon-delimited file with TextFieldParser: column 0 is the code, 1 the name, 4
    ''' the price and 5 the net price. The first row, any row named Material_Kurztext and any row
    ''' with an empty name are counted but not inserted. A row with fewer than six fields makes the
    ''' price lookup throw, which ends the import.
    ''' </summary>
    Private Function LueBMW(strFile As String, _
        strToimittaja As String, blnLisääALV As Boolean) As Long

        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCmd As SqlClient.SqlCommand = Nothing
        Dim sqlTxtReader As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
        Dim sqlTrans As SqlClient.SqlTransaction = Nothing

        Dim strSQLstring As String = ""
        Dim strKoodi As String
        Dim strNimike As String = ""
        Dim strHinta As String
        Dim strNetto As String
        Dim lngRivejä As Long
        Dim currentRow() As String

        If System.IO.File.Exists(strFile) = True Then
            Try
                sqlCon.ConnectionString = ConnectionStr
                sqlCon.Open()
                sqlCmd = New SqlClient.SqlCommand
                sqlCmd.CommandTimeout = 600 ' 10 min
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Connection = sqlCon
                sqlTrans = sqlCon.BeginTransaction()
                sqlCmd.Transaction = sqlTrans

                ' The LIKE pattern adds a trailing %. With strToimittaja = "BMW", every Toimittaja
                ' value that starts with BMW is deleted, not just the exact name.
                strSQLstring = "DELETE FROM tblHinnastot WHERE        (Toimittaja like @Toimittaja + '%' )"
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                sqlCmd.ExecuteNonQuery()

                sqlTxtReader = New Microsoft.VisualBasic.FileIO.TextFieldParser(strFile)
                lngRivejä = 0
                sqlTxtReader.TextFieldType = FileIO.FieldType.Delimited
                ' Each ReadFields call then returns one record split on semicolons.
                sqlTxtReader.SetDelimiters(";")

                lblKpl.Visible = True
                lblTuodut.Visible = True

                While (Not sqlTxtReader.EndOfData)

                    currentRow = sqlTxtReader.ReadFields()

                    lngRivejä = lngRivejä + 1
                    lblKpl.Text = lngRivejä.ToString
                    Application.DoEvents()

                    strKoodi = currentRow(0)
                    strNimike = currentRow(1).Replace("'", """") ' Single peheet ' -merkit pois, korvataan " -merkeillä

                    ' The test uses Or, so all three conditions are evaluated. The first row is
                    ' skipped by its position even when its name column holds something else.
                    If strNimike = "Material_Kurztext" Or strNimike = "" Or lngRivejä = 1 Then

                        ' Otetaan tuonnissa läpi

                    Else

                        If blnLisääALV = True Then
                            ' CDbl parses with the current culture, so under a comma-decimal
                            ' culture "12,50" reads as 12.5. Example with Perus.ALVpro = 24: 12.5
                            ' * 124 / 100 = 15.5. There is no IsNumeric check here, so a
                            ' non-numeric price throws and ends the whole import.
                            strHinta = ((CDbl(currentRow(4)) * (100 + Perus.ALVpro)) / 100).ToString
                            strNetto = ((CDbl(currentRow(5)) * (100 + Perus.ALVpro)) / 100).ToString
                        Else
                            strHinta = CDbl(currentRow(4)).ToString
                            strNetto = CDbl(currentRow(5)).ToString
                        End If

                        Try
                            strSQLstring = "INSERT INTO tblHinnastot (Koodi, Varaosanimike, Yksikköhinta, Toimittaja, Netto) VALUES (" & _
                                "@Koodi, " & _
                                "@Nimike, " & _
                                "@Hinta, " & _
                                "@Toimittaja, " & _
                                "@Netto) "
                            sqlCmd.CommandText = strSQLstring
                            sqlCmd.Parameters.Clear()
                            sqlCmd.Parameters.AddWithValue("@Koodi", strKoodi)
                            sqlCmd.Parameters.AddWithValue("@Nimike", strNimike)
                            sqlCmd.Parameters.AddWithValue("@Hinta", strHinta)
                            sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                            sqlCmd.Parameters.AddWithValue("@Netto", strNetto)
                            sqlCmd.ExecuteNonQuery()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Virhe_LueBMW")
                        End Try


                    End If
                End While
                sqlTxtReader.Close()

                sqlTrans.Commit()
                LueBMW = lngRivejä

            Finally
                If sqlTrans IsNot Nothing Then sqlTrans.Dispose()
                If sqlTxtReader IsNot Nothing Then sqlTxtReader.Close()
                If sqlCmd IsNot Nothing Then sqlCmd.Dispose()
                If sqlCon.State = ConnectionState.Open Then sqlCon.Close()
                sqlCon.Dispose()
            End Try
        Else
            MessageBox.Show("Tiedostoa ei voitu lukea!")
        End If

    End Function
    ''' <summary>
    ''' Uses the same delimited layout as the BMW reader but has no net price: column 0 is the code,
    ''' 1 the name and 2 the price. The first row, rows named "Product group" and rows with an empty
    ''' name are counted but not inserted.
    ''' </summary>
    Private Function LueNissens(strFile As String, _
    strToimittaja As String, blnLisääALV As Boolean) As Long

        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCmd As SqlClient.SqlCommand = Nothing
        Dim sqlTxtReader As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
        Dim sqlTrans As SqlClient.SqlTransaction = Nothing

        Dim strSQLstring As String = ""
        Dim strKoodi As String
        Dim strNimike As String = ""
        Dim strHinta As String
        Dim lngRivejä As Long
        Dim currentRow() As String

        If System.IO.File.Exists(strFile) = True Then
            Try
                sqlCon.ConnectionString = ConnectionStr
                sqlCon.Open()
                sqlCmd = New SqlClient.SqlCommand
                sqlCmd.CommandTimeout = 600 ' 10 min
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Connection = sqlCon
                sqlTrans = sqlCon.BeginTransaction()
                sqlCmd.Transaction = sqlTrans

                strSQLstring = "DELETE FROM tblHinnastot WHERE        (Toimittaja like @Toimittaja + '%' )"
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                sqlCmd.ExecuteNonQuery()

                sqlTxtReader = New Microsoft.VisualBasic.FileIO.TextFieldParser(strFile)
                lngRivejä = 0
                sqlTxtReader.TextFieldType = FileIO.FieldType.Delimited
                sqlTxtReader.SetDelimiters(";")

                lblKpl.Visible = True
                lblTuodut.Visible = True

                While (Not sqlTxtReader.EndOfData)

                    currentRow = sqlTxtReader.ReadFields()

                    lngRivejä = lngRivejä + 1
                    lblKpl.Text = lngRivejä.ToString
                    Application.DoEvents()

                    strKoodi = currentRow(0)
                    strNimike = currentRow(1).Replace("'", """") ' Single peheet ' -merkit pois, korvataan " -merkeillä

                    If strNimike = "Product group" Or strNimike = "" Or lngRivejä = 1 Then

                        ' Otetaan tuonnissa läpi

                    Else

                        If blnLisääALV = True Then
                            ' Example with Perus.ALVpro = 24: a price of 8 becomes 8 * 124 / 100 =
                            ' 9.92.
                            strHinta = ((CDbl(currentRow(2)) * (100 + Perus.ALVpro)) / 100).ToString
                        Else
                            strHinta = CDbl(currentRow(2)).ToString
                        End If

                        Try
                            ' Netto is left out of the column list, so it gets whatever default
                            ' the table defines for it.
                            strSQLstring = "INSERT INTO tblHinnastot (Koodi, Varaosanimike, Yksikköhinta, Toimittaja) VALUES (" & _
                                "@Koodi, " & _
                                "@Nimike, " & _
                                "@Hinta, " & _
                                "@Toimittaja) "
                            sqlCmd.CommandText = strSQLstring
                            sqlCmd.Parameters.Clear()
                            sqlCmd.Parameters.AddWithValue("@Koodi", strKoodi)
                            sqlCmd.Parameters.AddWithValue("@Nimike", strNimike)
                            sqlCmd.Parameters.AddWithValue("@Hinta", strHinta)
                            sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                            sqlCmd.ExecuteNonQuery()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Virhe_LueNissens")
                        End Try


                    End If
                End While
                sqlTxtReader.Close()

                sqlTrans.Commit()
                LueNissens = lngRivejä

            Finally
                If sqlTrans IsNot Nothing Then sqlTrans.Dispose()
                If sqlTxtReader IsNot Nothing Then sqlTxtReader.Close()
                If sqlCmd IsNot Nothing Then sqlCmd.Dispose()
                If sqlCon.State = ConnectionState.Open Then sqlCon.Close()
                sqlCon.Dispose()
            End Try
        Else
            MessageBox.Show("Tiedostoa ei voitu lukea!")
        End If

    End Function

    ''' <summary>
    ''' Delimited reader where column 0 is the code, 3 the description, 4 the price and 7 the net
    ''' price. The stored name is the code and the description joined by a comma, and every row
    ''' whose supplier name starts with "Specma" is deleted first.
    ''' </summary>
    Private Function LueSpecma(strFile As String, _
    strToimittaja As String, blnLisääALV As Boolean) As Long

        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCmd As SqlClient.SqlCommand = Nothing
        Dim sqlTxtReader As Microsoft.VisualBasic.FileIO.TextFieldParser = Nothing
        Dim sqlTrans As SqlClient.SqlTransaction = Nothing

        Dim strSQLstring As String = ""
        Dim strKoodi As String
        Dim strNimike As String = ""
        Dim strHinta As String
        Dim strNetto As String
        Dim lngRivejä As Long
        Dim currentRow() As String

        If System.IO.File.Exists(strFile) = True Then
            Try
                sqlCon.ConnectionString = ConnectionStr
                sqlCon.Open()
                sqlCmd = New SqlClient.SqlCommand
                sqlCmd.CommandTimeout = 600 ' 10 min
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Connection = sqlCon
                sqlTrans = sqlCon.BeginTransaction()
                sqlCmd.Transaction = sqlTrans

                strSQLstring = "DELETE FROM tblHinnastot WHERE        (Toimittaja like @Toimittaja + '%' )"
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                sqlCmd.ExecuteNonQuery()

                sqlTxtReader = New Microsoft.VisualBasic.FileIO.TextFieldParser(strFile)
                lngRivejä = 0
                sqlTxtReader.TextFieldType = FileIO.FieldType.Delimited
                sqlTxtReader.SetDelimiters(";")

                lblKpl.Visible = True
                lblTuodut.Visible = True

                While (Not sqlTxtReader.EndOfData)

                    currentRow = sqlTxtReader.ReadFields()

                    lngRivejä = lngRivejä + 1
                    lblKpl.Text = lngRivejä.ToString
                    Application.DoEvents()

                    strKoodi = currentRow(0)
                    ' Because the name always contains ", ", the empty-name and "Product group"
                    ' tests below can never match. Only the first-row test actually skips anything
                    ' in this reader.
                    strNimike = currentRow(0) & ", " & currentRow(3).Replace("'", """") ' Single peheet ' -merkit pois, korvataan " -merkeillä
                    ' The price fields carry a currency suffix, and both forms of it are removed
                    ' so that CDbl receives a bare number. This cleanup runs before the skip test,
                    ' so even the header row needs at least eight fields or the import ends.
                    strHinta = currentRow(4).Replace(" €", "")
                    strHinta = strHinta.Replace(" �", "")
                    strNetto = currentRow(7).Replace(" €", "")
                    strNetto = strNetto.Replace(" �", "")

                    If strNimike = "Product group" Or strNimike = "" Or lngRivejä = 1 Then

                        ' Otetaan tuonnissa läpi

                    Else

                        If blnLisääALV = True Then
                            ' Only this reader rounds the VAT result to two decimals. With
                            ' Perus.ALVpro = 24, 9.99 * 124 / 100 = 12.3876, which becomes 12.39.
                            strHinta = Math.Round(((CDbl(strHinta) * (100 + Perus.ALVpro)) / 100), 2).ToString
                            strNetto = Math.Round(((CDbl(strNetto) * (100 + Perus.ALVpro)) / 100), 2).ToString
                        Else
                            strHinta = CDbl(strHinta).ToString
                            strNetto = CDbl(strNetto).ToString
                        End If

                        Try
                            ' Parameters are matched by name, so the different column order in
                            ' this INSERT does not affect which value goes where.
                            strSQLstring = "INSERT INTO tblHinnastot (Koodi, Varaosanimike, Yksikköhinta, Netto, Toimittaja) VALUES (" & _
                                "@Koodi, " & _
                                "@Nimike, " & _
                                "@Hinta, " & _
                                "@Netto, " & _
                                "@Toimittaja) "
                            sqlCmd.CommandText = strSQLstring
                            sqlCmd.Parameters.Clear()
                            sqlCmd.Parameters.AddWithValue("@Koodi", strKoodi)
                            sqlCmd.Parameters.AddWithValue("@Nimike", strNimike)
                            sqlCmd.Parameters.AddWithValue("@Hinta", strHinta)
                            sqlCmd.Parameters.AddWithValue("@Netto", strNetto)
                            sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                            sqlCmd.ExecuteNonQuery()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Virhe_LueSpecma")
                        End Try


                    End If
                End While
                sqlTxtReader.Close()

                sqlTrans.Commit()
                LueSpecma = lngRivejä

            Finally
                If sqlTrans IsNot Nothing Then sqlTrans.Dispose()
                If sqlTxtReader IsNot Nothing Then sqlTxtReader.Close()
                If sqlCmd IsNot Nothing Then sqlCmd.Dispose()
                If sqlCon.State = ConnectionState.Open Then sqlCon.Close()
                sqlCon.Dispose()
            End Try
        Else
            MessageBox.Show("Tiedostoa ei voitu lukea!")
        End If

    End Function

    ''' <summary>
    ''' Fixed-width reader: the code is in characters 0-30, the name in 32-94, the price in
    ''' hundredths in 96-103 and the barcode in 172-202, so each line needs at least 203 characters.
    ''' Old rows are deleted by exact supplier name, and Netto is always inserted as an empty
    ''' string.
    ''' </summary>
    Private Function LueOrum(strFile As String, _
    strToimittaja As String, blnLisääALV As Boolean) As Long

        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCmd As SqlClient.SqlCommand = Nothing
        Dim sqlTxtReader As System.IO.StreamReader = Nothing
        Dim sqlTrans As SqlClient.SqlTransaction = Nothing

        Dim strSQLstring As String = ""
        Dim strKoodi As String
        Dim strNimike As String
        Dim strHinta As String
        Dim strNetto As String
        Dim lngRivejä As Long
        Dim strViivakoodi As String

        If System.IO.File.Exists(strFile) = True Then
            Try
                sqlCon.ConnectionString = ConnectionStr
                sqlCon.Open()
                sqlCmd = New SqlClient.SqlCommand
                sqlCmd.CommandTimeout = 600 ' 10 min
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Connection = sqlCon
                sqlTrans = sqlCon.BeginTransaction()
                sqlCmd.Transaction = sqlTrans

                strSQLstring = "DELETE FROM tblHinnastot WHERE        (Toimittaja = @Toimittaja )"
                sqlCmd.CommandText = strSQLstring
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                sqlCmd.ExecuteNonQuery()

                sqlTxtReader = New System.IO.StreamReader(strFile, System.Text.Encoding.Default)
                lngRivejä = 0
                lblKpl.Visible = True
                lblTuodut.Visible = True

                While (sqlTxtReader.Peek() <> -1)
                    Dim rivi As String
                    rivi = sqlTxtReader.ReadLine()
                    lngRivejä = lngRivejä + 1
                    lblKpl.Text = lngRivejä.ToString
                    Application.DoEvents()

                    strKoodi = Trim(rivi.Substring(0, 31))
                    strNimike = Replace(Trim(rivi.Substring(32, 63)), "'", """") ' Single peheet ' -merkit pois, korvataan " -merkeillä
                    ' The price field holds hundredths, so "00001250" becomes 1250 / 100 = 12.5.
                    ' CDbl runs before any check, which means an empty or non-numeric price throws
                    ' and ends the import. The IsNumeric test below only re-checks the already
                    ' formatted value.
                    strHinta = (CDbl(Trim(rivi.Substring(96, 8))) / 100).ToString
                    strNetto = ""
                    strViivakoodi = Trim(rivi.Substring(172, 31))

                    If blnLisääALV = True Then
                        If IsNumeric(strHinta) = True Then
                            strHinta = CStr(CDbl(strHinta) * (1 + (Perus.ALVpro / 100)))
                        End If
                    End If

                    If strNimike <> "" Then
                        Try
                            strSQLstring = "INSERT INTO tblHinnastot (Koodi, Varaosanimike, Yksikköhinta, Toimittaja, Netto, Viivakoodi) VALUES (" & _
                                "@Koodi, " & _
                                "@Nimike, " & _
                                "@Hinta, " & _
                                "@Toimittaja, " & _
                                "@Netto, " & _
                                "@Viivakoodi) "
                            ' Parameters are set for every row, but the insert runs only when the
                            ' barcode option allows it. With cheViivakoodi checked, a line with a
                            ' blank barcode is counted but not stored.
                            sqlCmd.Parameters.Clear()
                            sqlCmd.Parameters.AddWithValue("@Koodi", strKoodi)
                            sqlCmd.Parameters.AddWithValue("@Nimike", strNimike)
                            sqlCmd.Parameters.AddWithValue("@Hinta", strHinta)
                            sqlCmd.Parameters.AddWithValue("@Toimittaja", strToimittaja)
                            sqlCmd.Parameters.AddWithValue("@Netto", strNetto)
                            sqlCmd.Parameters.AddWithValue("@Viivakoodi", strViivakoodi)
                            If cheViivakoodi.Checked = True Then
                                If Trim(strViivakoodi) <> "" Then
                                    sqlCmd.CommandText = strSQLstring
                                    sqlCmd.ExecuteNonQuery()
                                End If
                            Else
                                sqlCmd.CommandText = strSQLstring
                                sqlCmd.ExecuteNonQuery()
                            End If

                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Virhe_LueOrum")
                        End Try
                    End If
                End While
                sqlTxtReader.Close()

                sqlTrans.Commit()
                LueOrum = lngRivejä

            Finally
                If sqlTrans IsNot Nothing Then sqlTrans.Dispose()
                If sqlTxtReader IsNot Nothing Then sqlTxtReader.Close()
                If sqlCmd IsNot Nothing Then sqlCmd.Dispose()
                If sqlCon.State = ConnectionState.Open Then sqlCon.Close()
                sqlCon.Dispose()
            End Try
        Else
            MessageBox.Show("Tiedostoa ei voitu lukea!")
        End If

    End Function

    ''' <summary>
    ''' Drops HakuIndeksit on a separate connection outside any import transaction, so the drop
    ''' stays in effect even when the import later rolls back. LuoVaraosaIndeksi is the matching
    ''' restore step. Any error other than the one accepted below is shown and makes the function
    ''' return False, and the click handler imports regardless of this result.
    ''' </summary>
    Private Function PoistaVaraosaIndeksi() As Boolean

        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCmd As SqlClient.SqlCommand
        Dim strSQLstring As String = ""

        sqlCmd = New SqlClient.SqlCommand

        Try
            sqlCon.ConnectionString = ConnectionStr
            sqlCon.Open()
            sqlCmd.CommandTimeout = 600 ' 10 min
            sqlCmd.Connection = sqlCon

            strSQLstring = "DROP INDEX [HakuIndeksit] ON [dbo].[tblHinnastot] "
            sqlCmd.CommandText = strSQLstring
            sqlCmd.ExecuteNonQuery()

            PoistaVaraosaIndeksi = True
        Catch ex As Exception
            ' This test reads Err.Number, which VB fills from the caught exception, and not
            ' SqlException.Number as the create step does.
            If Err.Number = 5 Then
                ' it's ok, tällöin indeksiä ei ole
                PoistaVaraosaIndeksi = True
            Else
                MessageBox.Show(ex.Message & ", " & Err.Number.ToString, "Virhe_PoistaVaraosaIndeksi")
                PoistaVaraosaIndeksi = False
            End If
        Finally
            sqlCmd.Dispose()
            If sqlCon.State = ConnectionState.Open Then sqlCon.Close()
            sqlCon.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Creates HakuIndeksit as a nonclustered index keyed on Rivi that also includes Toimittaja,
    ''' Koodi and Varaosanimike. Queries that need only those columns can then be answered from the
    ''' index alone. The click handler calls it both after a reader returns and from its Catch, so
    ''' every import that dropped the index tries to restore it.
    ''' </summary>
    Private Function LuoVaraosaIndeksi() As Boolean

        Dim sqlCon As New SqlClient.SqlConnection
        Dim sqlCmd As SqlClient.SqlCommand
        Dim strSQLstring As String = ""

        sqlCmd = New SqlClient.SqlCommand

        Try
            sqlCon.ConnectionString = ConnectionStr
            sqlCon.Open()
            sqlCmd.CommandTimeout = 600 ' 10 min
            sqlCmd.Connection = sqlCon

            strSQLstring = "CREATE NONCLUSTERED INDEX [HakuIndeksit] ON tblHinnastot " & _
            " ( Rivi ASC ) " & _
            " INCLUDE ( Toimittaja, Koodi, Varaosanimike ) " & _
            " WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, " & _
            "DROP_EXISTING = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] "
            sqlCmd.CommandText = strSQLstring
            sqlCmd.ExecuteNonQuery()

            LuoVaraosaIndeksi = True
        Catch ex As Exception
            ' Only an SqlException with Number 1913 counts as success here. Every other failure,
            ' including a failed connection, shows the message and returns False.
            If TypeOf ex Is SqlClient.SqlException AndAlso CType(ex, SqlClient.SqlException).Number = 1913 Then
                LuoVaraosaIndeksi = True
            Else
                MessageBox.Show(ex.Message & ", " & Err.Number.ToString, "Virhe_LuoVaraosaIndeksi")
                LuoVaraosaIndeksi = False
            End If

        Finally
            sqlCmd.Dispose()
            If sqlCon.State = ConnectionState.Open Then sqlCon.Close()
            sqlCon.Dispose()
        End Try

    End Function

End Class
