' Raises or lowers prices in tblVaraosaVarasto by a percentage the user types. On load it fills
' the supplier and product-group combos with the distinct values in the table. The button turns
' the percentage into a multiplier and runs one UPDATE on either the sale-price column or the
' net-price column. The UPDATE can be limited to the chosen supplier, product group or both. All
' database work shares one connection, which is opened and closed around each block.
Imports System.Data
Imports System.Data.SqlClient

Public Class frmHintojenmuutos


    ''' <summary>
    ''' The same connection object is reused by every block, so each block closes it before the next
    ''' one calls Open.
    ''' </summary>
    Private oCnn As New SqlConnection

    Private Sub frmHintojenmuutos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        radMyynti.Checked = True
        radNetto.Checked = False

        ' Places the form 40 px right of and 60 px below the spare-parts stock form.
        Me.Left = My.Forms.frmVaraosavarasto.Left + 40
        Me.Top = My.Forms.frmVaraosavarasto.Top + 60

        'Haetaan toimittajat ja lisätään ne combon valintoihin
        Try
            Me.oCnn.ConnectionString = Perus.ConnectionStr
            Me.oCnn.Open()
            Dim cmd As New SqlCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT DISTINCT Toimittaja FROM tblVaraosaVarasto "
            cmd.Connection = oCnn

            Dim reader As SqlDataReader
            reader = cmd.ExecuteReader()
            If reader.HasRows Then
                While reader.Read()
                    ' A null supplier is added as an empty item, because Convert.ToString returns
                    ' an empty string for DBNull.
                    cboToimittaja.Items.Add(Convert.ToString(reader("Toimittaja")))
                End While
            End If
            reader.Close()
            cmd.Dispose()
            oCnn.Close()

        Catch ex As Exception
            ' Closing here lets the product-group block below reopen the connection after a
            ' failure.
            Me.oCnn.Close()
            MessageBox.Show(ex.Message.ToString, "Virhe_Hintojenkorotus_Toimittajien_luku")
        End Try

        'Haetaan tuoteryhmät ja lisätään ne combon valintoihin
        Try
            Me.oCnn.ConnectionString = Perus.ConnectionStr
            Me.oCnn.Open()
            Dim cmd As New SqlCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = "SELECT DISTINCT Tuoteryhmä FROM tblVaraosaVarasto "
            cmd.Connection = oCnn

            Dim reader As SqlDataReader
            reader = cmd.ExecuteReader()
            If reader.HasRows Then
                While reader.Read()
                    cboTuoteryhma.Items.Add(Convert.ToString(reader("Tuoteryhmä")))
                End While
            End If
            reader.Close()
            cmd.Dispose()
            oCnn.Close()

        Catch ex As Exception
            Me.oCnn.Close()
            MessageBox.Show(ex.Message.ToString, "Virhe_Hintojenkorotus_Tuoteryhmien_luku")
        End Try
    End Sub


    Private Sub btnTeeMuutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeeMuutos.Click

        'Rakennetaan SQl-Update merkkijono, jolla otetaan talteen uusi hinta
        Dim cSQL As String = "UPDATE tblVaraosaVarasto SET "
        ' Removing "%" and spaces lets input such as "10 %" be accepted.
        Dim cmuutos As String = txtMuutos.Text.Replace("%", "") 'Poistetaan mahdollinen prosentti-merkki
        cmuutos = cmuutos.Replace(" ", "") 'Poistetaan mahdolliset välilyönnit
        Dim luku As Double = 0
        If IsNumeric(cmuutos) Or Double.TryParse(cmuutos, luku) Then
            ' Worked example: "-15" gives 1 + (-15/100) = 0.85, and "10" gives 1.1. CDbl and CStr
            ' follow the current culture's decimal separator.
            cmuutos = CStr(1 + CDbl(cmuutos) / 100) 'Muutetaan muutosprosentti kertoimeksi
        Else
            MessageBox.Show("Alennusprosentti virheellinen!", "Virhe_Hintojenkorotus")
            Exit Sub
        End If

        ' A culture comma becomes a dot so the value reads as a SQL numeric literal: "0,85"
        ' becomes "0.85".
        cmuutos = cmuutos.Replace(",", ".")


        'Tehdään erikseen tapaukset, jossa valittu 
        If radMyynti.Checked = True Then  'Käsitellään myyntihinnat
            ' Null or empty prices count as 0. Commas are swapped for dots, the result is cast to
            ' decimal(8,2) and then multiplied. For example, '12,50' times 1.1 gives 13.75.
            cSQL = cSQL + " [Yksikköhinta] = CAST(REPLACE((CASE WHEN ISNULL([Yksikköhinta],'')='' THEN '0' ELSE [Yksikköhinta] END),',','.') as decimal(8,2)) * " + cmuutos + ""
        Else                              'Käsitellään nettohinnat
            cSQL = cSQL + " [Netto] = CAST(REPLACE((CASE WHEN ISNULL([Netto],'')='' THEN '0' ELSE [Netto] END),',','.') as decimal(8,2)) * " + cmuutos + ""
        End If

        'Lisätään WHERE-lause, jos on määritelty toimittaja tai tuoteryhmä
        'Kysytään luvalta, jos kokonaisvarastoon tehdään muutos

        If cboToimittaja.Text = "" And cboTuoteryhma.Text = "" Then
            ' With no filter the UPDATE has no WHERE clause and changes every row, so it runs only
            ' after the user answers Yes.
            If MessageBox.Show("Hinnanmuutos kohdistuu koko varastoon! Haluatko jatkaa?", "Virhe_Hintojenkorotus", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        Else
            'Lisätään WHERE-lause
            cSQL = cSQL + " WHERE "

            'Saattaa tulla sekä toimittaja, että tuoteryhmä, jos käyttäjä niin haluaa
            If cboToimittaja.Text <> "" Then
                ' When both filters are chosen, they are joined with AND, so a row must match
                ' both.
                cSQL = cSQL + " [Toimittaja] = @Toimittaja "  'Toimittaja annettu
                If cboTuoteryhma.Text <> "" Then cSQL = cSQL + " AND "
            End If
            If cboTuoteryhma.Text <> "" Then
                cSQL = cSQL + " [Tuoteryhmä] = @Tuoteryhma " 'Tuoteryhmä on valinnainen arvo kyselylle
            End If
        End If

        ' Päivitetään muutetut hinnat tauluun
        Try
            Me.oCnn.ConnectionString = Perus.ConnectionStr
            Me.oCnn.Open()
            Dim cmd As New SqlCommand()
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 600
            cmd.CommandText = cSQL
            cmd.Connection = oCnn
            ' Both parameters are always added, but the command text refers only to those placed
            ' in the WHERE clause above.
            cmd.Parameters.AddWithValue("@Toimittaja", cboToimittaja.Text)
            cmd.Parameters.AddWithValue("@Tuoteryhma", cboTuoteryhma.Text)
            Dim reader As SqlDataReader
            ' The UPDATE runs through ExecuteReader, and the reader is closed at once because the
            ' statement returns no rows.
            reader = cmd.ExecuteReader()
            reader.Close()
            cmd.Dispose()
            Me.oCnn.Close()
            MessageBox.Show("Hinnan muutos valmis!", "Virhe_Hintojenkorotus")

        Catch ex As Exception
            Me.oCnn.Close()
            MessageBox.Show(ex.Message.ToString, "Virhe_Hintojenkorotus")
        End Try
    End Sub

    Private Sub radNetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNetto.Click
        ' Together with radMyynti_Click, this keeps exactly one price type selected. Load starts
        ' with sale prices.
        radMyynti.Checked = False
        radNetto.Checked = True
    End Sub

    Private Sub radMyynti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radMyynti.Click
        radMyynti.Checked = True
        radNetto.Checked = False
    End Sub

    Private Sub btnPeruuta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPeruuta.Click
        'Puhdistetaan rivit comboboxista
        Do While cboTuoteryhma.Items.Count > 0
            cboTuoteryhma.Items.RemoveAt(0)
        Loop
        Do While cboToimittaja.Items.Count > 0
            cboToimittaja.Items.RemoveAt(0)
        Loop
    End Sub
End Class
