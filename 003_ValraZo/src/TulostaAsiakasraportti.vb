' Looks up invoice lines in SQL Server by customer name, registration number or car make, lists
' either work rows or parts rows in AsiakasDataGridView, and from there can print the list, export
' it as CSV or open the selected invoice in FrmMDIpää. btnNäytä_Click picks one of six queries
' from the two combo boxes, runs it with a single @suodatin parameter and records in sarak whether
' the result has an eighth column. btnAvaaLasku_Click reads the invoice row and registration back
' from the grid at positions fixed by those same query layouts, so the two Select Case trees must
' stay in step. The open button is enabled by a cell click, and a successful open closes this
' form.
Imports System.Data.SqlClient
Public Class TulostaAsiakasraportti


    Private Structure pageDetails
        Dim columns As Integer
        Dim rows As Integer
        Dim startCol As Integer
        Dim startRow As Integer
    End Structure
    Private pages As Dictionary(Of Integer, pageDetails)
    Private maxPagesWide As Integer
    Private maxPagesTall As Integer

    ''' <summary>
    ''' Only two kinds relabel the filter; any other text, including "Automerkin", keeps whatever
    ''' label was shown before.
    ''' </summary>
    Private Sub cboLaji_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLaji.SelectedIndexChanged
        Select Case cboLaji.Text
            Case "Asiakkaan"
                lblSuodatin.Text = "Nimi"
            Case "Auton"
                lblSuodatin.Text = "Rek.nro"
        End Select

    End Sub


    ''' <summary>
    ''' Builds the query for the chosen kind and type, runs it and refills the grid. If either combo
    ''' holds text not matched below, sSQL stays empty, the command fails, and the Catch shows the
    ''' message.
    ''' </summary>
    Private Sub btnNäytä_Click(sender As System.Object, e As System.EventArgs) Handles btnNäytä.Click
        Dim tcoAdo As New SqlConnection
        Dim sSQL As String = ""
        Dim sarak As Integer
        Try
            Select Case cboLaji.Text
                Case "Asiakkaan"
                    Select Case cboTyyppi.Text
                        Case "Työt"
                            ' Customer queries use LIKE with '%' on both sides, so "virt" matches
                            ' any name containing it and an empty filter matches every customer;
                            ' the name comes from tblAsiakkaat through tblLaskut.OmRivi, sorted by
                            ' registration, then date.
                            sSQL = "SELECT        tblAsiakkaat.AsiakkaanNimi, tblAutot.Rekisteritunnus, tblAutot.Merkki, tblAutot.Malli, tblLaskut.Laskunpvm, tblTyöerittely.Kuvaus, tblLaskut.Rivi FROM            tblAsiakkaat INNER JOIN" &
                                   "                         tblLaskut ON tblAsiakkaat.Rivi = tblLaskut.OmRivi INNER JOIN" &
                                   "                        tblAutot ON tblLaskut.Autorivi = tblAutot.Rivi INNER JOIN" &
                                   "                       tblTyöerittely ON tblLaskut.Rivi = tblTyöerittely.Laskurivi WHERE        " &
                                   "(tblAsiakkaat.AsiakkaanNimi like '%' + @suodatin + '%') ORDER BY tblAutot.Rekisteritunnus, tblLaskut.Laskunpvm"
                            ' sarak is the index of the last select column: 6 for the seven-column
                            ' work queries, 7 for the eight-column parts queries, where Määrä
                            ' pushes tblLaskut.Rivi to position 7.
                            sarak = 6
                        Case "Osat"
                            sSQL = "SELECT        tblAsiakkaat.AsiakkaanNimi, tblAutot.Rekisteritunnus, tblAutot.Merkki, tblAutot.Malli, tblLaskut.Laskunpvm, tblOsaerittely.Kuvaus, tblOsaerittely.Määrä," &
                                   "              tblLaskut.Rivi FROM            tblAsiakkaat INNER JOIN tblLaskut ON tblAsiakkaat.Rivi = tblLaskut.OmRivi INNER JOIN" &
                                   " tblAutot ON tblLaskut.Autorivi = tblAutot.Rivi INNER JOIN tblOsaerittely ON tblLaskut.Rivi = tblOsaerittely.Laskurivi WHERE        " &
                                   "(tblAsiakkaat.AsiakkaanNimi like '%' + @suodatin + '%') ORDER BY tblAutot.Rekisteritunnus, tblLaskut.Laskunpvm"
                            sarak = 7
                    End Select
                Case "Auton"
                    Select Case cboTyyppi.Text
                        Case "Työt"
                            ' Car queries match the registration exactly, use DISTINCT so
                            ' identical lines collapse, take the customer name from
                            ' tblLaskunbAsiakkaat joined on the invoice row, and sort by name,
                            ' then date.
                            sSQL = "SELECT    distinct    tblAutot.Rekisteritunnus, tblLaskunbAsiakkaat.AsiakkaanNimi, tblAutot.Merkki, tblAutot.Malli, tblLaskut.Laskunpvm, " &
                                   "tblTyöerittely.Kuvaus, tblLaskut.Rivi FROM            tblAutot INNER JOIN         tblLaskut On tblAutot.Rivi = tblLaskut.Autorivi " &
                                   "INNER JOIN       tblLaskunbAsiakkaat ON tblLaskut.Rivi = tblLaskunbAsiakkaat.LaskuRivi INNER JOIN      tblTyöerittely On " &
                                   "tblLaskut.Rivi = tblTyöerittely.Laskurivi  WHERE        (tblAutot.Rekisteritunnus = @suodatin) ORDER BY " &
                                   "tblLaskunbAsiakkaat.AsiakkaanNimi, tblLaskut.Laskunpvm"
                            sarak = 6
                        Case "Osat"
                            sSQL = "SELECT  distinct      tblAutot.Rekisteritunnus, tblLaskunbAsiakkaat.AsiakkaanNimi, tblAutot.Merkki, tblAutot.Malli, " &
                                   "tblLaskut.Laskunpvm, tblOsaerittely.Kuvaus, tblOsaerittely.Määrä,              tblLaskut.Rivi FROM            tblLaskunbAsiakkaat " &
                                   "INNER JOIN                         tblLaskut ON tblLaskunbAsiakkaat.LaskuRivi = tblLaskut.Rivi INNER JOIN" &
                                   "                        tblAutot ON tblLaskut.Autorivi = tblAutot.Rivi INNER JOIN                       tblOsaerittely ON " &
                                   "tblLaskut.Rivi = tblOsaerittely.Laskurivi WHERE        (tblAutot.Rekisteritunnus = @suodatin) ORDER BY" &
                                   " tblLaskunbAsiakkaat.AsiakkaanNimi, tblLaskut.Laskunpvm"
                            sarak = 7
                    End Select
                Case "Automerkin"
                    Select Case cboTyyppi.Text
                        Case "Työt"
                            ' Make queries match Merkki exactly, have no DISTINCT, and take the
                            ' name from tblAsiakkaat through OmRivi, but keep the same column
                            ' order as the car queries.
                            sSQL = "SELECT        tblAutot.Rekisteritunnus, tblAsiakkaat.AsiakkaanNimi, tblAutot.Merkki, tblAutot.Malli, tblLaskut.Laskunpvm, " &
                                   "tblTyöerittely.Kuvaus, tblLaskut.Rivi FROM            tblAsiakkaat INNER JOIN                         tblLaskut ON " &
                                   "tblAsiakkaat.Rivi = tblLaskut.OmRivi INNER JOIN                        tblAutot ON tblLaskut.Autorivi = tblAutot.Rivi " &
                                   "INNER JOIN                       tblTyöerittely ON tblLaskut.Rivi = tblTyöerittely.Laskurivi WHERE        " &
                                   "(tblAutot.Merkki = @suodatin) ORDER BY tblAsiakkaat.AsiakkaanNimi, tblLaskut.Laskunpvm"
                            sarak = 6
                        Case "Osat"
                            sSQL = "SELECT        tblAutot.Rekisteritunnus, tblAsiakkaat.AsiakkaanNimi, tblAutot.Merkki, tblAutot.Malli, tblLaskut.Laskunpvm, " &
                                   "tblOsaerittely.Kuvaus, tblOsaerittely.Määrä,              tblLaskut.Rivi FROM            tblAsiakkaat INNER JOIN" &
                                   "                         tblLaskut ON tblAsiakkaat.Rivi = tblLaskut.OmRivi INNER JOIN                        tblAutot ON " &
                                   "tblLaskut.Autorivi = tblAutot.Rivi INNER JOIN                       tblOsaerittely ON tblLaskut.Rivi = tblOsaerittely." &
                                   "Laskurivi WHERE        (tblAutot.Merkki = @suodatin) ORDER BY tblAsiakkaat.AsiakkaanNimi, tblLaskut.Laskunpvm"
                            sarak = 7
                    End Select
            End Select
            Dim tcoCmd As SqlCommand
            tcoAdo.ConnectionString = Perus.ConnectionStr
            tcoAdo.Open()
            tcoCmd = New SqlCommand
            ' Ten minutes, given in seconds.
            tcoCmd.CommandTimeout = 60 * 10
            tcoCmd.CommandText = sSQL
            tcoCmd.Connection = tcoAdo
            ' The filter text is passed as a parameter value and used as-is by both the LIKE and
            ' the = comparisons.
            tcoCmd.Parameters.AddWithValue("@suodatin", txtSuodatin.Text)
            Dim trdReader As SqlDataReader
            trdReader = tcoCmd.ExecuteReader
            With AsiakasDataGridView
                ' The grid needs at least eight predefined columns, because cells 0 to 7 are
                ' written on every row.
                .Rows.Clear()
                .RowHeadersVisible = True
                .ColumnHeadersVisible = True
                Do While trdReader.Read
                    Dim rivi As Integer
                    rivi = .Rows.Add
                    .Rows(rivi).Cells(0).Value = trdReader.Item(0)
                    .Rows(rivi).Cells(1).Value = trdReader.Item(1)
                    .Rows(rivi).Cells(2).Value = trdReader.Item(2)
                    .Rows(rivi).Cells(3).Value = trdReader.Item(3)
                    .Rows(rivi).Cells(4).Value = trdReader.Item(4)
                    .Rows(rivi).Cells(5).Value = trdReader.Item(5)
                    .Rows(rivi).Cells(6).Value = trdReader.Item(6)
                    ' Cell 7 gets an empty string first, so seven-column results still have a
                    ' value there; the CSV export later calls ToString on every cell.
                    .Rows(rivi).Cells(7).Value = ""
                    If sarak > 6 Then .Rows(rivi).Cells(7).Value = trdReader.Item(7)
                Loop
                ' Headers are set after reading, from the reader's schema, so they name the
                ' query's columns even when no row matched.
                .Columns(0).HeaderCell.Value = trdReader.GetName(0)
                .Columns(1).HeaderCell.Value = trdReader.GetName(1)
                .Columns(2).HeaderCell.Value = trdReader.GetName(2)
                .Columns(3).HeaderCell.Value = trdReader.GetName(3)
                .Columns(4).HeaderCell.Value = trdReader.GetName(4)
                .Columns(5).HeaderCell.Value = trdReader.GetName(5)
                .Columns(6).HeaderCell.Value = trdReader.GetName(6)
                ' Column 7 holds the invoice row only for parts queries; work queries hide it.
                If sarak > 6 Then
                    .Columns(7).HeaderCell.Value = trdReader.GetName(7)
                    .Columns(7).Visible = True
                Else
                    .Columns(7).Visible = False
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_btnNäytä_Click")
        Finally
            If tcoAdo.State = ConnectionState.Open Then
                tcoAdo.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the invoice row and registration from the current grid row, loads that invoice into
    ''' the main form, resets its entry fields and closes this form. The column positions are chosen
    ''' from the combos' current text, so they match the grid only while the combos still hold the
    ''' values of the last search.
    ''' </summary>
    Private Sub btnAvaaLasku_Click(sender As System.Object, e As System.EventArgs) Handles btnAvaaLasku.Click
        Dim rivi As Integer
        Dim laskuRiviTeksti As String = ""
        Dim rekTunnus As String = ""
        Try
            ' With no current row, CurrentRow is Nothing and the exception goes to the Catch.
            rivi = AsiakasDataGridView.CurrentRow.Index

            Select Case cboLaji.Text
                Case "Asiakkaan"
                    Select Case cboTyyppi.Text
                        Case "Työt" '    0                     1                    2                 3             4              5               6
                            '  tblAsiakkaat.AsiakkaanNimi, tblAutot.Rekisteritunnus, tblAutot.Merkki, tblAutot.Malli, tblLaskut.Laskunpvm, tblTyöerittely.Kuvaus, tblLaskut.Rivi
                            laskuRiviTeksti = Convert.ToString(AsiakasDataGridView(6, rivi).Value)
                            rekTunnus = Convert.ToString(AsiakasDataGridView(1, rivi).Value)
                        Case "Osat" ' 0                        1                   2                 3              4              5               6                    7
                            ' tblAsiakkaat.AsiakkaanNimi, tblAutot.Rekisteritunnus, tblAutot.Merkki, tblAutot.Malli, tblLaskut.Laskunpvm, tblOsaerittely.Kuvaus, tblOsaerittely.Määrä, tblLaskut.Rivi
                            laskuRiviTeksti = Convert.ToString(AsiakasDataGridView(7, rivi).Value)
                            rekTunnus = Convert.ToString(AsiakasDataGridView(1, rivi).Value)
                    End Select
                ' Both kinds share one branch because their queries put Rekisteritunnus at 0 and
                ' the invoice row at 6 (work) or 7 (parts).
                Case "Auton", "Automerkin"
                    Select Case cboTyyppi.Text
                        Case "Työt" ' tblAutot.Rekisteritunnus, tblLaskunbAsiakkaat.AsiakkaanNimi, tblAutot.Merkki, tblAutot.Malli, tblLaskut.Laskunpvm, tblTyöerittely.Kuvaus, tblLaskut.Rivi
                            laskuRiviTeksti = Convert.ToString(AsiakasDataGridView(6, rivi).Value)
                            ' In the Auton and Automerkin queries Rekisteritunnus comes first,
                            ' so the registration is read from column 0 here instead of column 1.
                            rekTunnus = Convert.ToString(AsiakasDataGridView(0, rivi).Value)
                        Case "Osat" ' tblAutot.Rekisteritunnus, tblLaskunbAsiakkaat.AsiakkaanNimi, tblAutot.Merkki, tblAutot.Malli, tblLaskut.Laskunpvm, tblOsaerittely.Kuvaus, tblOsaerittely.Määrä, tblLaskut.Rivi
                            laskuRiviTeksti = Convert.ToString(AsiakasDataGridView(7, rivi).Value)
                            rekTunnus = Convert.ToString(AsiakasDataGridView(0, rivi).Value)
                    End Select
            End Select


            ' LaskuHaettu is True only while the loading calls below run; it is reset at the end
            ' and in the Catch.
            LaskuHaettu = True
            ' If no branch matched, laskuRiviTeksti is still "" and Convert.ToInt32 throws a
            ' FormatException, which the Catch shows.
            Lasku.LaskuRivi = Convert.ToInt32(laskuRiviTeksti)

            Auto.Rekisteritunnus = rekTunnus
            FrmMDIpää.txtRekisteritunnus.Text = rekTunnus
            ' Every helper gets the invoice row as a string. The window title is built only after
            ' these four calls, from Lasku.Laskunro and Auto.Rekisteritunnus.
            Call HaeLaskunAuto(Lasku.LaskuRivi.ToString, Auto.Rekisteritunnus)

            Call HaeErittely(Lasku.LaskuRivi.ToString)
            Call HaeOsaErittely(Lasku.LaskuRivi.ToString)
            Call HaeLasku(Lasku.LaskuRivi.ToString)
            FrmMDIpää.TabControl1.Visible = True
            FrmMDIpää.tabAsiakas.Select()
            FrmMDIpää.Text = "Lastu - Laskunumero " & Lasku.Laskunro & " - " & Auto.Rekisteritunnus
            ' Called once per code; the fields disabled below come in matching groups: the main
            ' customer fields, the Ma-prefixed ones and the Ha-prefixed ones.
            Call HaeLaskunAsiakas(Lasku.LaskuRivi.ToString, "OM")
            Call HaeLaskunAsiakas(Lasku.LaskuRivi.ToString, "HA")
            Call HaeLaskunAsiakas(Lasku.LaskuRivi.ToString, "MA")
            ' The loaded customer details are shown read-only, so the opened invoice's parties
            ' cannot be edited in these boxes.
            FrmMDIpää.txtAsiakkaanNimi.Enabled = False
            FrmMDIpää.txtHaNimi.Enabled = False
            FrmMDIpää.txtMaNimi.Enabled = False
            FrmMDIpää.txtAsiakasnumero.Enabled = False
            FrmMDIpää.txtAsiakkaanNimi.Enabled = False
            FrmMDIpää.txtLaskutusosoite.Enabled = False
            FrmMDIpää.txtPostinumero.Enabled = False
            FrmMDIpää.txtPostitoimipaikka.Enabled = False
            FrmMDIpää.txtPuhelin.Enabled = False
            FrmMDIpää.txtGSM.Enabled = False
            FrmMDIpää.txtSähköpostiosoite.Enabled = False
            FrmMDIpää.txtYtunnus.Enabled = False
            FrmMDIpää.txtMaAsiakasnumero.Enabled = False
            FrmMDIpää.txtMaNimi.Enabled = False
            FrmMDIpää.txtMaOsoite.Enabled = False
            FrmMDIpää.txtMaPostinumero.Enabled = False
            FrmMDIpää.txtMaPtp.Enabled = False
            FrmMDIpää.txtMaPuhelin.Enabled = False
            FrmMDIpää.txtMaGsm.Enabled = False
            FrmMDIpää.txtMaSähköposti.Enabled = False
            FrmMDIpää.txtMaYtunnus.Enabled = False
            FrmMDIpää.txtHaAsiakasnumero.Enabled = False
            FrmMDIpää.txtHaNimi.Enabled = False
            FrmMDIpää.txtHaOsoite.Enabled = False
            FrmMDIpää.txtHaPostinumero.Enabled = False
            FrmMDIpää.txtHaPtp.Enabled = False
            FrmMDIpää.txtHaPuhelin.Enabled = False
            FrmMDIpää.txtHaGsm.Enabled = False
            FrmMDIpää.txtHaSähköposti.Enabled = False
            FrmMDIpää.txtHaYtunnus.Enabled = False

            ' Resets the row-entry fields: a work line defaults to quantity 0 in hours at
            ' Perus.Tuntiveloitus, a parts line to 1 kpl at price 0, and the parts VAT comes from
            ' Lasku.AlvPro.
            FrmMDIpää.txtSelite.Text = ""
            FrmMDIpää.txtMäärä.Text = "0"
            FrmMDIpää.txtAHinta.Text = Perus.Tuntiveloitus.ToString
            FrmMDIpää.txtAlennus.Text = "0"
            FrmMDIpää.txtYhteensä.Text = "0"
            FrmMDIpää.txtYksikkö.Text = "h"
            FrmMDIpää.txtOsaNimike.Text = ""
            FrmMDIpää.txtOsaMäärä.Text = "1"
            FrmMDIpää.txtOsaHinta.Text = "0"
            FrmMDIpää.txtOsaAle.Text = "0"
            FrmMDIpää.txtOsaYhteensä.Text = "0"
            FrmMDIpää.txtOsaYksikkö.Text = "kpl"
            FrmMDIpää.cboOsanALV.Text = Lasku.AlvPro.ToString
            ' The tax-free parts total is computed from the opened invoice's row number.
            FrmMDIpää.txtVerotonMyynti.Text = LaskeVerotonOsaMyynti(Lasku.LaskuRivi.ToString).ToString
            FrmMDIpää.TabControl1.SelectedTab = FrmMDIpää.tabAuto
            ' Me.Close is last, so when any step above throws, this form stays open with the
            ' message and the flags as the Catch leaves them.
            LaskuHaettu = False
            Lasku.EkaOsa = False
            ' Enter on the main form now triggers btnAutoSeuraava.
            FrmMDIpää.AcceptButton = FrmMDIpää.btnAutoSeuraava
            Me.Close()
        Catch ex As Exception
            ' Clears the flag so a failed load does not leave LaskuHaettu True.
            LaskuHaettu = False
            MessageBox.Show(ex.Message, "btnAvaaLasku_Click")
        End Try

        ' tarkoituksena avata tallennettu lasku
    End Sub

    ''' <summary>
    ''' Any cell click enables opening; the open handler then uses CurrentRow, not the clicked cell.
    ''' </summary>
    Private Sub AsiakasDataGridView_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles AsiakasDataGridView.CellClick
        btnAvaaLasku.Enabled = True
    End Sub
    Private Sub btnTuloste_Click(sender As System.Object, e As System.EventArgs) Handles btnTuloste.Click
        ' The print title joins the two combo texts, for example "Auton, Osat".
        Call DataGridViewPrinter.StartPrint(AsiakasDataGridView, True, True, cboLaji.Text & ", " & cboTyyppi.Text, "ValraZo 2.0")
    End Sub

    Private Sub TulostaAsiakasraportti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Placed 40 pixels right of and 60 pixels below the main form's top-left corner.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
    End Sub

    ''' <summary>
    ''' Writes the grid as semicolon-separated text: one header line, then one line per grid row,
    ''' each field followed by ";", so every line ends with a trailing separator.
    ''' </summary>
    Private Sub btnCSVtiedostoon_Click(sender As Object, e As EventArgs) Handles btnCSVtiedostoon.Click
        Dim strRivit As String = String.Empty
        Dim sFilename As String = ""
        Dim objSFD As SaveFileDialog = New SaveFileDialog()
        objSFD.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        objSFD.Title = "Tallenna tiedosto"
        objSFD.Filter = "Comma Delimited File(*.csv)|*.Csv"
        objSFD.OverwritePrompt = True
        ' On Cancel nothing is built or written.
        If objSFD.ShowDialog = DialogResult.OK Then
            sFilename = objSFD.FileName
            ' Every column is exported, including a hidden column 7, which then gives an empty
            ' field on each row.
            For Each header As DataGridViewColumn In AsiakasDataGridView.Columns
                strRivit += header.HeaderText & ";"
            Next

            strRivit += vbCrLf
            For Each row As DataGridViewRow In AsiakasDataGridView.Rows
                For Each cell As DataGridViewCell In row.Cells
                    ' A semicolon inside a value would split the field, so it becomes a comma:
                    ' "etu; taka" is written as "etu, taka;".
                    strRivit += cell.Value.ToString.Replace(";", ",") & ";"
                Next
                strRivit += vbCrLf
            Next
            ' The whole text is built in memory and written in one call, replacing an existing
            ' file after the dialog's overwrite prompt.
            System.IO.File.WriteAllText(sFilename, strRivit)
        End If
    End Sub
End Class
