' Exports finished invoices dated within a user-chosen range to a CSV file, then opens a mail form
' for that file. The Load handler fills the range with the previous calendar month, and the OK
' handler checks both dates before it runs any query. The checkbox picks between a flat
' one-row-per-invoice listing and a cursor batch that returns each invoice as a header row
' followed by its lines. The chosen file path, month and year go into shared variables just before
' frmMailCSV opens.
Imports System.Data.SqlClient

Public Class FrmLaskutCSV

    ''' <summary>
    ''' Parses both dates, runs one of two queries into a DataSet, merges its result sets into one
    ''' table, writes that table to the chosen file, and hands off to the mail form. Any failure,
    ''' including a non-numeric count, ends in the outer Catch and a message box.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Try
            Dim sfdSave As New SaveFileDialog()
            Dim listaus As String = txtlkm.Text
            Dim alkaenStr As String

            ' These yyyy-MM-dd strings only build the default file name; the query parameters are
            ' parsed again from the text boxes further down.
            If IsDate(txtAlku.Text) Then
                alkaenStr = CDate(txtAlku.Text).ToString("yyyy-MM-dd")
            Else
                MessageBox.Show("Alkaen pvm virheellinen", "Virhe_VieLaskuCSV")
                Exit Sub
            End If
            Dim paattyenStr As String

            If IsDate(txtLoppu.Text) Then
                paattyenStr = CDate(txtLoppu.Text).ToString("yyyy-MM-dd")
            Else
                MessageBox.Show("Päättyen pvm virheellinen", "Virhe_VieLaskuCSV")
                Exit Sub
            End If

            Dim connection As String = Perus.ConnectionStr
            Dim connect As New SqlConnection(connection)
            ' Flat listing, one row per finished invoice. The three aliased joins on tblAsiakkaat
            ' give the owner, holder and payer names and row numbers, and LEFT OUTER JOIN keeps an
            ' invoice even when its car or a customer row is missing.
            Dim querystring As String = "SELECT     tblLaskut.Laskunpvm, tblAutot.Rekisteritunnus, tblAutot.Merkki, tblAutot.Malli, tblAsiakkaat.AsiakkaanNimi AS Omistaja, " _
           & "           tblAsiakkaat_1.AsiakkaanNimi AS Haltija, tblAsiakkaat_2.AsiakkaanNimi AS Maksaja, tblLaskut.TyötYhteensä_eur AS Tyot, tblLaskut.OsatYhteensä_eur AS Osat, tblLaskut.ALV_eur AS Alv, " _
           & "            (tblLaskut.Yhteensä_eur ) AS Yhteensa, tblLaskut.Viitenumero, tblLaskut.Eräpvm AS Erapvm, tblLaskut.Laskunumero, tblLaskut.Maksutapa, tblAsiakkaat.Rivi AS OM_asnro, tblAsiakkaat_1.Rivi AS HA_asnro, " _
         & "tblAsiakkaat_2.Rivi AS MA_asnro FROM         tblLaskut LEFT OUTER JOIN tblAutot ON tblLaskut.Autorivi = tblAutot.Rivi LEFT OUTER JOIN tblAsiakkaat ON tblLaskut.OmRivi = tblAsiakkaat.Rivi LEFT OUTER JOIN tblAsiakkaat AS tblAsiakkaat_1 ON tblLaskut.HaRivi = tblAsiakkaat_1.Rivi LEFT OUTER JOIN tblAsiakkaat AS tblAsiakkaat_2 ON tblLaskut.MaRivi = tblAsiakkaat_2.Rivi " _
       & "WHERE     (tblLaskut.Valmis = 1) AND tblLaskut.Laskunpvm >= @alkaen AND tblLaskut.Laskunpvm <= @paattyen"

            ' Each cursor pass returns its own result set: one header row marked 'M', then the
            ' invoice's work lines, then its part lines. All three SELECTs must keep the same
            ' column count, and the aliases A to AU come from the first. The header's WHERE on
            ' Rooli drops invoices lacking either an MA or an OM customer row, and the lines'
            ' EXISTS drops their lines with them. TOP(@lkm) has no ORDER BY, so which invoices are
            ' picked is up to the server.
            Dim querystringProC As String = "DECLARE @LaskuRivi int

DECLARE MY_CURSOR CURSOR 
  LOCAL STATIC READ_ONLY FORWARD_ONLY
FOR 
SELECT DISTINCT top(@lkm) Rivi 
FROM tblLaskut
WHERE     (tblLaskut.Valmis = 1) AND tblLaskut.Laskunpvm >= @alkaen AND tblLaskut.Laskunpvm <= @paattyen

OPEN MY_CURSOR
FETCH NEXT FROM MY_CURSOR INTO @LaskuRivi
WHILE @@FETCH_STATUS = 0
BEGIN 
   
   --Laskutietue = eka rivi
SELECT        'M' AS A, 
              'EUR' AS B, 
			  tblLaskut.Viitenumero as C, 
			  tblYritys.Pankkitili1 as D, 
			  tblYritys.Ytunnus AS E, 
			  'Tilisiirto' AS F, 
			  tblYritys.Nimi AS G, 
			  '' AS H, 
              '0.00' AS I, 
			  'f' AS J, 
			  't' AS K, 
			  CAST(tblYritys.Viivästykorko AS VARCHAR(8)) as L, 
			  cast(convert(date, tblLaskut.Laskunpvm, 104) as varchar(20))  as M, 
			   cast(convert(date, tblLaskut.Laskunpvm, 104) as varchar(20))  AS N, 
			   cast(convert(date, tblLaskut.Eräpvm, 104) as varchar(20)) as O, 
              '\\\' + tblYritys.Osoite + '\' + tblYritys.Postinumero + '\' + tblYritys.Postitoimipaikka + '\358' AS P, 
              tblLaskunbAsiakkaat.AsiakkaanNimi + '\\\\' + tblLaskunbAsiakkaat.Laskutusosoite + '\' + tblLaskunbAsiakkaat.Postinumero + '\' + tblLaskunbAsiakkaat.Postitoimipaikka + '\358' AS Q, 
              OM.AsiakkaanNimi + '\\\\' + OM.Laskutusosoite + '\' + OM.Postinumero + '\' + OM.Postitoimipaikka + '\358' AS R, 
			  tblLaskut.Lisätiedot AS S, 
			  '' AS T, 
			  tblYritys.Sähköposti as U, 
			  cast(convert(date, tblLaskut.Laskunpvm,104) as varchar(20))  AS V, 
              '' AS W, 
			  CAST(tblLaskut.Yhteensä_eur AS VARCHAR(29)) as X, 
			  CAST(tblYritys.ALVpros AS varchar(10)) as Y, 
			  '2' AS Z, 
			  '' AS AA, 
			  tblLaskut.Asiakasviite AS AB, 
			  't' AS AC, 
			  '' AS AD, 
			  '' AS AD, 
              '' AS AF, 
			  'X' AS AG, 
			  '' AS AH, 
			  tblYritys.Vastuuhenkilö AS AI, 
			  tblYritys.Pankkitili2 AS AJ, 
			  '' AS AK, 
			  '' AS AL, 
			  cast(tblLaskut.Laskunumero as varchar(20)) as AM, 
			  '' AS AN, 
              '' AS AO, 
			  '2' AS AP, 
			  '0' AS AQ, 
			  '0.00' AS AR, 
			  '0' AS [AS], 
			  '' AS [AT], 
			  '' AS [AU]
FROM            tblLaskut LEFT OUTER JOIN
                         tblLaskunbAsiakkaat ON tblLaskut.Rivi = tblLaskunbAsiakkaat.LaskuRivi LEFT OUTER JOIN
                         tblLaskunbAsiakkaat AS OM ON tblLaskut.Rivi = OM.LaskuRivi CROSS JOIN
                         tblYritys
WHERE        (tblLaskunbAsiakkaat.Rooli = N'MA') AND (OM.Rooli = N'OM')
and tblLaskut.Rivi = @LaskuRivi

UNION ALL

--Laskurivit
--työt
SELECT '' as A,
       Kuvaus as B,
	   '' as C,
	   cast(Määrä as varchar(10)) as D,
	   Yksikkö AS E,
	   cast(Veloitus as varchar(10)) as F,
	   cast(AleProsentti as varchar(20)) AS G,
	   cast(tblYritys.ALVpros as varchar(20)) as H,
	   '' as I,
	   '' as J,
	   '' as K,
	   '' as L,
	   '' as M,
	   '' as N,
	   '0' as O,
	   'S' as P,
	   '' as Q,
	   '' as R,
'' as S,
'' as T,
'' as U,
'' as V,
'' as W,
'' as X,
'' as Y,
'' as Z,
'' as AA,
'' as AB,
'' as AC,
'' as AD,
'' as AE,
'' as AF,
'' as AG,
'' as AH,
'' as AI,
'' as AJ,
'' as AK,
'' as AL,
'' as AM,
'' as AN,
'' as AO,
'' as AP,
'' as AQ,
'' as AR,
'' as [AS],
'' AS [AT],
'' AS [AU]
FROM tblTyöerittely CROSS JOIN tblYritys
where Laskurivi = @LaskuRivi
AND EXISTS (SELECT 1 FROM tblLaskunbAsiakkaat AS MA INNER JOIN tblLaskunbAsiakkaat AS OM ON MA.LaskuRivi = OM.LaskuRivi WHERE MA.LaskuRivi = @LaskuRivi AND MA.Rooli = N'MA' AND OM.Rooli = N'OM')

UNION ALL
--osat
SELECT '' as A,
       Kuvaus as B,
	   '' as C,
	   cast(Määrä as varchar(10)) as D,
	   Yksikkö as E,
	   cast(Veloitus as varchar(10)) as F,
	   cast(AleProsentti as varchar(10)) as G,
	   cast(tblYritys.ALVpros as varchar(19))  as H,
	   '' as I,
	   '' as J,
	   '' as K,
	   '' as L,
	   '' as M,
	   '' as N,
	   '0' as O,
	   'S' as P,
	   '' as Q,
	   '' as R,
'' as S,
'' as T,
'' as U,
'' as V,
'' as W,
'' as X,
'' as Y,
'' as Z,
'' as AA,
'' as AB,
'' as AC,
'' as AD,
'' as AE,
'' as AF,
'' as AG,
'' as AH,
'' as AI,
'' as AJ,
'' as AK,
'' as AL,
'' as AM,
'' as AN,
'' as AO,
'' as AP,
'' as AQ,
'' as AR,
'' as [AS],
'' AS [AT],
'' AS [AU]
FROM tblOsaerittely CROSS JOIN  tblYritys
where Laskurivi = @LaskuRivi
AND EXISTS (SELECT 1 FROM tblLaskunbAsiakkaat AS MA INNER JOIN tblLaskunbAsiakkaat AS OM ON MA.LaskuRivi = OM.LaskuRivi WHERE MA.LaskuRivi = @LaskuRivi AND MA.Rooli = N'MA' AND OM.Rooli = N'OM')



    FETCH NEXT FROM MY_CURSOR INTO @LaskuRivi
END
CLOSE MY_CURSOR
DEALLOCATE MY_CURSOR

"


            ' When the box is checked, the cursor batch replaces the flat query, and it also needs
            ' the @lkm parameter added below.
            If cheProC.Checked = True Then querystring = querystringProC
            Dim command As New SqlCommand
            command.CommandType = CommandType.Text
            ' 600 seconds, because the cursor batch runs three SELECTs per invoice.
            command.CommandTimeout = 600
            command.CommandText = querystring
            command.Connection = connect
            ' .Date sets each bound to midnight, so a Laskunpvm on the end day matches only when
            ' it has no time part.
            command.Parameters.Add("@alkaen", SqlDbType.DateTime).Value = CDate(txtAlku.Text).Date
            command.Parameters.Add("@paattyen", SqlDbType.DateTime).Value = CDate(txtLoppu.Text).Date
            ' CInt throws on text such as "abc" or an empty box, which sends control to the outer
            ' Catch before any query runs.
            If cheProC.Checked = True Then command.Parameters.Add("@lkm", SqlDbType.Int).Value = CInt(listaus)
            Dim adapter As New SqlDataAdapter
            adapter.SelectCommand = command
            Dim ds As New DataSet
            connect.Open()
            Try
                ' With several result sets, Fill names them Result, Result1, Result2 and so on, so
                ' the first set is always the table named Result.
                adapter.Fill(ds, "Result")
            Finally
                ' The connection is closed even when Fill throws, and the exception still reaches
                ' the outer Catch.
                connect.Close()
            End Try
            ' Appends every later table onto Result in order. For three invoices, the rows of
            ' Result1 and Result2 follow those of Result, so each invoice's block stays together.
            ' The flat query gives one table, and this loop does not run.
            For i As Integer = 1 To ds.Tables.Count - 1
                ds.Tables("Result").Merge(ds.Tables(i))
            Next

            sfdSave.Title = "Tallenna CSV-tiedosto"
            sfdSave.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            sfdSave.FileName = "Laskut_" & alkaenStr & "_" & paattyenStr & ".csv"
            ' Cancelling here leaves the form open and skips the export, even though the query has
            ' already run.
            If sfdSave.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim filePath As String = sfdSave.FileName.ToString()

            ' The cursor layout is written with False and the flat listing with True as the third
            ' argument.
            If cheProC.Checked = True Then
                ExportToCSV.DataTable2CSV(ds.Tables("Result"), filePath, False)
            Else
                ExportToCSV.DataTable2CSV(ds.Tables("Result"), filePath, True)
            End If

            ' The month comes from the start date and the year from the end date. A range from
            ' December to January of the next year gives month 12 with the later year.
            CSVkuu = CDate(txtAlku.Text).Month.ToString
            CSVvuosi = CDate(txtLoppu.Text).Year.ToString
            CSVpolku = filePath

            ' DialogResult and Close run before frmMailCSV opens, and the CSV variables must
            ' already be set by then.
            Me.DialogResult = DialogResult.OK
            Call Me.Close()
            frmMailCSV.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_VieLaskuCSV")
        End Try
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Closes without exporting and leaves CSVkuu, CSVvuosi and CSVpolku as they were.
        Me.DialogResult = DialogResult.Cancel
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' This function is used in place of VB's own IsDate. Date.TryParse reads the text with the
    ''' current culture, and the OK handler's CDate calls use that culture too.
    ''' </summary>
    Function IsDate(ByVal input As String) As Boolean
        Dim dt As Date
        Return Date.TryParse(input, dt)
    End Function

    ''' <summary>
    ''' Fills the range with the whole previous month as d.M.yyyy text, which CDate must read day
    ''' first. In March, for example, this gives 1.2 and then 28.2 or 29.2 of the same year.
    ''' </summary>
    Private Sub frmLaskutCSV_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' January has no earlier month in the same year, so it uses December of the year before.
        If DateTime.Now.Month = 1 Then
            txtAlku.Text = "1.12." & (DateTime.Now.Year - 1).ToString
        Else
            txtAlku.Text = "1." & (DateTime.Now.Month - 1).ToString & "." & DateTime.Now.Year.ToString
        End If
        ' DaysInMonth takes leap years into account, so a February range ends on the 29th in a
        ' leap year.
        Dim paivia As String = DateTime.DaysInMonth(CDate(txtAlku.Text).Year, CDate(txtAlku.Text).Month).ToString
        txtLoppu.Text = paivia & "." & CDate(txtAlku.Text).Month.ToString & "." & CDate(txtAlku.Text).Year.ToString
        txtlkm.Text = "5"
        cheProC.Checked = False
        ToolTip1.SetToolTip(Me.cheProC, "Testissä vasta, viedään " & txtlkm.Text & " laskun tiedot")
        ' Places the form at an offset from the main window instead of at the screen's default
        ' position.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

    End Sub

    Private Sub txtlkm_TextChanged(sender As Object, e As EventArgs) Handles txtlkm.TextChanged
        ToolTip1.SetToolTip(Me.cheProC, "Testissä vasta, viedään " & txtlkm.Text & " laskun tiedot")
    End Sub
End Class
