' Looks up spare parts and own works in the SQL Server database and places the results either in
' the input fields of FrmMDIpää, ready to go on an invoice, or in the grids of frmOsanTyöt and
' frmTyönOsat, where links between parts and works are edited. Two link tables join the catalogs:
' tblOmienTöidenOsat lists the parts of a work and tblOsienTyöt lists the works of a part, and
' both hold the Rivi values of tblVaraosaVarasto and tblOmatTyöt. Each method opens its own
' connection from ConnectionStr, closes it before returning, and shows any exception in a message
' box instead of passing it on. A link pair must first be inserted by one of the two insert
' methods, because the two save methods only update the Määrä of a pair that already exists.
Imports System.Data.SqlClient
Partial Module Tietokanta
    ''' <summary>
    ''' Searches the stock table first, or the price-list table when both Koodi and Hinnasto are
    ''' True, and copies the matched part into the part fields of FrmMDIpää. When the first search
    ''' finds nothing and Hinnasto is False, it searches tblHinnastot by code or name as a second
    ''' attempt. Matching is a substring match, so a filter of "12" finds both "A123" and "120".
    ''' </summary>
    Sub HaeVaraosa(ByVal strSuodatin As String, ByVal Koodi As Boolean, ByVal Hinnasto As Boolean)
        Dim cnVar As New SqlConnection
        Try
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
            ' The connection is closed after the Try block rather than in a Finally, which still
            ' runs on errors because the Catch handles every exception.
            cnVar.ConnectionString = ConnectionStr
            cnVar.Open()
            Dim cmdVaraosa As New SqlCommand
            cmdVaraosa.CommandType = CommandType.Text
            cmdVaraosa.CommandTimeout = 600
            ' Koodi chooses between code and name matching. Hinnasto only matters when Koodi is
            ' True, where it switches the first search to the Viivakoodi column of tblHinnastot.
            If Koodi = True Then
                If Hinnasto = True Then
                    cmdVaraosa.CommandText = "SELECT * FROM tblHinnastot WHERE Viivakoodi Like '%' + @Suodatin + '%'"
                Else
                    cmdVaraosa.CommandText = "SELECT * FROM tblVaraosaVarasto WHERE Koodi Like '%' + @Suodatin + '%'"
                End If
            Else
                cmdVaraosa.CommandText = "SELECT * FROM tblVaraosaVarasto WHERE Varaosanimike Like '%' + @Suodatin + '%'"
            End If
            ' The filter is a parameter joined to % on both sides, so any % or _ it contains keeps
            ' its LIKE meaning. An empty filter matches every row whose column is not NULL.
            cmdVaraosa.Parameters.AddWithValue("@Suodatin", strSuodatin)
            cmdVaraosa.Connection = cnVar
            Dim drVaraosa As SqlDataReader
            drVaraosa = cmdVaraosa.ExecuteReader
            Dim i As Integer = 0
            ' Every matching row overwrites the same text boxes, so the last row read is the one
            ' left in the fields, and i counts the matches.
            If drVaraosa.HasRows = True Then
                While drVaraosa.Read()
                    With FrmMDIpää
                        ' My.Settings.KoodiEnsin decides which value comes first in the name box.
                        ' With code "A1" and name "Suodatin", the box shows "A1; Suodatin" when it
                        ' is set and "Suodatin; A1" when it is not.
                        If My.Settings.KoodiEnsin Then
                            .txtOsaNimike.Text = Convert.ToString(drVaraosa.Item("Koodi")) & "; " & Convert.ToString(drVaraosa.Item("Varaosanimike"))
                        Else
                            .txtOsaNimike.Text = Convert.ToString(drVaraosa.Item("Varaosanimike")) & "; " & Convert.ToString(drVaraosa.Item("Koodi"))
                        End If
                        ' Every period in the price text becomes a comma, so "12.50" is shown as
                        ' "12,50".
                        .txtOsaHinta.Text = Convert.ToString(drVaraosa.Item("Yksikköhinta")).Replace(".", ",")
                        .txtOsaYksikkö.Text = Convert.ToString(drVaraosa.Item("Yksikkö"))
                        ' The stock row number is kept in txtVarastoRivi, which ties the part on
                        ' the form to its row in tblVaraosaVarasto.
                        .txtVarastoRivi.Text = Convert.ToString(drVaraosa.Item("Rivi"))
                    End With
                    i += 1
                End While
                If i > 1 Then 'Haetaan useampi varaosa varastosta...
                    ' When more than one row matched, the name box is put back to the raw filter
                    ' text, and the fields are not left showing whichever row happened to be read
                    ' last.
                    FrmMDIpää.txtOsaNimike.Text = strSuodatin
                    frmVaraosavarasto.btnSulje.Text = "Valitse"
                    ' The dialog is shown modally with its button labelled "Valitse". The label is
                    ' set back to "Sulje" only after ShowDialog returns, so other ways of opening
                    ' the form show the usual text.
                    frmVaraosavarasto.ShowDialog()
                    frmVaraosavarasto.btnSulje.Text = "Sulje"
                End If
            Else
                ' The first reader must be closed before the same command and connection can run
                ' the second query.
                drVaraosa.Close()
                If Koodi = True Then
                    cmdVaraosa.CommandText = "SELECT * FROM tblHinnastot WHERE Koodi Like '%' + @Suodatin + '%'"
                Else
                    cmdVaraosa.CommandText = "SELECT * FROM tblHinnastot WHERE Varaosanimike Like '%' + @Suodatin + '%'"
                End If
                ' When Hinnasto is True, no second search is made, and the fields keep whatever
                ' they held before the call.
                If Hinnasto Then
                Else
                    ' In this second search, every matching price-list row overwrites the fields
                    ' in turn, and no selection dialog is offered however many rows match.
                    drVaraosa = cmdVaraosa.ExecuteReader
                    If drVaraosa.HasRows = True Then
                        While drVaraosa.Read()
                            With FrmMDIpää
                                If My.Settings.KoodiEnsin Then
                                    .txtOsaNimike.Text = Convert.ToString(drVaraosa.Item("Koodi")) & "; " & Convert.ToString(drVaraosa.Item("Varaosanimike"))
                                Else
                                    .txtOsaNimike.Text = Convert.ToString(drVaraosa.Item("Varaosanimike")) & "; " & Convert.ToString(drVaraosa.Item("Koodi"))
                                End If
                                .txtOsaHinta.Text = Convert.ToString(drVaraosa.Item("Yksikköhinta")).Replace(".", ",")
                                .txtOsaYksikkö.Text = Convert.ToString(drVaraosa.Item("Yksikkö"))
                                ' A price-list part has no stock row to lower or works to offer.
                                .txtVarastoRivi.Text = "-1"
                            End With
                        End While
                    End If
                End If
            End If
            ' This closes the reader from whichever branch ran last. Calling Close on a reader
            ' that is already closed has no effect.
            drVaraosa.Close()
            cmdVaraosa.Dispose()
            ' The wait cursor set at the start is cleared only on this path, after a run without
            ' errors.
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeVaraosa")
        End Try
        cnVar.Close()
    End Sub
    ''' <summary>
    ''' Looks up an own work by code or by name with the same substring match as HaeVaraosa and
    ''' copies it into the work fields of FrmMDIpää. When several works match, the last one read is
    ''' left in the fields.
    ''' </summary>
    Sub HaeOmaTyö(ByVal strSuodatin As String, ByVal Koodi As Boolean)
        Dim cnTyö As New SqlConnection
        Try
            cnTyö.ConnectionString = ConnectionStr
            cnTyö.Open()
            Dim cmdTyö As New SqlCommand
            cmdTyö.CommandType = CommandType.Text
            cmdTyö.CommandTimeout = 600
            If Koodi = True Then
                cmdTyö.CommandText = "SELECT * FROM tblOmatTyöt WHERE Koodi Like '%' + @Suodatin + '%'"
            Else
                cmdTyö.CommandText = "SELECT * FROM tblOmatTyöt WHERE Työnimike Like '%' + @Suodatin + '%'"
            End If
            cmdTyö.Parameters.AddWithValue("@Suodatin", strSuodatin)
            cmdTyö.Connection = cnTyö
            Dim drTyö As SqlDataReader = cmdTyö.ExecuteReader
            If drTyö.HasRows = True Then
                While drTyö.Read()
                    With FrmMDIpää
                        ' Here code and name are joined with ";" and no space, always code first,
                        ' and My.Settings.KoodiEnsin is not consulted.
                        .txtSelite.Text = Convert.ToString(drTyö.Item("Koodi")) & ";" & Convert.ToString(drTyö.Item("Työnimike"))
                        ' The work's Tuntihinta goes into the quantity box, with any period turned
                        ' into a comma.
                        .txtMäärä.Text = Convert.ToString(drTyö.Item("Tuntihinta")).Replace(".", ",")
                        .txtYksikkö.Text = Convert.ToString(drTyö.Item("Yksikkö")).Replace(".", ",")
                        ' A NULL Ahinta converts to an empty string, so in that case txtAHinta
                        ' keeps whatever it held before the call.
                        If Convert.ToString(drTyö.Item("Ahinta")).Replace(".", ",") <> "" Then .txtAHinta.Text = Convert.ToString(drTyö.Item("Ahinta")).Replace(".", ",")
                        ' The work's Rivi goes into txtOmaTyöRivi, and HaeVaraosanTyöt later
                        ' writes "-1" to the same box for works it adds.
                        .txtOmaTyöRivi.Text = Convert.ToString(drTyö.Item("Rivi"))
                    End With
                End While
            End If
            drTyö.Close()
            cmdTyö.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeOmaTyö")
        End Try
        cnTyö.Close()
    End Sub
    ''' <summary>
    ''' Reads the parts linked to one work, and if the user agrees, feeds them one by one through
    ''' the part fields of FrmMDIpää into LaskeOsarivi. Quantity comes from the link row, while
    ''' name, unit, price and stock row come from the stock table.
    ''' </summary>
    Sub HaeOmanTyönOsat(ByVal strTyöRivi As String)
        Dim CnTyöOsa As New SqlConnection
        Try
            CnTyöOsa.ConnectionString = ConnectionStr
            CnTyöOsa.Open()
            Dim CmdTyöOsa As New SqlCommand
            CmdTyöOsa.CommandType = CommandType.Text
            CmdTyöOsa.CommandTimeout = 600
            ' The inner join drops any link row whose OsaRivi has no matching stock row, so such a
            ' part is never offered.
            CmdTyöOsa.CommandText = "SELECT  " &
                                              " tblVaraosaVarasto.Varaosanimike, tblVaraosaVarasto.Yksikköhinta, tblVaraosaVarasto.Yksikkö, " &
                                              "tblOmienTöidenOsat.Määrä, " &
                                              "tblVaraosaVarasto.Rivi " &
                                               "FROM            tblOmienTöidenOsat INNER JOIN " &
                                               "tblVaraosaVarasto ON tblOmienTöidenOsat.OsaRivi = tblVaraosaVarasto.Rivi " &
                                               "WHERE        tblOmienTöidenOsat.TyöRivi = @TyoRivi"
            CmdTyöOsa.Parameters.AddWithValue("@TyoRivi", strTyöRivi)

            CmdTyöOsa.Connection = CnTyöOsa
            Dim drTyöOsa As SqlDataReader = CmdTyöOsa.ExecuteReader
            If drTyöOsa.HasRows Then
                ' The question is asked only when at least one linked part exists, and answering
                ' No adds nothing.
                If MessageBox.Show("Lisätäänkö työhön liittyvät osat laskulle?", "Lastu", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    With FrmMDIpää
                        ' The part input controls are enabled for the length of the loop, while
                        ' its fields are written and LaskeOsarivi runs.
                        .txtOsaNimike.Enabled = True
                        .txtOsaMäärä.Enabled = True
                        .txtOsaHinta.Enabled = True
                        .txtOsaYksikkö.Enabled = True
                        .txtOsaAle.Enabled = True
                        .cboOsanALV.Enabled = True
                        .btnHaeOsa.Enabled = True
                        While drTyöOsa.Read()
                            ' Osa.Rivejä and txtOsaRivi are set from the grid's current row count
                            ' before each part is handled, so each part sees the count left by the
                            ' previous one.
                            Osa.Rivejä = .OsaerittelyDataGridView.RowCount
                            .txtOsaRivi.Text = .OsaerittelyDataGridView.RowCount.ToString()
                            .txtOsaYhteensä.Text = "0"
                            .txtOsaNimike.Text = Convert.ToString(drTyöOsa.Item("Varaosanimike"))
                            .txtOsaMäärä.Text = Convert.ToString(drTyöOsa.Item("Määrä")).Replace(".", ",")
                            .txtOsaYksikkö.Text = Convert.ToString(drTyöOsa.Item("Yksikkö"))
                            .txtOsaHinta.Text = Convert.ToString(drTyöOsa.Item("Yksikköhinta")).Replace(".", ",")
                            ' Each added part starts with no discount and with the invoice's VAT
                            ' percentage from Lasku.AlvPro.
                            .txtOsaAle.Text = "0"
                            .cboOsanALV.Text = Lasku.AlvPro.ToString
                            .txtVarastoRivi.Text = Convert.ToString(drTyöOsa.Item("Rivi"))
                            ' txtOsaRivi is emptied just before LaskeOsarivi is called, so the row
                            ' count written above does not stay in the box while each part is
                            ' handled.
                            .txtOsaRivi.Text = ""
                            .LaskeOsarivi(False)
                        End While
                        ' After the loop the controls are disabled again, whatever state they were
                        ' in before the call.
                        .txtOsaNimike.Enabled = False
                        .txtOsaMäärä.Enabled = False
                        .txtOsaHinta.Enabled = False
                        .txtOsaYksikkö.Enabled = False
                        .txtOsaAle.Enabled = False
                        .cboOsanALV.Enabled = False
                        .btnHaeOsa.Enabled = False
                    End With
                End If
            End If
            drTyöOsa.Close()
            CmdTyöOsa.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeOmanTyönOsat")
        End Try
        CnTyöOsa.Close()
    End Sub
    ''' <summary>
    ''' This is the mirror of HaeOmanTyönOsat. It reads the works linked to a spare part through
    ''' tblOsienTyöt and, after a Yes answer, puts each one through the work fields of FrmMDIpää
    ''' into LaskeTyörivi.
    ''' </summary>
    Sub HaeVaraosanTyöt(ByVal strVaraosaRivi As String)
        Dim CnTyöOsa As New SqlConnection
        Try
            CnTyöOsa.ConnectionString = ConnectionStr
            CnTyöOsa.Open()
            Dim CmdTyöOsa As New SqlCommand
            CmdTyöOsa.CommandType = CommandType.Text
            CmdTyöOsa.CommandTimeout = 600
            ' Määrä is taken from the link table tblOsienTyöt, so the quantity is set per part and
            ' work pair rather than per work.
            CmdTyöOsa.CommandText = "SELECT        tblOmatTyöt.Työnimike, tblOmatTyöt.Tuntihinta, tblOmatTyöt.Yksikkö, tblOmatTyöt.Ahinta, " &
                                              "tblOsienTyöt.Määrä " &
                                              "From tblOmatTyöt " &
                                              "INNER Join tblOsienTyöt " &
                                              "On tblOmatTyöt.Rivi = tblOsienTyöt.TyöRivi " &
                                              "Where tblOsienTyöt.OsaRivi = @OsaRivi"
            CmdTyöOsa.Parameters.AddWithValue("@OsaRivi", strVaraosaRivi)
            CmdTyöOsa.Connection = CnTyöOsa
            Dim drTyöOsa As SqlDataReader = CmdTyöOsa.ExecuteReader
            If drTyöOsa.HasRows Then
                If MessageBox.Show("Lisätäänkö varaosaan liittyvät työt laskulle?", "Lastu", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    With FrmMDIpää
                        .txtSelite.Enabled = True
                        .txtMäärä.Enabled = True
                        .txtAHinta.Enabled = True
                        .txtYksikkö.Enabled = True
                        .txtAlennus.Enabled = True
                        .btnHaeTyö.Enabled = True
                        While drTyöOsa.Read()
                            ' Työ.Rivejä takes the grid row count before each work is handled, in
                            ' the same way Osa.Rivejä does for parts.
                            Työ.Rivejä = .TyöerittelyDataGridView.RowCount
                            ' "-1" in txtOmaTyöRivi marks these rows as added through a part
                            ' rather than picked by HaeOmaTyö.
                            .txtOmaTyöRivi.Text = "-1"
                            .txtSelite.Text = Convert.ToString(drTyöOsa.Item("Työnimike"))
                            .txtMäärä.Text = Convert.ToString(drTyöOsa.Item("Määrä")).Replace(".", ",")
                            .txtYksikkö.Text = Convert.ToString(drTyöOsa.Item("Yksikkö"))
                            ' The unit price is the work's Ahinta, as in HaeOmaTyö; Tuntihinta holds its hours.
                            If Convert.ToString(drTyöOsa.Item("Ahinta")) <> "" Then .txtAHinta.Text = Convert.ToString(drTyöOsa.Item("Ahinta")).Replace(".", ",")
                            ' Each work starts with no discount, and txtTyöRivi is emptied before
                            ' LaskeTyörivi is called for that row.
                            .txtAlennus.Text = "0"
                            .txtTyöRivi.Text = ""
                            .LaskeTyörivi()
                        End While
                        .txtSelite.Enabled = False
                        .txtMäärä.Enabled = False
                        .txtAHinta.Enabled = False
                        .txtYksikkö.Enabled = False
                        .txtAlennus.Enabled = False
                        ' Besides the controls enabled above, the edit and delete buttons are also
                        ' disabled once the works have been added.
                        .btnMuokkaa.Enabled = False
                        .btnPoista.Enabled = False
                        .btnHaeTyö.Enabled = False
                    End With
                End If
            End If
            drTyöOsa.Close()
            CmdTyöOsa.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeOmanTyönOsat")
        End Try
        CnTyöOsa.Close()
    End Sub
    ''' <summary>
    ''' Lists every own work in frmOsanTyöt.dgvOmatTyöt. Column order is Koodi, Työnimike,
    ''' Tuntihinta, Rivi, Yksikkö, Ahinta, and HaeOsanTyöt uses the same order for its first six
    ''' columns.
    ''' </summary>
    Sub HaeOmatTyöt()
        Dim cnVar As New SqlConnection
        Try
            cnVar.ConnectionString = ConnectionStr
            cnVar.Open()
            Dim cmdVaraosa As New SqlCommand
            cmdVaraosa.CommandType = CommandType.Text
            cmdVaraosa.CommandTimeout = 600
            cmdVaraosa.CommandText = "Select * FROM tblOmatTyöt "
            cmdVaraosa.Connection = cnVar
            Dim drVaraosa As SqlDataReader
            drVaraosa = cmdVaraosa.ExecuteReader
            If drVaraosa.HasRows = True Then
                With frmOsanTyöt
                    ' The grid is cleared only inside the HasRows branch, so an empty table leaves
                    ' the rows that were already in the grid.
                    .dgvOmatTyöt.Rows.Clear()
                    While drVaraosa.Read()
                        ' Rows.Add returns the index of the new row, and the cells of that row are
                        ' then filled by position.
                        Dim i As Integer = .dgvOmatTyöt.Rows.Add()
                        .dgvOmatTyöt.Rows(i).Cells(0).Value = drVaraosa.Item("Koodi")
                        .dgvOmatTyöt.Rows(i).Cells(1).Value = drVaraosa.Item("Työnimike")
                        .dgvOmatTyöt.Rows(i).Cells(2).Value = drVaraosa.Item("Tuntihinta")
                        .dgvOmatTyöt.Rows(i).Cells(3).Value = drVaraosa.Item("Rivi")
                        .dgvOmatTyöt.Rows(i).Cells(4).Value = drVaraosa.Item("Yksikkö")
                        .dgvOmatTyöt.Rows(i).Cells(5).Value = drVaraosa.Item("Ahinta")
                    End While
                End With
            End If
            drVaraosa.Close()
            cmdVaraosa.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeOmatTyöt")
        End Try
        cnVar.Close()
    End Sub
    ''' <summary>
    ''' Lists every stock part in frmTyönOsat.dgvOmatVaraosat, in the same eight-column order that
    ''' HaeTyönOsat uses for dgvTyönVaraosat.
    ''' </summary>
    Sub HaeVaraosat()
        Dim cnVar As New SqlConnection
        Try
            cnVar.ConnectionString = ConnectionStr
            cnVar.Open()
            Dim cmdVaraosa As New SqlCommand
            cmdVaraosa.CommandType = CommandType.Text
            cmdVaraosa.CommandTimeout = 600
            cmdVaraosa.CommandText = "Select * FROM tblVaraosaVarasto "
            cmdVaraosa.Connection = cnVar
            Dim drVaraosa As SqlDataReader
            drVaraosa = cmdVaraosa.ExecuteReader
            If drVaraosa.HasRows = True Then
                With frmTyönOsat
                    .dgvOmatVaraosat.Rows.Clear()
                    While drVaraosa.Read()
                        Dim i As Integer = .dgvOmatVaraosat.Rows.Add()
                        .dgvOmatVaraosat.Rows(i).Cells(0).Value = drVaraosa.Item("Koodi")
                        .dgvOmatVaraosat.Rows(i).Cells(1).Value = drVaraosa.Item("Varaosanimike")
                        .dgvOmatVaraosat.Rows(i).Cells(2).Value = drVaraosa.Item("Yksikköhinta")
                        .dgvOmatVaraosat.Rows(i).Cells(3).Value = drVaraosa.Item("Yksikkö")
                        .dgvOmatVaraosat.Rows(i).Cells(4).Value = drVaraosa.Item("Toimittaja")
                        ' In this grid, column 5 holds the stock table's own Määrä. In HaeTyönOsat
                        ' the same column holds the quantity from the link table.
                        .dgvOmatVaraosat.Rows(i).Cells(5).Value = drVaraosa.Item("Määrä")
                        .dgvOmatVaraosat.Rows(i).Cells(6).Value = drVaraosa.Item("Netto")
                        .dgvOmatVaraosat.Rows(i).Cells(7).Value = drVaraosa.Item("Rivi")

                    End While
                End With
            End If
            drVaraosa.Close()
            cmdVaraosa.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeVaraosat")
        End Try
        cnVar.Close()
    End Sub
    ''' <summary>
    ''' Fills frmOsanTyöt.dgvOsanTyöt with the works linked to the part whose stock Rivi is given,
    ''' adding the link quantity as a seventh column.
    ''' </summary>
    Sub HaeOsanTyöt(ByVal strRivi As String)
        Dim cnVar As New SqlConnection
        Try

            cnVar.ConnectionString = ConnectionStr
            cnVar.Open()
            Dim cmdVaraosa As New SqlCommand
            cmdVaraosa.CommandType = CommandType.Text
            cmdVaraosa.CommandTimeout = 600
            cmdVaraosa.CommandText = "Select        " &
                                        "tblOmatTyöt.Koodi, tblOmatTyöt.Työnimike, " &
                                            "tblOmatTyöt.Tuntihinta, tblOmatTyöt.Rivi, tblOmatTyöt.Yksikkö, tblOmatTyöt.Ahinta, " &
                                            "tblOsienTyöt.Määrä " &
                                        "From tblOsienTyöt " &
                                        "INNER Join tblOmatTyöt " &
                                        "On tblOsienTyöt.TyöRivi = tblOmatTyöt.Rivi " &
                                        "WHERE        (tblOsienTyöt.OsaRivi = @Rivi) "
            cmdVaraosa.Parameters.AddWithValue("@Rivi", strRivi)
            cmdVaraosa.Connection = cnVar
            ' Unlike HaeOmatTyöt, this grid is cleared before the query runs, so a part without
            ' linked works leaves it empty.
            frmOsanTyöt.dgvOsanTyöt.Rows.Clear()
            Dim drVaraosa As SqlDataReader
            drVaraosa = cmdVaraosa.ExecuteReader
            If drVaraosa.HasRows = True Then
                With frmOsanTyöt
                    While drVaraosa.Read()
                        Dim i As Integer = .dgvOsanTyöt.Rows.Add()
                        .dgvOsanTyöt.Rows(i).Cells(0).Value = drVaraosa.Item("Koodi")
                        .dgvOsanTyöt.Rows(i).Cells(1).Value = drVaraosa.Item("Työnimike")
                        .dgvOsanTyöt.Rows(i).Cells(2).Value = drVaraosa.Item("Tuntihinta")
                        ' Column 3 holds the work's Rivi, which the link methods below take as the
                        ' TyöRivi value.
                        .dgvOsanTyöt.Rows(i).Cells(3).Value = drVaraosa.Item("Rivi")
                        .dgvOsanTyöt.Rows(i).Cells(4).Value = drVaraosa.Item("Yksikkö")
                        .dgvOsanTyöt.Rows(i).Cells(5).Value = drVaraosa.Item("Ahinta")
                        .dgvOsanTyöt.Rows(i).Cells(6).Value = drVaraosa.Item("Määrä")
                    End While
                End With
            End If
            drVaraosa.Close()
            cmdVaraosa.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeOsanTyöt")
        End Try
        cnVar.Close()
    End Sub
    ''' <summary>
    ''' Fills frmTyönOsat.dgvTyönVaraosat with the parts linked to the work whose Rivi is given, and
    ''' clears the grid first, so a work without parts leaves it empty.
    ''' </summary>
    Sub HaeTyönOsat(ByVal strRivi As String)
        Dim cnVar As New SqlConnection
        Try

            cnVar.ConnectionString = ConnectionStr
            cnVar.Open()
            Dim cmdVaraosa As New SqlCommand
            cmdVaraosa.CommandType = CommandType.Text
            cmdVaraosa.CommandTimeout = 600
            cmdVaraosa.CommandText = "Select        " &
                                        "tblVaraosaVarasto.Koodi, tblVaraosaVarasto.Varaosanimike, " &
                                            "tblVaraosaVarasto.Yksikköhinta, tblVaraosaVarasto.Yksikkö, tblVaraosaVarasto.Toimittaja, " &
                                            "tblOmienTöidenOsat.Määrä, tblVaraosaVarasto.Netto,                          " &
                                                         "tblVaraosaVarasto.Rivi    " &
                                   "From tblOmienTöidenOsat " &
                                   "INNER Join tblVaraosaVarasto " &
                                   "On tblOmienTöidenOsat.OsaRivi = tblVaraosaVarasto.Rivi " &
                                   "Where (tblOmienTöidenOsat.TyöRivi = @Rivi) "
            cmdVaraosa.Parameters.AddWithValue("@Rivi", strRivi)
            cmdVaraosa.Connection = cnVar
            frmTyönOsat.dgvTyönVaraosat.Rows.Clear()
            Dim drVaraosa As SqlDataReader
            drVaraosa = cmdVaraosa.ExecuteReader
            If drVaraosa.HasRows = True Then
                With frmTyönOsat
                    While drVaraosa.Read()
                        Dim i As Integer = .dgvTyönVaraosat.Rows.Add()
                        .dgvTyönVaraosat.Rows(i).Cells(0).Value = drVaraosa.Item("Koodi")
                        .dgvTyönVaraosat.Rows(i).Cells(1).Value = drVaraosa.Item("Varaosanimike")
                        .dgvTyönVaraosat.Rows(i).Cells(2).Value = drVaraosa.Item("Yksikköhinta")
                        .dgvTyönVaraosat.Rows(i).Cells(3).Value = drVaraosa.Item("Yksikkö")
                        .dgvTyönVaraosat.Rows(i).Cells(4).Value = drVaraosa.Item("Toimittaja")
                        .dgvTyönVaraosat.Rows(i).Cells(5).Value = drVaraosa.Item("Määrä")
                        .dgvTyönVaraosat.Rows(i).Cells(6).Value = drVaraosa.Item("Netto")
                        ' Column 7 holds the part's stock Rivi, which the link methods below take
                        ' as the OsaRivi value.
                        .dgvTyönVaraosat.Rows(i).Cells(7).Value = drVaraosa.Item("Rivi")
                    End While
                End With
            End If
            drVaraosa.Close()
            cmdVaraosa.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_HaeTyönOsat")
        End Try
        cnVar.Close()
    End Sub
    ''' <summary>
    ''' Adds a link from a part to a work in tblOsienTyöt. The parameter order is part then work,
    ''' which is the reverse of LisääTyönOsa.
    ''' </summary>
    Sub LisääOsanTyö(ByVal strOsaRivi As String, ByVal strTyöRivi As String)
        Dim cn As New SqlConnection
        Try
            ' Only the two keys are written, so the link's Määrä keeps the table default until
            ' TallennaOsanTyöt updates it.
            Dim strSQL As String = "INSERT INTO tblOsienTyöt " &
               "(Osarivi, TyöRivi) " &
               "VALUES " &
                "(@OsaRivi, " &
                "@TyoRivi) "

            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlCommand
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cn
            cmd.Parameters.AddWithValue("@OsaRivi", strOsaRivi)
            cmd.Parameters.AddWithValue("@TyoRivi", strTyöRivi)
            ' No check is made for an existing pair before the insert. Whether a repeated pair is
            ' refused depends on the table, and any error goes to the message box.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LisääOsanTyö")
        Finally
            ' The connection is closed here only if it actually opened, so a failure in Open does
            ' not lead to a second error.
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Saves the quantity of one part within one work in tblOmienTöidenOsat. The arguments come as
    ''' quantity, work, part, the reverse order of TallennaOsanTyöt.
    ''' </summary>
    Sub TallennaTyönOsat(ByVal strMäärä As String, ByVal strTyöRivi As String, ByVal strOsaRivi As String)
        Dim cn As New SqlConnection
        Try
            ' The update matches both keys, so it changes only rows of that exact pair, and if no
            ' such row exists, nothing is changed and no error is raised.
            Dim strSQL As String = "UPDATE tblOmienTöidenOsat " &
                          "SET Määrä = @Maara " &
                          "WHERE OsaRivi = @OsaRivi AND TyöRivi = @TyoRivi"
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlCommand
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cn
            ' Commas in the quantity become periods before it is sent, so "1,5" reaches the server
            ' as "1.5".
            cmd.Parameters.AddWithValue("@Maara", strMäärä.Replace(",", "."))
            cmd.Parameters.AddWithValue("@OsaRivi", strOsaRivi)
            cmd.Parameters.AddWithValue("@TyoRivi", strTyöRivi)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_TallennaTyönOsat")
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Saves the quantity of one work within one part in tblOsienTyöt, with the arguments ordered
    ''' quantity, part, work.
    ''' </summary>
    Sub TallennaOsanTyöt(ByVal strMäärä As String, ByVal strOsaRivi As String, ByVal strTyöRivi As String)
        Dim cn As New SqlConnection
        Try
            Dim strSQL As String = "UPDATE tblOsienTyöt " &
                          "SET Määrä = @Maara " &
                          "WHERE OsaRivi = @OsaRivi AND TyöRivi = @TyoRivi"
            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlCommand
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cn
            ' The comma is replaced the same way as in TallennaTyönOsat, and an empty quantity is
            ' sent as an empty string.
            cmd.Parameters.AddWithValue("@Maara", strMäärä.Replace(",", "."))
            cmd.Parameters.AddWithValue("@OsaRivi", strOsaRivi)
            cmd.Parameters.AddWithValue("@TyoRivi", strTyöRivi)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_TallennaOsanTyöt")
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds a link from a work to a part in tblOmienTöidenOsat. The work row comes first among the
    ''' arguments, though the SQL lists OsaRivi first.
    ''' </summary>
    Sub LisääTyönOsa(ByVal strTyöRivi As String, ByVal strOsaRivi As String)
        Dim cn As New SqlConnection
        Try
            ' As in LisääOsanTyö, only the keys are inserted, and the link quantity is filled in
            ' later by TallennaTyönOsat.
            Dim strSQL As String = "INSERT INTO tblOmienTöidenOsat " &
               "(Osarivi, TyöRivi) " &
               "VALUES " &
                "(@OsaRivi, " &
                "@TyoRivi) "

            cn.ConnectionString = ConnectionStr
            cn.Open()
            Dim cmd As New SqlCommand
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cn
            cmd.Parameters.AddWithValue("@OsaRivi", strOsaRivi)
            cmd.Parameters.AddWithValue("@TyoRivi", strTyöRivi)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LisääTyönOsa")
        Finally
            If cn.State = ConnectionState.Open Then cn.Close()
        End Try
    End Sub

End Module
