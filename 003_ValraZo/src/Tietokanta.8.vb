' Database maintenance and settings routines for SQL Server. Each routine opens its own connection
' from ConnectionStr and closes it in Finally. HaeEmailSettings copies the mail settings from
' tblYritys into the frmEmailSettings controls and decrypts the stored password. KorjaaLaskutALV
' recomputes every invoice's VAT total from its part and work rows. KorjaaTyöRivit and
' KorjaaOsaRivit renumber one invoice's detail rows, and KorjaaVaraosavarasto normalizes the
' spare-part stock table. Errors are shown in a message box rather than raised, so callers cannot
' tell whether a routine succeeded.
Imports System.Data.SqlClient
Imports BarcodeLib

Partial Module Tietokanta

    Sub HaeEmailSettings()

        Dim cn As SqlConnection = New SqlConnection
        Dim strSQL As String = "select * from tblYritys "

        Dim key As Byte() = Muuttujat.key
        Dim iv As Byte() = Muuttujat.iv
        Dim crypto As New ValraZo.Salaus(key, iv)
        Dim dr As SqlDataReader

        Try

            cn.ConnectionString = ConnectionStr
            cn.Open()

            Dim cmd As SqlCommand = New SqlCommand
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cn

            dr = cmd.ExecuteReader()


            ' Every row of tblYritys overwrites the same controls, so with several rows the form
            ' shows the last row read.
            While dr.Read()

                frmEmailSettings.txtSMTP.Text = dr.Item("SMTP").ToString

                frmEmailSettings.cboTapa.Text = dr.Item("Salaus").ToString

                frmEmailSettings.cboPortti.Text = dr.Item("Portti").ToString

                frmEmailSettings.txtTunnus.Text = dr.Item("MailTunnus").ToString


                ' An empty stored password is shown as empty without calling Decrypt. Only a
                ' non-empty value goes through the Salaus instance built from Muuttujat.key and
                ' iv.
                If dr.Item("Salasana").ToString <> "" Then
                    frmEmailSettings.txtSalasana.Text = crypto.Decrypt(dr.Item("Salasana").ToString)
                Else
                    frmEmailSettings.txtSalasana.Text = ""
                End If


                frmEmailSettings.txtAllekirjoitus.Text = dr.Item("Allekirjoitus").ToString

            End While
        Catch ex As Exception
            ' Exit Sub here still runs the Finally block, so the connection is closed either way.
            If clsTopMostMessageBox.Show("HaeEmailSettings", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

        Finally

            If cn.State = ConnectionState.Open Then

                cn.Close()
            End If
        End Try
    End Sub


    Sub KorjaaLaskutALV()
        Dim cn As SqlConnection = New SqlConnection
        ' A second connection is needed because the open reader keeps cn busy until it is closed.
        ' The per-invoice sums and the update run on cnPaivitys in the meantime.
        Dim cnPaivitys As SqlConnection = New SqlConnection


        Dim strRivi As String = "0"

        Dim strSQL As String = ""
        Dim dblOsa As Double
        Dim dblTyo As Double

        Try
            strSQL = "SELECT * FROM tblLaskut"


            cn.ConnectionString = ConnectionStr
            cn.Open()

            Dim cmd As SqlCommand = New SqlCommand
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cn

            'hae laskuja
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            cnPaivitys.ConnectionString = ConnectionStr
            cnPaivitys.Open()


            Dim dbCmd As SqlCommand = New SqlCommand
            dbCmd.CommandTimeout = 600
            dbCmd.Connection = cnPaivitys

            'päivitä laskun tiedot tietokantaan   
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader()


            While dr.Read()
                strRivi = dr.Item("Rivi").ToString
                ' Clearing first keeps exactly one @Rivi parameter on the shared command, and all
                ' three statements below reuse it.
                dbCmd.Parameters.Clear()
                dbCmd.Parameters.AddWithValue("@Rivi", strRivi)

                dbCmd.Dispose()
                ' Part rows count only when AlvPro is positive or null. isnull turns an invoice
                ' with no matching rows into 0 instead of a null scalar, so the Double assignment
                ' gets a number.
                strSQL = "SELECT isnull(SUM(ALV),0) as AlvSumma FROM tblOsaerittely WHERE Laskurivi=@Rivi AND (AlvPro > 0 OR AlvPro is null)"
                dbCmd.CommandText = strSQL
                dblOsa = dbCmd.ExecuteScalar()
                dbCmd.Dispose()

                strSQL = "SELECT isnull(SUM(ALV),0) as AlvSumma FROM tblTyöerittely WHERE Laskurivi=@Rivi"
                dbCmd.CommandText = strSQL
                dblTyo = dbCmd.ExecuteScalar()
                dbCmd.Dispose()

                ' The total is joined into the SQL as text. For example, parts 12,40 plus work
                ' 8,10 gives 20,5, which produces "ALV_eur = 20,5".
                strSQL = "update [tblLaskut]  Set ALV_eur = " & dblOsa + dblTyo & "  WHERE Rivi = @Rivi"

                ' Under a comma-decimal culture the number arrives as 20,5, and replacing the
                ' comma gives 20.5, which SQL Server reads as a decimal. The statement contains no
                ' other commas that the replacement could change.
                strSQL = strSQL.Replace(",", ".") ' pilkku pisteeksi

                dbCmd.CommandText = strSQL
                dbCmd.ExecuteNonQuery()
                ' DoEvents keeps the window responsive while the loop walks through every invoice.
                Application.DoEvents()

            End While
        Catch ex As Exception

            MessageBox.Show(ex.Message, "Virhe_KorjaaLaskutALV")

        Finally

            If cn.State = ConnectionState.Open Then

                cn.Close()

            End If

            If cnPaivitys.State = ConnectionState.Open Then

                cnPaivitys.Close()

            End If


        End Try

    End Sub

    Sub KorjaaTyöRivit(ByVal strLaskurivi As String)
        Dim cn As SqlConnection = New SqlConnection
        Try

            Dim strSQL As String
            ' Numbers this invoice's rows that have Rivi below 999 as 1, 2, 3 in their current
            ' Rivi order, so 2, 5, 9 become 1, 2, 3. Rows at 999 or above keep their value. The
            ' join on Rivi, Laskurivi and Kuvaus ties each numbered row back to its row in the
            ' table.
            strSQL = "UPDATE tblTyöerittely SET  Rivi =tblTyöerittely_1.Row# " _
            & "FROM tblTyöerittely INNER JOIN " _
            & "(SELECT ROW_NUMBER() OVER(ORDER BY [Rivi] ASC) AS Row#, *  FROM [tblTyöerittely]  where [Laskurivi]=@Laskurivi and Rivi<999) AS tblTyöerittely_1 " _
            & "ON tblTyöerittely.Rivi = tblTyöerittely_1.Rivi AND tblTyöerittely.Laskurivi = tblTyöerittely_1.Laskurivi AND tblTyöerittely.Kuvaus = tblTyöerittely_1.Kuvaus " _
            & "WHERE (tblTyöerittely.Laskurivi = @Laskurivi) and tblTyöerittely.rivi <999"
            cn.ConnectionString = ConnectionStr

            cn.Open()


            Dim cmd As SqlCommand = New SqlCommand
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cn
            cmd.Parameters.AddWithValue("@Laskurivi", strLaskurivi)


            cmd.ExecuteNonQuery()
            Application.DoEvents()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Virhe_KorjaaTyöRivit")

        Finally

            If cn.State = ConnectionState.Open Then

                cn.Close()
            End If
        End Try
    End Sub

    Sub KorjaaOsaRivit(ByVal strLaskurivi As String)
        Dim cn As SqlConnection = New SqlConnection
        Try

            ' Same renumbering as KorjaaTyöRivit, applied to the invoice's rows in tblOsaerittely.
            Dim strSQL As String = "UPDATE tblOsaerittely SET  Rivi =tblOsaerittely_1.Row# " _
                & "FROM tblOsaerittely INNER JOIN " _
                & "(SELECT ROW_NUMBER() OVER(ORDER BY [Rivi] ASC) AS Row#, *  FROM [tblOsaerittely]  where [Laskurivi]=@Laskurivi and Rivi<999) AS tblOsaerittely_1 " _
                & "ON tblOsaerittely.Rivi = tblOsaerittely_1.Rivi AND tblOsaerittely.Laskurivi = tblOsaerittely_1.Laskurivi AND tblOsaerittely.Kuvaus = tblOsaerittely_1.Kuvaus " _
                & "WHERE (tblOsaerittely.Laskurivi = @Laskurivi) and tblOsaerittely.rivi <999"

            cn.ConnectionString = ConnectionStr

            cn.Open()


            Dim cmd As SqlCommand = New SqlCommand
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cn
            cmd.Parameters.AddWithValue("@Laskurivi", strLaskurivi)


            cmd.ExecuteNonQuery()
            Application.DoEvents()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Virhe_KorjaaOsaRivit")

        Finally

            If cn.State = ConnectionState.Open Then

                cn.Close()
            End If
        End Try
    End Sub

    Sub KorjaaVaraosavarasto()

        Dim cn As SqlConnection = New SqlConnection

        Try
            Dim strSQL As String


            ' Four statements run in one batch. Nulls in Määrä and Netto become 0, and then the
            ' decimal commas in both columns are rewritten as dots.
            strSQL = "update [tblVaraosaVarasto]
  set [Määrä] = 0
  where [Määrä] is null
  ;

  update [tblVaraosaVarasto]
  set [Netto] = 0
  where [Netto] is null
  ;

update [tblVaraosaVarasto]
  set [Määrä] = replace([Määrä],',','.')
  ;

  update [tblVaraosaVarasto]
  set [Netto] =  replace([Netto],',','.')
  ;"

            cn.ConnectionString = ConnectionStr
            cn.Open()

            Dim cmd As SqlCommand = New SqlCommand
            cmd.CommandTimeout = 600
            cmd.CommandText = strSQL
            cmd.Connection = cn

            cmd.ExecuteNonQuery()

            Application.DoEvents()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "KorjaaVaraosavarasto")
        Finally

            If cn.State = ConnectionState.Open Then

                cn.Close()
            End If
        End Try
    End Sub

End Module
