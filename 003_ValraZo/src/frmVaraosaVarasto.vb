''' <summary>
''' Lets the user browse and edit the spare-parts stock table through a typed dataset and table
''' adapter. On load, a shared search mode and the main MDI form's text box choose whether rows are
''' filtered by code or by name or all loaded, and the mode is then cleared. The Valitse button
''' copies the selected row back into the main form's part fields. Other buttons set shared flags
''' and open print, barcode, price-change and part-work dialogs, and one deletes price-list rows
''' with direct SQL and reloads.
''' </summary>
Public Class frmVaraosavarasto
    Private Sub tblVaraosaVarastoBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles TblVaraosaVarastoBindingNavigatorSaveItem.Click
        ' Validate and EndEdit push the cell being edited into the dataset first, so Update also
        ' writes that last change.
        Me.Validate()
        Me.TblVaraosaVarastoBindingSource.EndEdit()
        Me.TblVaraosaVarastoTableAdapter.Update(Me.ValraZoDataSet.tblVaraosaVarasto)

    End Sub

    Private Sub frmVaraosavarasto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Rows are added with the navigator's Add new (Mono, frmAjoneuvoRekisteri).
        Me.TblVaraosaVarastoDataGridView.AllowUserToAddRows = False
        ' This line of code loads data into the 'ValraZoDataSet.tblVaraosaVarasto' table. You can move, or remove it, as needed.
        If Osa.Hakutapa = "Koodi" Then
            TblVaraosaVarastoTableAdapter.FillByKoodi(ValraZoDataSet.tblVaraosaVarasto, FrmMDIpää.txtOsaNimike.Text)
        ElseIf Osa.Hakutapa = "Nimike" Then
            TblVaraosaVarastoTableAdapter.FillByNimike(ValraZoDataSet.tblVaraosaVarasto, FrmMDIpää.txtOsaNimike.Text)
        Else
            TblVaraosaVarastoTableAdapter.Fill(Me.ValraZoDataSet.tblVaraosaVarasto)
        End If
        Osa.Hakutapa = ""
        ' Opens offset 40 pixels right and 60 down from the main form.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
        Dim tipsu As New ToolTip
        'Set the delays
        tipsu.AutoPopDelay = 5000
        tipsu.InitialDelay = 1000
        tipsu.ReshowDelay = 500
        'Force the ToolTip text to be displayed whether or not the form is active
        tipsu.ShowAlways = True
        'Set up the ToolTip text
        tipsu.SetToolTip(btnPoistaHinnastoRivit, "Poistaa kaikki rivit jotka on tuotu Autofuturin hinnastoista.")
    End Sub

    Private Sub btnSulje_Click(sender As Object, e As EventArgs) Handles btnSulje.Click
        Try
            ' Rows are copied only when the caption is Valitse; with any other caption this
            ' handler does nothing.
            If btnSulje.Text = "Valitse" Then
                ' If no row is current, the exception is caught below and its message shown.
                Dim lRivi As Integer = Me.TblVaraosaVarastoDataGridView.CurrentRow.Index
                With FrmMDIpää
                    ' KoodiEnsin sets the order of columns 0 and 1: code 123 and name Suodatin
                    ' give "123; Suodatin", or "Suodatin; 123" when the setting is off.
                    If My.Settings.KoodiEnsin Then
                        .txtOsaNimike.Text = Convert.ToString(TblVaraosaVarastoDataGridView(0, lRivi).Value) & "; " & Convert.ToString(TblVaraosaVarastoDataGridView(1, lRivi).Value)
                    Else
                        .txtOsaNimike.Text = Convert.ToString(TblVaraosaVarastoDataGridView(1, lRivi).Value) & "; " & Convert.ToString(TblVaraosaVarastoDataGridView(0, lRivi).Value)
                    End If
                    .txtOsaYksikkö.Text = Convert.ToString(TblVaraosaVarastoDataGridView(3, lRivi).Value)
                    ' The price's dot becomes a comma, so 12.50 is shown as 12,50.
                    .txtOsaHinta.Text = Convert.ToString(TblVaraosaVarastoDataGridView(2, lRivi).Value).Replace(".", ",")
                    .txtVarastoRivi.Text = Convert.ToString(TblVaraosaVarastoDataGridView(7, lRivi).Value)
                    .txtAlennus.Text = "0"
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnSulje_Click")
        End Try
    End Sub

    Private Sub btnInventaari_Click(sender As Object, e As EventArgs) Handles btnInventaari.Click
        ' Inventaari and PoistaNollat are shared flags set before the print dialog opens modally.
        Inventaari = True
        If chePoistaNollat.Checked Then
            PoistaNollat = True
        Else
            PoistaNollat = False
        End If
        frmTulostaVarastolista.ShowDialog()
    End Sub

    Private Sub btnVarasto_Click(sender As Object, e As EventArgs) Handles btnVarasto.Click
        Inventaari = False
        frmVaraosat_viivakoodi.ShowDialog()
    End Sub

    Private Sub btnHae_Click(sender As Object, e As EventArgs) Handles btnHae.Click
        ' Both options are checked on their own; if neither is set, the grid is not reloaded.
        If optNimike.Checked Then
            Me.TblVaraosaVarastoTableAdapter.FillByNimike(Me.ValraZoDataSet.tblVaraosaVarasto, txtOsa.Text)
        End If
        If optNumero.Checked Then
            Me.TblVaraosaVarastoTableAdapter.FillByKoodi(Me.ValraZoDataSet.tblVaraosaVarasto, txtOsa.Text)
        End If
    End Sub

    Private Sub btnPoistaHinnastoRivit_Click(sender As Object, e As EventArgs) Handles btnPoistaHinnastoRivit.Click
        Dim aConnection As New SqlClient.SqlConnection
        Try
            ' Choosing No jumps to Postitus, which skips the delete but still closes the
            ' connection.
            If MessageBox.Show("Kaikki hinnastoista tuodut varaosarivit poistetaan Varaosavarastosta, toimintoa ei voi peruuttaa. Jatketaanko?", "Rivien poisto", MessageBoxButtons.YesNo) = DialogResult.No Then GoTo Postitus
            aConnection.ConnectionString = ConnectionStr
            aConnection.Open()
            Dim aCommand As New SqlClient.SqlCommand
            aCommand.CommandType = CommandType.Text
            ' The timeout is 600 seconds.
            aCommand.CommandTimeout = 10 * 60
            aCommand.CommandText = "DELETE FROM [dbo].[tblVaraosaVarasto] WHERE Toimittaja like 'Autofutur%' or Toimittaja like 'BMW%' or Toimittaja like 'Örum%'"
            aCommand.Connection = aConnection
            aCommand.ExecuteNonQuery()
            aCommand.Dispose()
            ' Reloads the whole table so the grid shows the deletion.
            Me.TblVaraosaVarastoTableAdapter.Fill(ValraZoDataSet.tblVaraosaVarasto)
            MessageBox.Show("Kaikki hinnastorivit on poistettu")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_btnPoistaHinnastoRivit_Click")
        End Try
Postitus:
        aConnection.Close()

    End Sub

    Private Sub btnOsanTyöt_Click(sender As Object, e As EventArgs) Handles btnOsanTyöt.Click
        ' Without a current row there is no part to pass on.
        If Me.TblVaraosaVarastoDataGridView.CurrentRow Is Nothing Then Exit Sub
        Dim lRivi As Integer = Me.TblVaraosaVarastoDataGridView.CurrentRow.Index
        ' The labels are set before ShowDialog so the dialog opens showing this part's row, code
        ' and name.
        frmOsanTyöt.lblOsaRivi.Text = Convert.ToString(TblVaraosaVarastoDataGridView(7, lRivi).Value)
        frmOsanTyöt.lblOsaKoodi.Text = Convert.ToString(TblVaraosaVarastoDataGridView(0, lRivi).Value)
        frmOsanTyöt.lblOsaNimike.Text = Convert.ToString(TblVaraosaVarastoDataGridView(1, lRivi).Value)
        frmOsanTyöt.ShowDialog()
    End Sub

    Private Sub btnPuutteet_Click(sender As Object, e As EventArgs) Handles btnPuutteet.Click
        ' Puutteet is set here but not cleared anywhere in this form.
        Inventaari = False
        Puutteet = True
        frmTulostaVarastolista.ShowDialog()
    End Sub

    Private Sub btnHintojenmuutos_Click(sender As Object, e As EventArgs) Handles btnHintojenmuutos.Click
        frmHintojenmuutos.ShowDialog()
        ' Reloads after the dialog closes so changed prices appear in the grid.
        Me.TblVaraosaVarastoTableAdapter.Fill(ValraZoDataSet.tblVaraosaVarasto)
    End Sub
End Class
