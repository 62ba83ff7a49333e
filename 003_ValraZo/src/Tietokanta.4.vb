' Saves and adjusts invoice line items and spare-part stock in SQL Server, taking values from the
' main form's fields and from shared state (LaskuRivi, Laskutuslisä, Pientarvike, Lasku.AlvPro,
' strSolu, strHälytysRaja). Work lines go to tblTyöerittely, part lines to tblOsaerittely, and
' stock counts to tblVaraosaVarasto. Each routine opens its own connection, runs one statement (or
' a read followed by a write), and closes the connection in Finally. Errors are shown in a message
' box and never rethrown, so a caller cannot tell whether the write succeeded. Decimal commas are
' swapped for dots before numbers reach SQL, and row number 999 is reserved for the surcharge
' line.
Option Explicit On

Imports System.Data.SqlClient

Partial Module Tietokanta
    ''' <summary>
    ''' Inserts one work line for the current invoice (LaskuRivi) at row position intRivi, built
    ''' from the work-entry fields of FrmMDIpää. When intRivi is 999, the statement is replaced by a
    ''' fixed "Laskutuslisä" surcharge line.
    ''' </summary>
    Public Sub LisääTyörivi(ByVal intRivi As Integer)
        Dim con As New SqlConnection
        Dim eiLask As String
        Dim sqltext As String
        Try
            ' EiLaskulle stores "x" when the line is excluded from invoicing and an empty string
            ' otherwise.
            If FrmMDIpää.cheEiLaskulle.Checked = True Then
                eiLask = "x"
            Else
                eiLask = ""
            End If
            ' YhtEiAlv is computed in VB by implicitly converting both text boxes to numbers and
            ' subtracting them, e.g. "124,00" - "24,00" = 100. The result is then formatted with
            ' the current culture and its comma turned into a dot so it reads as a SQL numeric
            ' literal.
            sqltext = "INSERT INTO tblTyöerittely (Laskurivi, Kuvaus, Määrä, Yksikkö, Veloitus, Yhteensä, AleProsentti, " _
                  & "Rivi, YhteensäALV, ALV, EiLaskulle, YhtEiAlv) VALUES (" & LaskuRivi & ", " _
                & "@Kuvaus, @Maara, " _
                & "@Yksikko, @Veloitus, " _
                & "@Yhteensa, " _
                & "@Ale, " & intRivi & ", @YhteensaAlv, " _
                & "@Alv, '" & eiLask & "', " _
                & Replace((FrmMDIpää.txtTyöYhteensäALV.Text - FrmMDIpää.txtTyöAlv.Text), ",", ".") & ")"

            ' Row 999 marks the invoicing surcharge and overwrites the statement built above. This
            ' row sets no EiLaskulle or YhtEiAlv, and the parameters bound below are simply not
            ' referenced by its text.
            If intRivi = 999 Then
                ' With the checkbox ticked, YhteensäALV holds the VAT-free amount. Example:
                ' Laskutuslisä 124 and AlvPro 24 give 124/1.24 = 100.00 for YhteensäALV and 124 -
                ' 100 = 24.00 for ALV.
                If FrmMDIpää.cheTyöAlv.Checked = True Then
                    sqltext = "INSERT INTO tblTyöerittely (Laskurivi, Kuvaus, Määrä, Yksikkö, Veloitus, Yhteensä, " _
                    & "AleProsentti, Rivi, YhteensäALV, ALV) VALUES (" & LaskuRivi & ", 'Laskutuslisä', 1, 'kpl', " _
                    & Replace(Laskutuslisä.ToString(), ",", ".") & ", " _
                    & Replace(Laskutuslisä.ToString(), ",", ".") & ", 0, " & intRivi & ", " _
                    & Replace(Math.Round(Laskutuslisä / (1 + Lasku.AlvPro / 100), 2).ToString(), ",", ".") & ", " _
                    & Replace(Math.Round(Laskutuslisä - Laskutuslisä / (1 + Lasku.AlvPro / 100), 2).ToString(), ",", ".") & ")"

                Else
                    ' Unticked, YhteensäALV keeps the full surcharge (124 in the example above),
                    ' while ALV is still the 24.00 VAT share extracted from it.
                    sqltext = "INSERT INTO tblTyöerittely (Laskurivi, Kuvaus, Määrä, Yksikkö, Veloitus, Yhteensä, " _
                    & "AleProsentti, Rivi, YhteensäALV, ALV) VALUES (" & LaskuRivi & ", 'Laskutuslisä', 1, 'kpl', " _
                    & Replace(Laskutuslisä.ToString(), ",", ".") & ", " _
                    & Replace(Laskutuslisä.ToString(), ",", ".") & ", 0, " & intRivi & ", " _
                    & Replace(Laskutuslisä.ToString(), ",", ".") & ", " _
                    & Replace(Math.Round(Laskutuslisä - Laskutuslisä / (1 + Lasku.AlvPro / 100), 2).ToString(), ",", ".") & ")"

                End If


            End If

            ' The connection is opened only after the SQL text is chosen, so a failure while
            ' building the text never leaves a connection open.
            con.ConnectionString = ConnectionStr
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Parameters.AddWithValue("@Kuvaus", FrmMDIpää.txtSelite.Text)
            ' Numbers are passed as strings with dots, so SQL Server can convert them to the
            ' column types; a decimal comma would fail that conversion.
            cmd.Parameters.AddWithValue("@Maara", Replace(FrmMDIpää.txtMäärä.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Yksikko", FrmMDIpää.txtYksikkö.Text)
            cmd.Parameters.AddWithValue("@Veloitus", Replace(FrmMDIpää.txtAHinta.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Yhteensa", Replace(FrmMDIpää.txtYhteensä.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Ale", Replace(FrmMDIpää.txtAlennus.Text, ",", "."))
            cmd.Parameters.AddWithValue("@YhteensaAlv", Replace(FrmMDIpää.txtTyöYhteensäALV.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Alv", Replace(FrmMDIpää.txtTyöAlv.Text, ",", "."))
            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ' The exception is swallowed after the message, and the caller continues as if the
            ' insert had run.
            MessageBox.Show(ex.Message, "Virhe_LisääTyörivi")
        Finally
            ' The connection is closed only when Open succeeded; if opening failed there is
            ' nothing to close.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Inserts one part line into tblOsaerittely for the current invoice at row intRivi. It mirrors
    ''' LisääTyörivi but also stores the line's own VAT rate from cboOsanALV, and row 999 becomes
    ''' the "Pientarvikelisä" small-supplies surcharge.
    ''' </summary>
    Public Sub LisääOsarivi(ByVal intRivi As Integer)
        Dim con As New SqlConnection
        Dim sqltext As String
        Try
            sqltext = "INSERT INTO tblOsaerittely (Laskurivi, Kuvaus, Määrä, Yksikkö, Veloitus, Yhteensä, " _
                & "AleProsentti, Rivi, YhteensäALV, ALV, AlvPro, YhtEiAlv) VALUES (" & LaskuRivi & ", " _
                & "@Kuvaus, @Maara, " _
                & "@Yksikko, @Veloitus, " _
                & "@Yhteensa, @Ale, " _
                & intRivi & ", @YhteensaAlv, @Alv" _
                & ", @AlvPro" _
                & ", " & Replace((FrmMDIpää.txtOsaYhteensäAlv.Text - FrmMDIpää.txtOsaAlv.Text), ",", ".") & ")"

            ' Row 999 replaces the statement built above with a surcharge line whose VAT rate
            ' depends on the checkbox.
            If intRivi = 999 Then
                ' Ticked: YhteensäALV is Pientarvike without VAT and AlvPro is stored as 0.
                ' Example: Pientarvike 62 with AlvPro 24 gives 50.00 and 12.00.
                If FrmMDIpää.cheOsaAlv.Checked = True Then
                    sqltext = "INSERT INTO tblOsaerittely (Laskurivi, Kuvaus, Määrä, Yksikkö, Veloitus, Yhteensä, " _
                        & "AleProsentti, Rivi, YhteensäALV, ALV, AlvPro) VALUES (" & LaskuRivi & ", 'Pientarvikelisä', 1, 'kpl', " _
                        & Replace(Pientarvike.ToString(), ",", ".") & ", " _
                        & Replace(Pientarvike.ToString(), ",", ".") & ", 0, " & intRivi & ", " _
                        & Replace(Math.Round(Pientarvike / (1 + Lasku.AlvPro / 100), 2).ToString(), ",", ".") & ", " _
                        & Replace(Math.Round(Pientarvike - Pientarvike / (1 + Lasku.AlvPro / 100), 2).ToString(), ",", ".") & ", 0)"
                Else
                    ' Unticked: YhteensäALV keeps the full Pientarvike, ALV is the extracted VAT,
                    ' and AlvPro stores the invoice rate rounded to two decimals.
                    sqltext = "INSERT INTO tblOsaerittely (Laskurivi, Kuvaus, Määrä, Yksikkö, Veloitus, Yhteensä, " _
                    & "AleProsentti, Rivi, YhteensäALV, ALV, AlvPro) VALUES (" & LaskuRivi & ", 'Pientarvikelisä', 1, 'kpl', " _
                    & Replace(Pientarvike.ToString(), ",", ".") & ", " _
                    & Replace(Pientarvike.ToString(), ",", ".") & ", 0, " & intRivi & ", " _
                    & Replace(Pientarvike.ToString(), ",", ".") & ", " _
                    & Replace(Math.Round(Pientarvike - Pientarvike / (1 + Lasku.AlvPro / 100), 2).ToString(), ",", ".") & ", " _
                    & Replace(Math.Round(Lasku.AlvPro, 2).ToString(), ",", ".") & ")"
                End If

            End If

            con.ConnectionString = ConnectionStr
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Parameters.AddWithValue("@Kuvaus", FrmMDIpää.txtOsaNimike.Text)
            cmd.Parameters.AddWithValue("@Maara", Replace(FrmMDIpää.txtOsaMäärä.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Yksikko", FrmMDIpää.txtOsaYksikkö.Text)
            cmd.Parameters.AddWithValue("@Veloitus", Replace(FrmMDIpää.txtOsaHinta.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Yhteensa", Replace(FrmMDIpää.txtOsaYhteensä.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Ale", Replace(FrmMDIpää.txtOsaAle.Text, ",", "."))
            cmd.Parameters.AddWithValue("@YhteensaAlv", Replace(FrmMDIpää.txtOsaYhteensäAlv.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Alv", Replace(FrmMDIpää.txtOsaAlv.Text, ",", "."))
            ' The VAT rate comes from the combo box text, so it is whatever the user picked or
            ' typed there.
            cmd.Parameters.AddWithValue("@AlvPro", Replace(FrmMDIpää.cboOsanALV.Text, ",", "."))
            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_LisääOsaRivi")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites an existing work line, identified by row number strRivi within the current invoice
    ''' LaskuRivi, with the current form values. If no row matches, nothing changes and no error is
    ''' shown.
    ''' </summary>
    Public Sub PäivitäTyörivi(ByVal strRivi As String)
        Dim con As New SqlConnection
        Dim eiLask As String
        Dim sqltext As String
        Try
            If FrmMDIpää.cheEiLaskulle.Checked = True Then
                eiLask = "x"
            Else
                eiLask = ""
            End If
            ' Laskurivi is set to the same value the WHERE clause filters on, so this line never
            ' moves a row to another invoice.
            sqltext = "UPDATE tblTyöerittely " _
               & "SET Laskurivi = " & LaskuRivi & ", " _
               & "Kuvaus = @Kuvaus, " _
               & "Määrä = @Maara, " _
               & "Yksikkö = @Yksikko, " _
               & "Veloitus = @Veloitus, " _
               & "Yhteensä = @Yhteensa, " _
               & "AleProsentti = @Ale, " _
               & "YhteensäALV = @YhteensaAlv, " _
               & "ALV = @Alv, " _
               & "YhtEiALV = " & Replace((FrmMDIpää.txtTyöYhteensäALV.Text - FrmMDIpää.txtTyöAlv.Text), ",", ".") & ", " _
               & "EiLaskulle = '" & eiLask & "' WHERE " _
               & "       (Rivi = @Rivi) and Laskurivi = " & LaskuRivi

            con.ConnectionString = ConnectionStr
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Parameters.AddWithValue("@Kuvaus", FrmMDIpää.txtSelite.Text)
            cmd.Parameters.AddWithValue("@Maara", Replace(FrmMDIpää.txtMäärä.Text, ",", "."))
            ' The unit is trimmed here, while LisääTyörivi stores it untrimmed.
            cmd.Parameters.AddWithValue("@Yksikko", FrmMDIpää.txtYksikkö.Text.Trim)
            cmd.Parameters.AddWithValue("@Veloitus", Replace(FrmMDIpää.txtAHinta.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Yhteensa", Replace(FrmMDIpää.txtYhteensä.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Ale", Replace(FrmMDIpää.txtAlennus.Text, ",", "."))
            cmd.Parameters.AddWithValue("@YhteensaAlv", Replace(FrmMDIpää.txtTyöYhteensäALV.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Alv", Replace(FrmMDIpää.txtTyöAlv.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Rivi", strRivi)
            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_PäivitäTyörivi")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites an existing part line of the current invoice, matched by row number, including its
    ''' VAT rate and the YhtEiALV difference computed in VB.
    ''' </summary>
    Public Sub PäivitäOsarivi(ByVal strRivi As String)
        Dim con As New SqlConnection
        Dim sqltext As String
        Try
            sqltext = "UPDATE tblOsaerittely " _
                & "SET Laskurivi = " & LaskuRivi & ", " _
                & "Kuvaus = @Kuvaus, " _
                & "Määrä = @Maara, " _
                & "Yksikkö = @Yksikko, " _
                & "Veloitus = @Veloitus, " _
                & "Yhteensä = @Yhteensa, " _
                & "AleProsentti = @Ale, " _
                & "YhteensäALV = @YhteensaAlv, " _
                & "ALV = @Alv, " _
                & "YhtEiALV = " & Replace((FrmMDIpää.txtOsaYhteensäAlv.Text - FrmMDIpää.txtOsaAlv.Text), ",", ".") & ", " _
                & "AlvPro = @AlvPro WHERE " _
                & "       (Rivi = @Rivi) and Laskurivi = " & LaskuRivi

            con.ConnectionString = ConnectionStr
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Parameters.AddWithValue("@Kuvaus", FrmMDIpää.txtOsaNimike.Text)
            cmd.Parameters.AddWithValue("@Maara", Replace(FrmMDIpää.txtOsaMäärä.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Yksikko", FrmMDIpää.txtOsaYksikkö.Text.Trim)
            cmd.Parameters.AddWithValue("@Veloitus", Replace(FrmMDIpää.txtOsaHinta.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Yhteensa", Replace(FrmMDIpää.txtOsaYhteensä.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Ale", Replace(FrmMDIpää.txtOsaAle.Text, ",", "."))
            cmd.Parameters.AddWithValue("@YhteensaAlv", Replace(FrmMDIpää.txtOsaYhteensäAlv.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Alv", Replace(FrmMDIpää.txtOsaAlv.Text, ",", "."))
            cmd.Parameters.AddWithValue("@AlvPro", Replace(FrmMDIpää.cboOsanALV.Text, ",", "."))
            cmd.Parameters.AddWithValue("@Rivi", strRivi)
            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_PäivitäOsarivi")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Renumbers one part line of the current invoice from strVanhaRivi to strUusiRivi. Any other
    ''' row already at the new number is left as it is.
    ''' </summary>
    Public Sub SiirräOsariviEka(ByVal strUusiRivi As String, ByVal strVanhaRivi As String)
        Dim con As New SqlConnection
        Dim sqltext As String
        Try
            sqltext = "UPDATE tblOsaerittely " _
                & "SET Rivi = @UusiRivi WHERE " _
                & "       (Rivi = @VanhaRivi) and Laskurivi = " & LaskuRivi & ""

            con.ConnectionString = ConnectionStr
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Parameters.AddWithValue("@UusiRivi", strUusiRivi)
            cmd.Parameters.AddWithValue("@VanhaRivi", strVanhaRivi)
            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_SiirräOsariviEka")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a part line at row strUusiRivi from the cell values held in the shared strSolu
    ''' array, which must be filled before this call. YhtEiAlv is not set by this insert.
    ''' </summary>
    Public Sub SiirräOsariviToka(ByVal strUusiRivi As String)
        Dim con As New SqlConnection
        Dim sqltext As String
        Try
            sqltext = "INSERT INTO tblOsaerittely (Laskurivi, Kuvaus, Määrä, Yksikkö, Veloitus, Yhteensä, " _
                & "AleProsentti, Rivi, YhteensäALV, ALV, AlvPro) VALUES (" & LaskuRivi & ", " _
                & "@Kuvaus, @Maara, " _
                & "@Yksikko, @Veloitus, " _
                & "@Yhteensa, @Ale, " _
                & "@UusiRivi, @YhteensaAlv, @Alv" _
                & ", @AlvPro)"

            con.ConnectionString = ConnectionStr
            con.Open()
            Dim cmd As New SqlCommand
            ' If() turns a Nothing cell into an empty string for the text columns.
            cmd.Parameters.AddWithValue("@Kuvaus", If(strSolu(0), ""))
            cmd.Parameters.AddWithValue("@Maara", Replace(strSolu(1), ",", "."))
            cmd.Parameters.AddWithValue("@Yksikko", If(strSolu(2), ""))
            cmd.Parameters.AddWithValue("@Veloitus", Replace(strSolu(3), ",", "."))
            ' strSolu indexes map to columns this way: 0 Kuvaus, 1 Määrä, 2 Yksikkö, 3 Veloitus, 4
            ' Ale, 5 Yhteensä, 7 YhteensäALV, 10 ALV, 11 AlvPro. Indexes 6, 8 and 9 are not used.
            cmd.Parameters.AddWithValue("@Yhteensa", Replace(strSolu(5), ",", "."))
            cmd.Parameters.AddWithValue("@Ale", Replace(strSolu(4), ",", "."))
            cmd.Parameters.AddWithValue("@UusiRivi", strUusiRivi)
            cmd.Parameters.AddWithValue("@YhteensaAlv", Replace(strSolu(7), ",", "."))
            cmd.Parameters.AddWithValue("@Alv", Replace(strSolu(10), ",", "."))
            cmd.Parameters.AddWithValue("@AlvPro", Replace(strSolu(11), ",", "."))
            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_SiirräOsariviToka")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Adds Määrä to, or subtracts it from, the stock count of the spare part stored at row
    ''' strRivi, and warns when a decrease reaches the part's alarm limit. The read and the write
    ''' run on one connection and reuse one command.
    ''' </summary>
    Public Sub PäivitäVarasto(ByVal strRivi As String, ByVal Määrä As Double, ByVal Vähennys As Boolean)
        Dim con As New SqlConnection
        Dim Varastossa As Double
        ' Starts at "0", so a missing row leaves the stock at zero before the change.
        Dim VarastossaStr As String = "0"
        Dim Varaosanimike As String = ""

        Dim hälytysOnTallennettu As Boolean
        Dim sqltext As String
        Try
            sqltext = "SELECT Varaosanimike, Määrä, Hälytysraja FROM tblVaraosaVarasto WHERE        (Rivi = @Rivi)"
            con.ConnectionString = ConnectionStr
            con.Open()
            Dim cmd As New SqlCommand
            Dim rdr As SqlDataReader
            cmd.Parameters.AddWithValue("@Rivi", strRivi)
            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con

            rdr = cmd.ExecuteReader

            If rdr.HasRows Then
                With frmTyönOsat


                    ' If several rows match, the values of the last row read win.
                    While rdr.Read()
                        VarastossaStr = rdr.Item("Määrä").ToString()
                        Varaosanimike = rdr.Item("Varaosanimike").ToString
                        ' The alarm limit is written to the shared strHälytysRaja, not to a local
                        ' variable.
                        strHälytysRaja = Convert.ToString(rdr.Item("Hälytysraja"))
                    End While
                End With


            End If
            rdr.Close()

            ' An empty limit counts as "no alarm configured", so no warning is ever shown for such
            ' a part.
            If String.IsNullOrEmpty(strHälytysRaja) Then
                strHälytysRaja = "0"
                hälytysOnTallennettu = False
            Else
                hälytysOnTallennettu = True
            End If

            If String.IsNullOrEmpty(VarastossaStr) Then
                Varastossa = 0
            Else
                ' The stored text has its dots turned into commas and is then implicitly converted
                ' to Double, which relies on a culture that uses the decimal comma. Example:
                ' "12.5" becomes "12,5" and then 12.5.
                Varastossa = VarastossaStr.Replace(".", ",")
            End If

            If Vähennys = True Then
                Varastossa -= Määrä

                ' The warning fires when the limit is greater than or equal to the new count.
                ' Example: limit 5 and stock 7 minus 2 gives 5, so the warning shows. Increases
                ' never trigger it.
                If CDbl(strHälytysRaja) >= Varastossa And hälytysOnTallennettu = True Then
                    MessageBox.Show(Varaosanimike & " varastosaldo on alle hälytysrajan", "Lastu, Varastosaldo")
                End If
            Else
                Varastossa += Määrä
            End If
            ' The count is clamped at zero only after the alarm check, so a drop below zero still
            ' warns against the unclamped value.
            If Varastossa < 0 Then Varastossa = 0

            ' The new count is written as a quoted string formatted with the current culture. The
            ' @Rivi parameter is still attached to cmd from the SELECT, which is why it is not
            ' added again.
            sqltext = "UPDATE tblVaraosaVarasto " _
                    & "Set Määrä = '" & Varastossa & "' WHERE        (Rivi = @Rivi)"

            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_PäivitäVarasto")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same stock update as PäivitäVarasto, but the part is matched by its Koodi column instead of
    ''' its row number, and no alarm check is made.
    ''' </summary>
    Public Sub PäivitäVarastoKoodi(ByVal strRivi As String, ByVal Määrä As Double, ByVal Vähennys As Boolean)
        Dim con As New SqlConnection
        Dim Varastossa As Double
        Dim sqltext As String
        Try
            sqltext = "SELECT Määrä FROM tblVaraosaVarasto WHERE        (Koodi = @Koodi)"
            con.ConnectionString = ConnectionStr
            con.Open()
            Dim cmd As New SqlCommand
            cmd.Parameters.AddWithValue("@Koodi", If(strRivi, ""))
            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con

            ' ExecuteScalar returns the first column of the first row. With no match it returns
            ' Nothing, which converts to 0, so the update then writes Määrä (or 0) to no rows.
            Varastossa = cmd.ExecuteScalar

            If Vähennys = True Then
                Varastossa -= Määrä
            Else
                Varastossa += Määrä
            End If
            If Varastossa < 0 Then Varastossa = 0

            sqltext = "UPDATE tblVaraosaVarasto " _
                    & "SET Määrä = '" & Varastossa & "' WHERE        (Koodi = @Koodi)"

            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_PäivitäVarastoKoodi")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the VAT columns of every part line on invoice strRivi in SQL, using the invoice
    ''' rate Lasku.AlvPro on each stored Yhteensä. With Nolla set, the lines become VAT-free;
    ''' otherwise the VAT is extracted from the gross sum.
    ''' </summary>
    Public Sub MuutaOsaALV(ByVal strRivi As String, ByVal Nolla As Boolean)
        Dim con As New SqlConnection
        Dim sqltext As String = ""
        ' The percentage is turned into a fraction, e.g. 24 becomes 0.24, for the division in the
        ' first branch.
        Dim LaskutusALV = Lasku.AlvPro / 100
        Try
            If Nolla Then
                ' Example: Yhteensä 124 at 24 % gives YhteensäALV = 124/1.24 = 100 and ALV = 0.
                sqltext = "UPDATE tblOsaerittely " _
                & "SET YhteensäALV = Yhteensä/(1+" & Replace(LaskutusALV.ToString(), ",", ".") & "), ALV = 0" _
                & " WHERE        (LaskuRivi = @LaskuRivi)"
            Else
                ' Example: Yhteensä 124 at 24 % gives YhteensäALV = 124 and ALV = 124 -
                ' 124*100/124 = 24.
                sqltext = "UPDATE tblOsaerittely " _
                   & "SET YhteensäALV = Yhteensä , ALV = Yhteensä - Yhteensä*100/(100+" & Replace(Lasku.AlvPro.ToString(), ",", ".") & ")" _
                   & " WHERE        (LaskuRivi = @LaskuRivi)"
            End If

            con.ConnectionString = ConnectionStr
            con.Open()
            Dim cmd As New SqlCommand
            ' Matches on the LaskuRivi column, so strRivi here is an invoice key, not a line
            ' number.
            cmd.Parameters.AddWithValue("@LaskuRivi", strRivi)
            cmd.CommandTimeout = 600
            cmd.CommandText = sqltext
            cmd.Connection = con
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_MuutaOsaALV")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

    End Sub

End Module
