' Runs a registration dialog that checks a user name and license key, stores an encrypted copy of
' an accepted key, and lets the user remove it. The OK handler validates the key with IsKeyValid
' and reads its feature value with GetKeyFeat. It then encrypts the key text with the shared
' Salaus instance, and saves only when the feature value is 1339. Saving writes to the tblYritys
' row, the registry and My.Settings. When the form is shown, the stored encrypted text is
' decrypted back into the key field, and fields stay locked unless they are empty or
' PalvelinLisenssiTarvitaan is True.
Imports System.ComponentModel

Partial Public Class frmRekisteröi


    Public Shared Function IsKeyValid(ByVal KeyCode As String, ByVal UserName As String, ByVal ProdName$) As Boolean
        ' Dashes are removed, the rest is Base32-decoded to a bit string and turned into hex
        ' before validation, and Muuttujat.strSarja is appended to the product name, so the same
        ' key validates differently if strSarja changes.
        Return Global.ValraZo.KeyCode.ValidateKeyCode(StrFuncs.BinStrToHexStr(StrFuncs.Base32Dec(StrFuncs.RemoveDashes(KeyCode))), UserName, ProdName & Muuttujat.strSarja)
    End Function

    Public Shared Function GetKeyFeat(ByVal KeyCode As String, ByVal UserName As String, ByVal ProdName$) As Long
        Dim KeyBits As String = StrFuncs.Base32Dec(StrFuncs.RemoveDashes(KeyCode))
        ' Only a decoded key exactly 16 characters long yields feature bits; any other length
        ' returns 0, which never matches the value the OK handler requires.
        GetKeyFeat = If(Len(KeyBits) = 16, Global.ValraZo.KeyCode.ExtractKeyFBits(StrFuncs.BinStrToHexStr(KeyBits), UserName, ProdName & Muuttujat.strSarja), 0)
    End Function

    ''' <summary>
    ''' The key and IV come from Muuttujat, so Encrypt here and Decrypt in the Shown handler use the
    ''' same pair.
    ''' </summary>
    Private key As [Byte]() = Muuttujat.key
    Private iv As [Byte]() = Muuttujat.iv
    Private des As New Salaus(key, iv)


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If LisenssiTextBox.Text = "" Or TunnusTextBox.Text = "" Then
            MessageBox.Show("Rekisteröinti ei onnistunut!")
            Exit Sub
        End If
        Try
            Dim Tunnus As String = Trim(TunnusTextBox.Text)
            Dim Lisenssi As String = Trim(LisenssiTextBox.Text)
            Dim LisenssiOnkoKunnossa As Boolean
            Dim Lisens As Long
            ' The product name is passed empty, so the product string is strSarja alone.
            LisenssiOnkoKunnossa = IsKeyValid(Lisenssi, Tunnus, "")
            If LisenssiOnkoKunnossa = True Then
                Lisens = GetKeyFeat(Lisenssi, Tunnus, "")
            Else
                MessageBox.Show("Rekisteröinti ei onnistunut!")
                Exit Sub
            End If
            ' txtSalattu is data-bound, so the encrypted text is what reaches the tblYritys row.
            txtSalattu.Text = des.Encrypt(LisenssiTextBox.Text)
            ' A key that validates but carries any other feature value shows the failure message,
            ' yet the dialog still closes with DialogResult.OK below.
            If Lisens = 1339 Then
                ' Tallentaa rekisteröinnin
                Me.Validate()
                ' Validate pushes control values into the bound row, EndEdit commits it, Update
                ' writes it to the database and AcceptChanges then marks the rows unchanged.
                TblYritysBindingSource.EndEdit()
                TblYritysTableAdapter.Update(Me.ValraZoDataSet.tblYritys)
                Me.ValraZoDataSet.AcceptChanges()
                ' The registry value under ValraZo/Param/Lisenssi receives the same encrypted
                ' text.
                SaveSetting("ValraZo", "Param", "Lisenssi", txtSalattu.Text)
                ' tallentaa lisenssin paikalliseen tietokantaan
                My.Settings.Lisenssi = txtSalattu.Text
                ' Clearing the flag makes later Load and Shown runs lock the fields once they hold
                ' values.
                PalvelinLisenssiTarvitaan = False
                MessageBox.Show("Rekisteröinti onnistui, käynnistä ohjelma uudelleen!")
            Else
                MessageBox.Show("Rekisteröinti epäonnistui!")
            End If
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "OK_Button_Click")
        End Try

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Close the form if the cancel button is clicked.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmRekisteröi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
        ' The name field is editable when it is empty or when PalvelinLisenssiTarvitaan forces
        ' re-entry.
        If TunnusTextBox.Text = "" Or PalvelinLisenssiTarvitaan = True Then
            TunnusTextBox.Enabled = True
        Else
            TunnusTextBox.Enabled = False
        End If
        If LisenssiTextBox.Text = "" Or PalvelinLisenssiTarvitaan = True Then
            LisenssiTextBox.ReadOnly = False
            LisenssiTextBox.ForeColor = Color.Black
        Else
            LisenssiTextBox.ReadOnly = True
            ' A stored key gets white text in a read-only box.
            LisenssiTextBox.ForeColor = Color.White
        End If
        Me.Left = (FrmMDIpää.Left + 40)
        Me.Top = (FrmMDIpää.Top + 60)
    End Sub

    Private Sub frmRekisteröi_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' hakee paikallisesta tietokannasta lisenssin ja tunnuksen rekisteröintikenttiin
        If TunnusTextBox.Text = "" Or PalvelinLisenssiTarvitaan = True Then
            TunnusTextBox.Enabled = True
            OK_Button.Enabled = True
        Else
            TunnusTextBox.Enabled = False
            OK_Button.Enabled = False
        End If
        Try
            If txtSalattu.Text <> "" Then
                ' If decryption throws, the catch shows the message and the key field is left as
                ' it was.
                LisenssiTextBox.Text = des.Decrypt(txtSalattu.Text)
            End If
            If LisenssiTextBox.Text = "" Or PalvelinLisenssiTarvitaan = True Then
                LisenssiTextBox.Enabled = True
                LisenssiTextBox.ForeColor = Color.Black
            Else
                LisenssiTextBox.ForeColor = Color.White
                LisenssiTextBox.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "frmRekisteröi_Shown")
        End Try

    End Sub

    Private Sub btnPoistaLisenssi_Click(sender As Object, e As EventArgs) Handles btnPoistaLisenssi.Click
        Dim vastaus As DialogResult
        vastaus = MessageBox.Show("Haluatko varmasti poistaa lisenssin ohjelmasta?", "ValraZo", MessageBoxButtons.YesNo)
        ' DialogResult.Yes and vbYes share the value 6, so this comparison detects the Yes button.
        If vastaus = vbYes Then
            LisenssiTextBox.Text = ""
            TunnusTextBox.Text = ""
            ' The empty encrypted text is saved to the row, the registry and the settings, so the
            ' next Shown leaves the fields editable.
            txtSalattu.Text = ""
            LisenssiTextBox.ForeColor = Color.Black
            LisenssiTextBox.Enabled = True
            TunnusTextBox.Enabled = True
            OK_Button.Enabled = True
            Me.Validate()
            ' Mono's EndEdit leaves the fields' text out of the row; .NET's takes it there.
            TunnusTextBox.DataBindings(0).WriteValue()
            txtSalattu.DataBindings(0).WriteValue()
            TblYritysBindingSource.EndEdit()
            TblYritysTableAdapter.Update(Me.ValraZoDataSet.tblYritys)
            Me.ValraZoDataSet.AcceptChanges()
            SaveSetting("ValraZo", "Param", "Lisenssi", txtSalattu.Text)
            ' tallentaa lisenssin paikalliseen tietokantaan
            My.Settings.Lisenssi = txtSalattu.Text
            PalvelinLisenssiTarvitaan = False
            MessageBox.Show("Lisenssi on poistettu, tulostaminen ei ole mahdollista!")
        End If
    End Sub
End Class
