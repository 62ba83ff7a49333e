''' <summary>
''' Shows the customer table in a grid, lets the user narrow it by name and picks one customer. Load
''' fills tblAsiakkaat, and search builds a DataView over that same table, so Load must run first.
''' Choosing reads the number from the current row's hidden first column and stores it in the
''' Asiakas field chosen by Muuttujat.AsiakasLaji. It then passes the number to
''' Tietokanta.HaeAsiakas and closes the form.
''' </summary>
Public Class frmValitseAsiakas
    Private Sub frmValitseAsiakas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Tämä rivi lataa tiedot tauluun 'ValraZoDataSet.tblAsiakkaat'. Voit siirtää tai poistaa sen tarvittaessa.

        TblAsiakkaatTableAdapter.Fill(Me.ValraZoDataSet.tblAsiakkaat)
        ' The column stays bound though hidden, because btnValitse reads the customer number from
        ' column 0.
        AsiakkaatDataGridView.Columns(0).Visible = False

        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

        btnValitse.Focus()
        Me.AcceptButton = btnValitse
    End Sub


    Private Sub btnValitse_Click(sender As Object, e As EventArgs) Handles btnValitse.Click
        Try
            Dim AsiakasLaji As String
            Dim Rivi As Integer
            Dim AsiakasNro As String
            ' With no current row this throws, and the Catch shows the message while the form
            ' stays open.
            Rivi = AsiakkaatDataGridView.CurrentRow.Index
            AsiakasNro = Convert.ToString(AsiakkaatDataGridView(0, Rivi).Value)
            AsiakasLaji = Muuttujat.AsiakasLaji
            ' An unmatched AsiakasLaji sets no field, but HaeAsiakas still runs and the form
            ' closes.
            Select Case AsiakasLaji
                Case Is = "Omistaja"
                    Asiakas.OmNro = Convert.ToInt32(AsiakasNro)
                Case Is = "Haltija"
                    Asiakas.HaNro = Convert.ToInt32(AsiakasNro)
                Case Is = "Maksaja"
                    Asiakas.MaNro = Convert.ToInt32(AsiakasNro)
            End Select
            Tietokanta.HaeAsiakas(AsiakasNro)
            Me.Close()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "btnValitse_Click")
        End Try
    End Sub

    Private Sub btnHae_Click(sender As Object, e As EventArgs) Handles btnHae.Click
        Dim FilteredView As DataView
        If txtHaku.Text <> "" Then
            Dim Hakusana As New System.Text.StringBuilder()
            For Each Merkki As Char In txtHaku.Text
                Select Case Merkki
                    ' Brackets make wildcard characters literal in LIKE, so "50%" becomes "50[%]"
                    ' and the quote doubling keeps the string literal intact.
                    Case "["c, "]"c, "*"c, "%"c
                        Hakusana.Append("[").Append(Merkki).Append("]")
                    Case "'"c
                        Hakusana.Append("''")
                    Case Else
                        Hakusana.Append(Merkki)
                End Select
            Next
            'hakusanan perusteella filtteröity DataView
            FilteredView = New DataView(ValraZoDataSet.tblAsiakkaat, "AsiakkaanNimi like '%" & Hakusana.ToString() & "%' ", "AsiakkaanNimi Asc", DataViewRowState.CurrentRows)
        Else
            'kaikki rivit
            FilteredView = New DataView(ValraZoDataSet.tblAsiakkaat)
        End If
        AsiakkaatDataGridView.DataSource = FilteredView
        ' Assigning a new DataSource rebuilds the columns, so column 0 must be hidden again.
        AsiakkaatDataGridView.Columns(0).Visible = False

    End Sub
End Class
