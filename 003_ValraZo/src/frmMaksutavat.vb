''' <summary>
''' Edits the tblMaksutavat rows through a data-bound grid and navigator. Loading fills the dataset
''' from the table adapter, saving writes pending changes back, and deleting removes a row through
''' Tietokanta, reloads and closes the form with OK.
''' </summary>
Public Class frmMaksutavat

    Private Sub OK_Button_Click(sender As Object, e As EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TblMaksutavatBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles TblMaksutavatBindingNavigatorSaveItem.Click
        Try
            ' Validate and EndEdit push any unfinished cell edit into the dataset before Update;
            ' without them the last typed value is not written.
            Me.Validate()
            Me.TblMaksutavatBindingSource.EndEdit()
            Me.TblMaksutavatTableAdapter.Update(Me.ValraZoDataSet.tblMaksutavat)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub frmMaksutavat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Rows are added with the navigator's Add new (Mono, frmAjoneuvoRekisteri).
        Me.TblMaksutavatDataGridView.AllowUserToAddRows = False
        Me.TblMaksutavatTableAdapter.Fill(Me.ValraZoDataSet.tblMaksutavat)
        ' Places the form at an offset from FrmMDIpää, e.g. a Left of 100 gives 140.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorDeleteItem.Click
        Dim rowIndex As Integer = TblMaksutavatDataGridView.CurrentRow.Index
        ' The first grid column's value, as text, identifies the row to delete.
        Tietokanta.PoistaMaksutapa(Convert.ToString(TblMaksutavatDataGridView(0, rowIndex).Value))
        Me.TblMaksutavatTableAdapter.Fill(Me.ValraZoDataSet.tblMaksutavat)


        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
