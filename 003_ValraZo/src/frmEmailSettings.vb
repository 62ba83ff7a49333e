''' <summary>
''' Shows an email settings dialog that loads stored values on open and saves them through
''' Tietokanta only after validation, closing with OK; Cancel closes without saving. Validation
''' always requires a server address, and requires a username and password only for the SSL method.
''' The shared flag Muuttujat.SaaNayttaa controls the show-password checkbox: it is true only while
''' the password box holds text typed after the form loaded, so a stored password is never unmasked.
''' </summary>
Public Class frmEmailSettings

    Private Sub btnTallenna_Click(sender As Object, e As EventArgs) Handles btnTallenna.Click
        If txtSMTP.Text = "" Then

            MessageBox.Show("Palvelimen osoite puuttuu!", "Varoitus")
            txtSMTP.Select()
            Exit Sub
        End If

        ' The exact combo text "SSL salattu" is the only choice that requires credentials; any
        ' other text saves without them.
        If cboTapa.Text = "SSL salattu" Then

            If txtTunnus.Text = "" Then

                MessageBox.Show("Käyttäjätunnus puuttuu!", "Varoitus")
                txtTunnus.Select()
                Exit Sub
            End If

            If txtSalasana.Text = "" Then

                MessageBox.Show("Salasana puuttuu!", "Varoitus")
                txtSalasana.Select()
                Exit Sub
            End If

        End If

        ' Reached only after every check passes; DialogResult OK lets the caller tell a save from
        ' a cancel.
        Tietokanta.TallennaEmailSettings()
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnPeruuta_Click(sender As Object, e As EventArgs) Handles btnPeruuta.Click

        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmEmailSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Tietokanta.HaeEmailSettings()
        ' Cleared after HaeEmailSettings so that any password text set while loading cannot allow
        ' the stored password to be unmasked.
        Muuttujat.SaaNayttaa = False
        Dim ToolTip As ToolTip = New ToolTip()

        ToolTip.ToolTipTitle = "Näytä salasana"
        ToolTip.UseFading = True
        ToolTip.UseAnimation = True
        ToolTip.IsBalloon = True
        ToolTip.ShowAlways = True
        ToolTip.InitialDelay = 1
        ToolTip.ReshowDelay = 5
        ToolTip.SetToolTip(cheNaytaSalasana, "Salasanan näyttäminen on sallittu vain sen syöttämisen yhteydessä")

    End Sub

    Private Sub btnGmail_Click(sender As Object, e As EventArgs) Handles btnGmail.Click
        frmGmailOhje.ShowDialog()
    End Sub

    Private Sub cheNaytaSalasana_CheckedChanged(sender As Object, e As EventArgs) Handles cheNaytaSalasana.CheckedChanged
        If txtSalasana.Text.Length = 0 Then
            Muuttujat.SaaNayttaa = False
        End If

        ' Unmasks only if the box is checked and the password was edited; a stored password or an
        ' emptied box stays masked as "*".
        If cheNaytaSalasana.Checked = True And Muuttujat.SaaNayttaa = True Then

            txtSalasana.PasswordChar = Nothing

        Else

            txtSalasana.PasswordChar = "*"

        End If

    End Sub

    Private Sub txtSalasana_TextChanged(sender As Object, e As EventArgs) Handles txtSalasana.TextChanged

        If txtSalasana.Text.Length > 0 Then
            ' Any edit that leaves text allows unmasking; clearing the box withdraws it.
            Muuttujat.SaaNayttaa = True
        Else
            Muuttujat.SaaNayttaa = False
        End If

    End Sub
End Class
