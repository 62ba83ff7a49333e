''' <summary>
''' Lets the user attach works from their own list to the part in lblOsaRivi.Text, remove them, or
''' save edited rows, reloading the part's grid after each.
''' </summary>
Public Class frmOsanTyöt


    Private Sub frmOsanTyöt_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Offsets the form 40 pixels right and 60 down from FrmMDIpää's corner.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

        HaeOmatTyöt()
        HaeOsanTyöt(lblOsaRivi.Text)

    End Sub

    Private Sub btnLisää_Click(sender As Object, e As EventArgs) Handles btnLisää.Click

        Dim cRivi As Integer
        cRivi = dgvOmatTyöt.CurrentRow.Index

        ' Column 3 of the selected row identifies the work to attach.
        LisääOsanTyö(lblOsaRivi.Text, Convert.ToString(dgvOmatTyöt.Item(3, cRivi).Value()))

        HaeOsanTyöt(lblOsaRivi.Text)

    End Sub

    Private Sub btnPoista_Click(sender As Object, e As EventArgs) Handles btnPoista.Click

        Dim cRivi As Integer
        cRivi = dgvOsanTyöt.CurrentRow.Index

        PoistaOsanTyö(lblOsaRivi.Text, Convert.ToString(dgvOsanTyöt.Item(3, cRivi).Value()))

        HaeOsanTyöt(lblOsaRivi.Text)

    End Sub

    Private Sub btnTallenna_Click(sender As Object, e As EventArgs) Handles btnTallenna.Click

        ' Ending at RowCount - 2 leaves the grid's last row unsaved.
        For i = 0 To dgvOsanTyöt.RowCount - 2
            TallennaOsanTyöt(Convert.ToString(dgvOsanTyöt.Item(2, i).Value()), lblOsaRivi.Text, Convert.ToString(dgvOsanTyöt.Item(3, i).Value()))
        Next

        HaeOsanTyöt(lblOsaRivi.Text)

    End Sub
End Class
