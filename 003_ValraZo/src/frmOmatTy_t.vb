' Lists the rows of tblOmatTyöt in a grid, and lets the user edit and save them, delete one or
' open its parts. With the button captioned "Valitse", it copies the current row into the main MDI
' form's entry fields. Column 5 identifies the row for copying, for the parts dialog and for
' deletion.
Imports System.Data.OleDb
Imports ValraZo.Tietokanta

Public Class frmOmatTyöt

    Private Sub frmOmatTyöt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Rows are added with the navigator's Add new (Mono, frmAjoneuvoRekisteri).
        Me.DataGridView1.AllowUserToAddRows = False
        Me.TblOmatTyötTableAdapter.Fill(Me.ValraZoDataSet.tblOmatTyöt)

        ' Offsets the form from the main MDI form; a parent Left of 100 puts this form at 140.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60


    End Sub

    Private Sub btnSulje_Click(sender As Object, e As EventArgs) Handles btnSulje.Click
        Dim iRivi As Int32 = 0
        Try
            ' Copying happens only under this caption; with any other caption this handler changes
            ' nothing.
            If btnSulje.Text = "Valitse" Then
                iRivi = Me.DataGridView1.CurrentRow.Index
                With FrmMDIpää
                    ' The description field gets column 0 and column 1 joined by ";", for example
                    ' "A1;Oil change".
                    .txtSelite.Text = Convert.ToString(Me.DataGridView1.Item(0, iRivi).Value) + ";" + Convert.ToString(Me.DataGridView1.Item(1, iRivi).Value)

                    .txtMäärä.Text = Convert.ToString(Me.DataGridView1.Item(2, iRivi).Value)
                    .txtYksikkö.Text = Convert.ToString(Me.DataGridView1.Item(3, iRivi).Value)
                    .txtAHinta.Text = Convert.ToString(Me.DataGridView1.Item(4, iRivi).Value)
                    .txtOmaTyöRivi.Text = Convert.ToString(Me.DataGridView1.Item(5, iRivi).Value)


                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnSulje_Click")
        End Try

    End Sub


    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        Try
            ' Validate commits the cell being edited, and EndEdit pushes it into the dataset, so
            ' Update sees the change.
            Me.Validate()
            Me.TblOmatTyötBindingSource.EndEdit()
            Me.TblOmatTyötTableAdapter.Update(Me.ValraZoDataSet.tblOmatTyöt)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SaveToolStripButton_Click")
        End Try


    End Sub

    Private Sub btnLisääOsat_Click(sender As Object, e As EventArgs) Handles btnLisääOsat.Click
        Dim iRivi As Int32 = 0
        iRivi = Me.DataGridView1.CurrentRow.Index

        ' The labels are filled on the dialog's default instance before ShowDialog, so the dialog
        ' sees them when it opens.
        frmTyönOsat.lblTyöRivi.Text = Convert.ToString(Me.DataGridView1.Item(5, iRivi).Value)
        frmTyönOsat.lblOsaKoodi.Text = Convert.ToString(Me.DataGridView1.Item(0, iRivi).Value)
        frmTyönOsat.lblOsaNimike.Text = Convert.ToString(Me.DataGridView1.Item(1, iRivi).Value)

        frmTyönOsat.ShowDialog()



    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorDeleteItem.Click
        Dim iRivi As Int32 = Me.DataGridView1.CurrentRow.Index

        ' The refill below overwrites the table and so discards unsaved edits, which is why the
        ' user is asked first.
        If Me.ValraZoDataSet.tblOmatTyöt.GetChanges() IsNot Nothing Then
            If MessageBox.Show("Tallentamattomat muutokset menetetään. Jatketaanko?", "Poista", MessageBoxButtons.YesNo) = DialogResult.No Then
                Exit Sub
            End If
        End If

        ' Deletes in the database by the column 5 value rather than through the dataset, so a
        ' refill is needed to show the result.
        Tietokanta.PoistaOmaTyö(Convert.ToString(Me.DataGridView1.Item(5, iRivi).Value))

        Me.TblOmatTyötTableAdapter.Fill(Me.ValraZoDataSet.tblOmatTyöt)

    End Sub
End Class
