' Lets the user browse saved invoices and work orders in a grid bound to the taHallinta table,
' filter them, mark them paid, delete one, or pick one to load into the main MDI form. Picking
' copies the current row's keys into the shared Lasku, Auto and Asiakas objects and calls the Hae
' loaders with the invoice row key. It then resets the main form's entry fields and closes. Saving
' and deleting write straight to the database through SqlClient. Afterwards the grid is refreshed,
' by reapplying the filter or by refilling the table adapter.
Imports System.Data.SqlClient

Public Class frmValitseLasku

    Private Sub frmValitseLasku_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filtering is done later in memory on the binding source, not by reloading with a
        ' different query.
        Me.TaHallintaTableAdapter.Fill(Me.ValraZoDataSet.taHallinta)
        ' Column 0 holds the row key that the select and save handlers read back by index, so it
        ' is hidden rather than removed; reordering columns would break every index-based read
        ' below.
        LaskutDataGridView.Columns(0).Visible = False
        ' Places the dialog at a fixed offset from the main form's top-left corner.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
    End Sub

    Private Sub btnValitse_Click(sender As Object, e As EventArgs) Handles btnValitse.Click
        Dim Laskunro, rekkari As String
        Dim rivi As Integer

        Try
            ' With no current row this throws, and the catch resets LaskuHaettu.
            rivi = LaskutDataGridView.CurrentRow.Index
            ' Stays True only while the invoice is being loaded into the main form; it is set back
            ' to False at the end and in the catch.
            LaskuHaettu = True

            'lasku ja auto
            Laskunro = Convert.ToString(LaskutDataGridView.Item(1, rivi).Value)
            ' Grid columns are read by position: 1 is the invoice number, 0 the row key, 3 the
            ' registration and 10 the own customer number; a non-numeric value throws here before
            ' anything is loaded.
            Lasku.Laskunro = Convert.ToInt32(Laskunro)
            Lasku.LaskuRivi = Convert.ToInt32(LaskutDataGridView.Item(0, rivi).Value)
            rekkari = Convert.ToString(LaskutDataGridView.Item(3, rivi).Value)
            Asiakas.OmNro = Convert.ToInt32(Convert.ToString(LaskutDataGridView.Item(10, rivi).Value)) 'lukee oman rekisterin rivin
            Auto.Rekisteritunnus = rekkari

            FrmMDIpää.txtRekisteritunnus.Text = rekkari
            FrmMDIpää.TabControl1.Visible = True
            FrmMDIpää.tabAsiakas.Select()
            FrmMDIpää.Text = "Lastu - Laskunumero " & Laskunro & " - " & rekkari
            'lukee laskun tiedot ja tulostaa
            HaeLaskunAuto(Lasku.LaskuRivi.ToString, Auto.Rekisteritunnus)
            HaeErittely(Lasku.LaskuRivi.ToString)
            HaeOsaErittely(Lasku.LaskuRivi.ToString)
            HaeLasku(Lasku.LaskuRivi.ToString)
            HaeLaskunAsiakas(Lasku.LaskuRivi.ToString, "OM") 'luetaan asiakastiedot
            HaeLaskunAsiakas(Lasku.LaskuRivi.ToString, "HA") 'luetaan asiakastiedot
            HaeLaskunAsiakas(Lasku.LaskuRivi.ToString, "MA") 'luetaan asiakastiedot
            ' Locks the customer fields of all three roles so the loaded invoice's customer data
            ' is shown but cannot be edited here.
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
            FrmMDIpää.txtFinvoiceID.Enabled = False
            FrmMDIpää.txtMaAsiakasnumero.Enabled = False
            FrmMDIpää.txtMaNimi.Enabled = False
            FrmMDIpää.txtMaOsoite.Enabled = False
            FrmMDIpää.txtMaPostinumero.Enabled = False
            FrmMDIpää.txtMaPtp.Enabled = False
            FrmMDIpää.txtMaPuhelin.Enabled = False
            FrmMDIpää.txtMaGsm.Enabled = False
            FrmMDIpää.txtMaSähköposti.Enabled = False
            FrmMDIpää.txtMaYtunnus.Enabled = False
            FrmMDIpää.txtMaFinvoiceID.Enabled = False
            FrmMDIpää.txtHaAsiakasnumero.Enabled = False
            FrmMDIpää.txtHaNimi.Enabled = False
            FrmMDIpää.txtHaOsoite.Enabled = False
            FrmMDIpää.txtHaPostinumero.Enabled = False
            FrmMDIpää.txtHaPtp.Enabled = False
            FrmMDIpää.txtHaPuhelin.Enabled = False
            FrmMDIpää.txtHaGsm.Enabled = False
            FrmMDIpää.txtHaSähköposti.Enabled = False
            FrmMDIpää.txtHaYtunnus.Enabled = False
            FrmMDIpää.txtHaFinvoiceID.Enabled = False
            ' Resets the work-line entry: empty description, zero quantity, the hourly rate
            ' Tuntiveloitus as unit price and unit h.
            FrmMDIpää.txtSelite.Text = ""
            FrmMDIpää.txtMäärä.Text = "0"
            FrmMDIpää.txtAHinta.Text = Tuntiveloitus.ToString
            FrmMDIpää.txtAlennus.Text = "0"
            FrmMDIpää.txtYhteensä.Text = "0"
            FrmMDIpää.txtYksikkö.Text = "h"
            FrmMDIpää.cheEiLaskulle.Checked = False

            ' Resets the part-line entry the same way, with quantity 1, unit kpl and the VAT box
            ' taken from the loaded invoice's AlvPro.
            FrmMDIpää.txtOsaNimike.Text = ""
            FrmMDIpää.txtOsaMäärä.Text = "1"
            FrmMDIpää.txtOsaHinta.Text = "0"
            FrmMDIpää.txtOsaAle.Text = "0"
            FrmMDIpää.txtOsaYhteensä.Text = "0"
            FrmMDIpää.txtOsaYksikkö.Text = "kpl"
            FrmMDIpää.cboOsanALV.Text = Lasku.AlvPro.ToString
            FrmMDIpää.txtVerotonMyynti.Text = LaskeVerotonOsaMyynti(Lasku.LaskuRivi.ToString).ToString

            FrmMDIpää.TabControl1.SelectedTab = FrmMDIpää.tabAuto
            LaskuHaettu = False
            Lasku.EkaOsa = False

            ' Pressing Enter on the main form now triggers btnAutoSeuraava.
            FrmMDIpää.AcceptButton = FrmMDIpää.btnAutoSeuraava
            Me.Close()

        Catch ex As Exception
            LaskuHaettu = False
            MessageBox.Show(ex.Message, "btnValitse_Click")
        End Try

    End Sub

    Private Sub btnNäytä_Click(sender As Object, e As EventArgs) Handles btnNäytä.Click
        Dim Hakuehto As String = ""

        Try
            Hakuehto = ""

            ' Every clause ends with a five-character AND joiner, which is trimmed after the last
            ' clause is added.
            If radMaksamattomat.Checked = True Then
                Hakuehto = "Maksettu=0 AND not (Viitenumero is null OR Viitenumero = '') AND "
            End If

            If radTyomaarays.Checked = True Then
                Hakuehto = Hakuehto & "(Viitenumero is null OR Viitenumero = '') AND "
            End If

            If radKaikki.Checked = True Then
                ' The name, plate and payment-method criteria apply only in Kaikki mode; single
                ' quotes are doubled so the typed text stays inside the filter's string literal.
                If txtAsiakas.Text <> "" Then
                    Hakuehto = Hakuehto & "AsiakkaanNimi Like '%" & Replace(txtAsiakas.Text, "'", "''") & "%' and "
                End If
                If txtRekkari.Text <> "" Then
                    Hakuehto = Hakuehto & "Rekisteritunnus Like '%" & Replace(txtRekkari.Text, "'", "''") & "%' and "
                End If
                If cboMaksutapa.Text <> "Kaikki" Then
                    Hakuehto = Hakuehto & "Maksutapa Like '%" & Replace(cboMaksutapa.Text, "'", "''") & "%' and "
                End If
            End If

            If Len(Hakuehto) > 0 Then
                ' For example, with only the plate ABC entered, "Rekisteritunnus Like '%ABC%' and
                ' " minus five characters gives "Rekisteritunnus Like '%ABC%'". With nothing
                ' chosen the filter stays empty and all loaded rows show.
                Hakuehto = Mid(Hakuehto, 1, Len(Hakuehto) - 5)
            End If
            TaHallintaBindingSource.Filter = Hakuehto
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnNäytä_Click")
        End Try
    End Sub

    Private Sub btnTallenna_Click(sender As Object, e As EventArgs) Handles btnTallenna.Click
        Dim Laskurivi As String
        Dim r As Integer
        Dim maksetiko As Integer
        Dim con As New SqlConnection

        Try
            ' Clearing the filter first makes the loop write the paid flag of every loaded row,
            ' not only the rows currently shown.
            TaHallintaBindingSource.Filter = ""
            Cursor.Current = Cursors.WaitCursor

            ' Runs one UPDATE per grid row, mapping column 9 (the paid check box) to 1 or 0 and
            ' using column 0 as the key; with no transaction, an error stops the loop and rows
            ' already written stay written.
            For r = 0 To LaskutDataGridView.RowCount - 1
                Laskurivi = Convert.ToString(LaskutDataGridView.Item(0, r).Value)
                If Convert.ToBoolean(LaskutDataGridView.Item(9, r).Value) = True Then
                    maksetiko = 1
                Else
                    maksetiko = 0
                End If
                Dim sql As String = "UPDATE tblLaskut SET Maksettu = @Maksettu WHERE        (Rivi = @Rivi)"
                ' The same connection object is reopened and closed on each pass, and its
                ' connection string is only set while it is closed.
                con.ConnectionString = ConnectionStr
                con.Open()
                Dim command As New SqlCommand With {
                    .CommandTimeout = 600,
                    .CommandText = sql,
                    .Connection = con
                }
                command.Parameters.AddWithValue("@Maksettu", maksetiko)
                command.Parameters.AddWithValue("@Rivi", Laskurivi)
                command.ExecuteNonQuery()        'ajaa annetun sql:n
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            Next r
            Cursor.Current = Cursors.Default
            ' Reapplies the user's filter, which was cleared above.
            btnNäytä_Click(sender, e)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_btnTallenna_Click")
            Cursor.Current = Cursors.Default

        Finally
            ' Closes the connection if an exception left it open partway through the loop.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnPoista_Click(sender As Object, e As EventArgs) Handles btnPoista.Click
        Dim kysymys As MsgBoxResult = MessageBox.Show("Valittu lasku poistetaan pysyvästi, haluatko jatkaa?",
                "Poisto",
                MessageBoxButtons.YesNo)
        ' MessageBox.Show returns a DialogResult whose No value equals MsgBoxResult.No, so the
        ' comparison holds.
        If kysymys = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            ' The row to delete is the binding source's current row, and its key is read by the
            ' Rivi column name rather than by grid index.
            Dim taHall As DataRow = CType(TaHallintaBindingSource.CurrencyManager.Current, DataRowView).Row
            Dim oSet As New DataSet
            Dim cn As New SqlConnection(ConnectionStr)
            Dim oAdapter2 As New SqlDataAdapter("DELETE FROM tblTyöerittely WHERE Laskurivi=@Rivi", cn)
            Dim oAdapter3 As New SqlDataAdapter("DELETE FROM tblOsaerittely WHERE Laskurivi=@Rivi", cn)
            Dim oAdapter4 As New SqlDataAdapter("DELETE FROM tblLaskunAutot WHERE Laskurivi=@Rivi", cn)
            Dim oAdapter5 As New SqlDataAdapter("DELETE FROM tblLaskunbAsiakkaat WHERE Laskurivi=@Rivi", cn)
            Dim oAdapter6 As New SqlDataAdapter("DELETE FROM tblLaskut WHERE Rivi=@Rivi", cn)
            oAdapter2.SelectCommand.Parameters.AddWithValue("@Rivi", taHall.Item("Rivi"))
            oAdapter3.SelectCommand.Parameters.AddWithValue("@Rivi", taHall.Item("Rivi"))
            oAdapter4.SelectCommand.Parameters.AddWithValue("@Rivi", taHall.Item("Rivi"))
            oAdapter5.SelectCommand.Parameters.AddWithValue("@Rivi", taHall.Item("Rivi"))
            oAdapter6.SelectCommand.Parameters.AddWithValue("@Rivi", taHall.Item("Rivi"))
            ' Fill is used only to execute each DELETE, so no rows come back into oSet. The child
            ' rows keyed by Laskurivi are removed before the tblLaskut row itself, and each
            ' statement runs on its own with no transaction.
            oAdapter5.Fill(oSet)
            oAdapter4.Fill(oSet)
            oAdapter3.Fill(oSet)
            oAdapter2.Fill(oSet)
            oAdapter6.Fill(oSet)
            ' Reloads the table so the deleted invoice disappears from the grid.
            Me.TaHallintaTableAdapter.Fill(Me.ValraZoDataSet.taHallinta)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnPoista_Click")
        End Try
    End Sub

End Class
