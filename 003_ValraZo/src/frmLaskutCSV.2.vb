' Exports one month's finished invoices from SQL Server to a CSV file the user picks, then opens
' the mail dialog. The OK handler chooses one of two queries through the cheProC checkbox. The
' first is a single joined SELECT listing invoices with car and customer data. The second is a
' cursor batch that emits a header row followed by work and parts lines for at most the number of
' invoices typed in txtlkm. Either query runs with year and month parameters through a
' SqlDataAdapter, and its result sets are merged into one table before ExportToCSV.DataTable2CSV
' writes the file. The Load handler prefills the previous calendar month and the invoice count.
Imports System.data.sqlclient
Public Class frmLaskutCSV


    ''' <summary>
    ''' The whole export runs inside one Try, so any failure ends in the message box below and the
    ''' later steps are skipped. Failures include non-numeric year, month or count text, a SQL error
    ''' or a file write error. When that happens the shared CSV fields are not updated and the mail
    ''' dialog is not shown.
    ''' </summary>
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Try
            Dim dl As New SaveFileDialog
            ' Koko stays as text and reaches SQL only through the @Koko parameter, which the plain
            ' invoice query never references.
            Dim Koko As String = txtlkm.Text
            Dim ConStr As String = ConnectionStr
            Dim vsSQL As String
            Dim vsoutput As String
            Dim vsyht As String
            Dim verkkoSQL As String
            ' The checkbox decides both which SQL text runs and which flag is later passed to
            ' DataTable2CSV.
            Dim ProC As Boolean = cheProC.Checked

            Dim Tietokantayhteys As New SqlConnection(ConStr)
            Dim Tietoadapteri As SqlDataAdapter = New SqlDataAdapter
            Dim Tietokomento As SqlCommand = New SqlCommand

            ' The plain export returns one row per finished invoice (Valmis = 1) of the chosen
            ' year and month. tblAsiakkaat is joined three times under different aliases for the
            ' owner, holder and payer rows. Because every join is INNER, an invoice whose car or
            ' any of its three customers has no matching row is left out. The aliases give ASCII
            ' column names such as Tyot and Erapvm.
            verkkoSQL = "SELECT     tblLaskut.Laskunpvm, " _
                            & "tblAutot.Rekisteritunnus, " _
                            & "tblAutot.Merkki, " _
                            & "tblAutot.Malli, " _
                            & "tblAsiakkaat.AsiakkaanNimi AS Omistaja,            " _
                           & "tblAsiakkaat_1.AsiakkaanNimi AS Haltija, " _
                           & "tblAsiakkaat_2.AsiakkaanNimi AS Maksaja, " _
                                  & "tblLaskut.TyötYhteensä_eur AS Tyot, " _
                         & "tblLaskut.OsatYhteensä_eur AS Osat, " _
                            & "tblLaskut.ALV_eur AS Alv,             " _
                           & "tblLaskut.Yhteensä_eur AS Yhteensa, " _
                              & "tblLaskut.Viitenumero, " _
                                  & "tblLaskut.Eräpvm AS Erapvm, " _
                     & "tblLaskut.Laskunumero, " _
                              & "tblLaskut.Maksutapa, " _
                         & "tblAsiakkaat.Rivi AS OM_asnro, " _
                                & "tblAsiakkaat_1.Rivi AS HA_asnro, " _
                         & "tblAsiakkaat_2.Rivi AS MA_asnro " _
                         & "FROM         tblLaskut INNER JOIN " _
                  & "tblAutot ON tblLaskut.Autorivi = tblAutot.Rivi INNER JOIN " _
                        & "tblAsiakkaat ON tblLaskut.OmRivi = tblAsiakkaat.Rivi INNER JOIN " _
                   & "tblAsiakkaat AS tblAsiakkaat_1 ON tblLaskut.HaRivi = tblAsiakkaat_1.Rivi INNER JOIN " _
             & "tblAsiakkaat AS tblAsiakkaat_2 ON tblLaskut.MaRivi = tblAsiakkaat_2.Rivi " _
            & "WHERE     (tblLaskut.Valmis = 1) AND year(tblLaskut.Laskunpvm)=@Vuosi AND month(tblLaskut.Laskunpvm)=@Kuukausi"

            ' The cursor batch walks up to @Koko distinct invoice row numbers under the same month
            ' filter and runs one UNION ALL query for each, so the server returns one result set
            ' per invoice. Each set starts with a header row marked 'M' in column A. That row
            ' carries tblYritys data and the payer (MA) and owner (OM) addresses joined with
            ' backslashes. Work and parts rows follow, each marked 'S' in column P. Each tblYritys
            ' row yields its own copy of every line. All three branches must keep the same column
            ' count, A through AU.
            vsSQL = "DECLARE @LaskuRivi int" & vbNewLine _
                & vbNewLine _
                & "DECLARE MY_CURSOR CURSOR " & vbNewLine _
                & "  LOCAL STATIC READ_ONLY FORWARD_ONLY" & vbNewLine _
                & "FOR " & vbNewLine _
                & "SELECT DISTINCT top(@Koko) Rivi " & vbNewLine _
                & "FROM tblLaskut" & vbNewLine _
                & "WHERE     (tblLaskut.Valmis = 1) AND year(tblLaskut.Laskunpvm)=@Vuosi AND month(tblLaskut.Laskunpvm)=@Kuukausi" & vbNewLine _
                & vbNewLine _
                & "OPEN MY_CURSOR" & vbNewLine _
                & "FETCH NEXT FROM MY_CURSOR INTO @LaskuRivi" & vbNewLine _
                & "WHILE @@FETCH_STATUS = 0" & vbNewLine _
                & "BEGIN " & vbNewLine _
                & "   " & vbNewLine _
                & "   --Laskutietue = eka rivi" & vbNewLine _
                & "SELECT        'M' AS A, " & vbNewLine _
                & "              'EUR' AS B, " & vbNewLine _
                & "			  tblLaskut.Viitenumero as C, " & vbNewLine _
                & "			  tblYritys.Pankkitili1 as D, " & vbNewLine _
                & "			  tblYritys.Ytunnus AS E, " & vbNewLine _
                & "			  'Tilisiirto' AS F, " & vbNewLine _
                & "			  tblYritys.Nimi AS G, " & vbNewLine _
                & "			  '' AS H, " & vbNewLine _
                & "              '0.00' AS I, " & vbNewLine _
                & "			  'f' AS J, " & vbNewLine _
                & "			  't' AS K, " & vbNewLine _
                & "			  CAST(tblYritys.Viivästykorko AS VARCHAR(8)) as L, " & vbNewLine _
                & "			  cast(convert(date, tblLaskut.Laskunpvm, 104) as varchar(20))  as M, " & vbNewLine _
                & "			   cast(convert(date, tblLaskut.Laskunpvm, 104) as varchar(20))  AS N, " & vbNewLine _
                & "			   cast(convert(date, tblLaskut.Eräpvm, 104) as varchar(20)) as O, " & vbNewLine _
                & "              '\\\' + tblYritys.Osoite + '\' + tblYritys.Postinumero + '\' + tblYritys.Postitoimipaikka + '\358' AS P, " & vbNewLine _
                & "              tblLaskunbAsiakkaat.AsiakkaanNimi + '\\\\' + tblLaskunbAsiakkaat.Laskutusosoite + '\' + tblLaskunbAsiakkaat.Postinumero + '\' + tblLaskunbAsiakkaat.Postitoimipaikka + '\358' AS Q, " & vbNewLine _
                & "              OM.AsiakkaanNimi + '\\\\' + OM.Laskutusosoite + '\' + OM.Postinumero + '\' + OM.Postitoimipaikka + '\358' AS R, " & vbNewLine _
                & "			  tblLaskut.Lisätiedot AS S, " & vbNewLine _
                & "			  '' AS T, " & vbNewLine _
                & "			  tblYritys.Sähköposti as U, " & vbNewLine _
                & "			  cast(convert(date, tblLaskut.Laskunpvm,104) as varchar(20))  AS V, " & vbNewLine _
                & "              '' AS W, " & vbNewLine _
                & "			  CAST(tblLaskut.Yhteensä_eur AS VARCHAR(29)) as X, " & vbNewLine _
                & "			  CAST(tblYritys.ALVpros AS varchar(10)) as Y, " & vbNewLine _
                & "			  '2' AS Z, " & vbNewLine _
                & "			  '' AS AA, " & vbNewLine _
                & "			  tblLaskut.Asiakasviite AS AB, " & vbNewLine _
                & "			  't' AS AC, " & vbNewLine _
                & "			  '' AS AD, " & vbNewLine _
                & "			  '' AS AD, " & vbNewLine _
                & "              '' AS AF, " & vbNewLine _
                & "			  'X' AS AG, " & vbNewLine _
                & "			  '' AS AH, " & vbNewLine _
                & "			  tblYritys.Vastuuhenkilö AS AI, " & vbNewLine _
                & "			  tblYritys.Pankkitili2 AS AJ, " & vbNewLine _
                & "			  '' AS AK, " & vbNewLine _
                & "			  '' AS AL, " & vbNewLine _
                & "			  cast(tblLaskut.Laskunumero as varchar(20)) as AM, " & vbNewLine _
                & "			  '' AS AN, " & vbNewLine _
                & "              '' AS AO, " & vbNewLine _
                & "			  '2' AS AP, " & vbNewLine _
                & "			  '0' AS AQ, " & vbNewLine _
                & "			  '0.00' AS AR, " & vbNewLine _
                & "			  '0' AS [AS], " & vbNewLine _
                & "			  '' AS [AT], " & vbNewLine _
                & "			  '' AS [AU]" & vbNewLine _
                & "FROM            tblLaskut INNER JOIN" & vbNewLine _
                & "                         tblLaskunbAsiakkaat ON tblLaskut.Rivi = tblLaskunbAsiakkaat.LaskuRivi INNER JOIN" & vbNewLine _
                & "                         tblLaskunbAsiakkaat AS OM ON tblLaskut.Rivi = OM.LaskuRivi CROSS JOIN" & vbNewLine _
                & "                         tblYritys" & vbNewLine _
                & "WHERE        (tblLaskunbAsiakkaat.Rooli = N'MA') AND (OM.Rooli = N'OM')" & vbNewLine _
                & "and tblLaskut.Rivi = @LaskuRivi" & vbNewLine _
                & vbNewLine _
                & "UNION ALL" & vbNewLine _
                & vbNewLine _
                & "--Laskurivit" & vbNewLine _
                & "--työt" & vbNewLine _
                & "SELECT '' as A," & vbNewLine _
                & "       Kuvaus as B," & vbNewLine _
                & "	   '' as C," & vbNewLine _
                & "	   cast(Määrä as varchar(10)) as D," & vbNewLine _
                & "	   Yksikkö AS E," & vbNewLine _
                & "	   cast(Veloitus as varchar(10)) as F," & vbNewLine _
                & "	   cast(AleProsentti as varchar(20)) AS G," & vbNewLine _
                & "	   cast(tblYritys.ALVpros as varchar(20)) as H," & vbNewLine _
                & "	   '' as I," & vbNewLine _
                & "	   '' as J," & vbNewLine _
                & "	   '' as K," & vbNewLine _
                & "	   '' as L," & vbNewLine _
                & "	   '' as M," & vbNewLine _
                & "	   '' as N," & vbNewLine _
                & "	   '0' as O," & vbNewLine _
                & "	   'S' as P," & vbNewLine _
                & "	   '' as Q," & vbNewLine _
                & "	   '' as R," & vbNewLine _
                & "'' as S," & vbNewLine _
                & "'' as T," & vbNewLine _
                & "'' as U," & vbNewLine _
                & "'' as V," & vbNewLine _
                & "'' as W," & vbNewLine _
                & "'' as X," & vbNewLine _
                & "'' as Y," & vbNewLine _
                & "'' as Z," & vbNewLine _
                & "'' as AA," & vbNewLine _
                & "'' as AB," & vbNewLine _
                & "'' as AC," & vbNewLine _
                & "'' as AD," & vbNewLine _
                & "'' as AE," & vbNewLine _
                & "'' as AF," & vbNewLine _
                & "'' as AG," & vbNewLine _
                & "'' as AH," & vbNewLine _
                & "'' as AI," & vbNewLine _
                & "'' as AJ," & vbNewLine _
                & "'' as AK," & vbNewLine _
                & "'' as AL," & vbNewLine _
                & "'' as AM," & vbNewLine _
                & "'' as AN," & vbNewLine _
                & "'' as AO," & vbNewLine _
                & "'' as AP," & vbNewLine _
                & "'' as AQ," & vbNewLine _
                & "'' as AR," & vbNewLine _
                & "'' as [AS]," & vbNewLine _
                & "'' AS [AT]," & vbNewLine _
                & "'' AS [AU]" & vbNewLine _
                & "FROM tblTyöerittely CROSS JOIN tblYritys" & vbNewLine _
                & "where Laskurivi = @LaskuRivi" & vbNewLine _
                & vbNewLine _
                & "UNION ALL" & vbNewLine _
                & "--osat" & vbNewLine _
                & "SELECT '' as A," & vbNewLine _
                & "       Kuvaus as B," & vbNewLine _
                & "	   '' as C," & vbNewLine _
                & "	   cast(Määrä as varchar(10)) as D," & vbNewLine _
                & "	   Yksikkö as E," & vbNewLine _
                & "	   cast(Veloitus as varchar(10)) as F," & vbNewLine _
                & "	   cast(AleProsentti as varchar(10)) as G," & vbNewLine _
                & "	   cast(tblYritys.ALVpros as varchar(19))  as H," & vbNewLine _
                & "	   '' as I," & vbNewLine _
                & "	   '' as J," & vbNewLine _
                & "	   '' as K," & vbNewLine _
                & "	   '' as L," & vbNewLine _
                & "	   '' as M," & vbNewLine _
                & "	   '' as N," & vbNewLine _
                & "	   '0' as O," & vbNewLine _
                & "	   'S' as P," & vbNewLine _
                & "	   '' as Q," & vbNewLine _
                & "	   '' as R," & vbNewLine _
                & "'' as S," & vbNewLine _
                & "'' as T," & vbNewLine _
                & "'' as U," & vbNewLine _
                & "'' as V," & vbNewLine _
                & "'' as W," & vbNewLine _
                & "'' as X," & vbNewLine _
                & "'' as Y," & vbNewLine _
                & "'' as Z," & vbNewLine _
                & "'' as AA," & vbNewLine _
                & "'' as AB," & vbNewLine _
                & "'' as AC," & vbNewLine _
                & "'' as AD," & vbNewLine _
                & "'' as AE," & vbNewLine _
                & "'' as AF," & vbNewLine _
                & "'' as AG," & vbNewLine _
                & "'' as AH," & vbNewLine _
                & "'' as AI," & vbNewLine _
                & "'' as AJ," & vbNewLine _
                & "'' as AK," & vbNewLine _
                & "'' as AL," & vbNewLine _
                & "'' as AM," & vbNewLine _
                & "'' as AN," & vbNewLine _
                & "'' as AO," & vbNewLine _
                & "'' as AP," & vbNewLine _
                & "'' as AQ," & vbNewLine _
                & "'' as AR," & vbNewLine _
                & "'' as [AS]," & vbNewLine _
                & "'' AS [AT]," & vbNewLine _
                & "'' AS [AU]" & vbNewLine _
                & "FROM tblOsaerittely CROSS JOIN  tblYritys" & vbNewLine _
                & "where Laskurivi = @LaskuRivi" & vbNewLine _
                & vbNewLine _
                & vbNewLine _
                & vbNewLine _
                & vbNewLine _
                & "    FETCH NEXT FROM MY_CURSOR INTO @LaskuRivi" & vbNewLine _
                & "END" & vbNewLine _
                & "CLOSE MY_CURSOR" & vbNewLine _
                & "DEALLOCATE MY_CURSOR" & vbNewLine _
                & vbNewLine


            If ProC = True Then
                vsoutput = vsSQL
            Else
                vsoutput = verkkoSQL
            End If

            Tietokomento.CommandType = CommandType.Text
            ' 600 seconds replaces SqlCommand's default of 30 seconds, and the same limit applies
            ' to both queries.
            Tietokomento.CommandTimeout = 600 '(odotusaika s) käytä tätä jos suora komento
            Tietokomento.CommandText = vsoutput
            ' The text values are assigned as strings to Int parameters and converted when the
            ' command executes. A non-numeric entry therefore surfaces as an exception from Fill
            ' and is reported by the outer Catch.
            Tietokomento.Parameters.Add("@Vuosi", SqlDbType.Int).Value = txtVuosi.Text
            Tietokomento.Parameters.Add("@Kuukausi", SqlDbType.Int).Value = cboKuukausi.Text
            ' @Koko is added in both modes, and the plain query simply leaves it unused.
            Tietokomento.Parameters.Add("@Koko", SqlDbType.Int).Value = Koko


            Tietokomento.Connection = Tietokantayhteys
            Tietoadapteri.SelectCommand = Tietokomento
            ' The connection is opened explicitly, so Fill leaves it open afterwards. The Finally
            ' below is what closes it, including when Fill throws.
            Tietokantayhteys.Open()

            Dim CSV1 As New DataSet
            Try
                ' When there are several result sets, Fill names the first table Result and the
                ' following ones Result1, Result2 and so on. The plain query produces only Result.
                Tietoadapteri.Fill(CSV1, "Result")
            Finally
                Tietokantayhteys.Close()
            End Try
            ' The test batch returns one result set per invoice; gather them all into "Result".
            For i As Integer = 1 To CSV1.Tables.Count - 1
                ' Rows are appended by position through ItemArray, which relies on every result
                ' set of the batch having the same column layout. For example, five invoices give
                ' Result plus Result1 to Result4, so i runs from 1 to 4 and Result ends with all
                ' rows in the cursor's fetch order. With the plain query the table count is 1, so
                ' this body never runs.
                For Each rivi As DataRow In CSV1.Tables(i).Rows
                    CSV1.Tables("Result").Rows.Add(rivi.ItemArray)
                Next
            Next

            dl.Title = "Tallenna CSV-tiedosto"
            dl.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            ' The suggested name joins year and month with no separator, and the month is not
            ' zero-padded. Month 3 therefore yields Laskut_, then the year digits, then 3.csv.
            dl.FileName = "Laskut_" & txtVuosi.Text & cboKuukausi.Text & ".csv"
            ' Cancelling here leaves the handler after the query has already run. Nothing is
            ' written, and the form stays open for another try.
            If dl.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            vsyht = dl.FileName.ToString
            ' The two calls differ only in the last argument: False for the cursor layout and True
            ' for the plain invoice list.
            If ProC = True Then
                ExportToCSV.DataTable2CSV(CSV1.Tables("Result"), vsyht, False)
            Else
                ExportToCSV.DataTable2CSV(CSV1.Tables("Result"), vsyht, True)
            End If
            ' The month, year and saved path are stored in the shared fields only after the file
            ' has been written, so they always describe an export that finished.
            CSVkuu = cboKuukausi.Text
            CSVvuosi = txtVuosi.Text
            CSVpolku = vsyht
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

            ' The mail dialog opens after this form's Close call, still inside the same handler.
            ' An exception anywhere above skips it.
            frmMailCSV.ShowDialog()
        Catch ex As Exception
            ' Every failure in the export path ends here and shows the exception text. There is no
            ' retry or cleanup beyond the connection's Finally.
            MessageBox.Show(ex.Message, "Virhe_VieLaskuCSV")
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling returns DialogResult.Cancel to the caller without querying or writing anything.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prefills the previous calendar month, the default invoice count and the checkbox tooltip,
    ''' then positions the form relative to FrmMDIpää.
    ''' </summary>
    Private Sub frmLaskutCSV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' January rolls back to month 12 of the previous year. Any other month just subtracts one,
        ' so month 7 gives 6 with the year unchanged.
        If Date.Now.Month = 1 Then
            cboKuukausi.Text = "12"
            txtVuosi.Text = (Date.Now.Year - 1).ToString
        Else
            cboKuukausi.Text = (Date.Now.Month - 1).ToString
            txtVuosi.Text = Date.Now.Year.ToString
        End If

        ' If this assignment changes the text, it also raises txtlkm_TextChanged, which sets the
        ' same tooltip as the line below.
        txtlkm.Text = "5"
        cheProC.Checked = False
        ' The checkbox tooltip states how many invoices the cursor export will take, read from
        ' txtlkm.
        ToolTip1.SetToolTip(Me.cheProC, "Testissä vasta, viedään " & Me.txtlkm.Text & " laskun tiedot")
        ' The form sits 40 pixels right of and 60 pixels below FrmMDIpää's left and top edges.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
    End Sub

    ''' <summary>
    ''' Keeps the tooltip's invoice count in step with whatever is typed, without checking that it
    ''' is a number.
    ''' </summary>
    Private Sub txtlkm_TextChanged(sender As Object, e As EventArgs) Handles txtlkm.TextChanged
        ToolTip1.SetToolTip(Me.cheProC, "Testissä vasta, viedään " & Me.txtlkm.Text & " laskun tiedot")
    End Sub

End Class
