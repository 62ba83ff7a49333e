''' <summary>
''' The company details in tblYritys, edited in bound fields and saved through the table adapter
''' like the other register forms. The mail settings have their own dialog, frmEmailSettings.
''' </summary>
Public Class frmYritys

    Private Sub frmYritys_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A number field left empty stores NULL. Mono's Binding would refuse the empty text and keep
        ' the field, and then the form, from closing.
        For Each kenttä As Control In Me.Controls
            For Each sidos As Binding In kenttä.DataBindings
                AddHandler sidos.Parse, Sub(s As Object, a As ConvertEventArgs) If Equals(a.Value, "") AndAlso a.DesiredType.IsValueType Then a.Value = DBNull.Value
            Next
        Next
        Me.TblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60
    End Sub

    Private Sub btnTallenna_Click(sender As Object, e As EventArgs) Handles btnTallenna.Click
        Try
            Me.Validate()
            ' Mono's EndEdit leaves the fields' text out of the row; .NET's takes it there.
            For Each kenttä As Control In Me.Controls
                For Each sidos As Binding In kenttä.DataBindings
                    sidos.WriteValue()
                Next
            Next
            Me.TblYritysBindingSource.EndEdit()
            Me.TblYritysTableAdapter.Update(Me.ValraZoDataSet.tblYritys)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Virhe_TallennaYritys")
        End Try
    End Sub

    Private Sub btnSähköposti_Click(sender As Object, e As EventArgs) Handles btnSähköposti.Click
        ' frmEmailSettings writes the mail columns itself; after OK the row is read again so that
        ' a later save here does not write the old values back.
        If frmEmailSettings.ShowDialog() = DialogResult.OK Then
            Me.TblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
        End If
    End Sub

End Class
