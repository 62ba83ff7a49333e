' Sends one SMS from a dialog, either as an email through an SMTP client or through a serial COM
' port, depending on the shared Quriiri flag. On load, the form fills the recipient and the
' message from the main form's fields, shared settings and a saved template whose bracketed
' placeholders are replaced. OK checks that a recipient is present and then sends by the chosen
' path. The labels showing the character count and the message count update whenever the body
' changes.
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Mail

Public Class frmSMS
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' Load assigns this only when the ComPortti setting is non-empty, so otherwise it stays
    ''' Nothing.
    ''' </summary>
    Private strPortti As String
    Private SerialPort As New SerialPort()
    Dim CR As String
#Enable Warning BC42105 ' Function doesn't return a value on all code paths


    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        If txtTo.Text = "" Then
            MessageBox.Show("Vastaanottaja puuttuu!", "Varoitus")
            txtTo.Select()
        Else

            ' The recipient's number plus the gateway domain becomes the mail address, QuriiriAPI
            ' becomes the subject, and the body is the SMS text.
            If Quriiri = True Then
                Try
                    Dim MySMS As New MailMessage
                    Dim MyClient As New SmtpClient(SMTP, CInt(Portti))
                    Cursor.Current = Cursors.WaitCursor
                    MySMS.From = New MailAddress(Sähköposti.ToString)
                    MySMS.To.Add(txtTo.Text & "@smsapi.quriiri.fi")
                    MySMS.Subject = QuriiriAPI
                    MySMS.Body = txtBody.Text
                    MyClient.Port = CInt(Portti)

                    ' Login and SSL are set only when Perus.Salaus matches this exact string.
                    If Perus.Salaus = "SSL salattu" Then
                        MyClient.Host = SMTP
                        MyClient.Credentials = New System.Net.NetworkCredential(MailTunnus, Salasana)
                        MyClient.EnableSsl = True
                    End If
                    MyClient.Send(MySMS)
                    Cursor.Current = Cursors.Default
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    MessageBox.Show("Viesti lähetetty", "OK_Button_Click")
                    Me.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "OK_Button_Click")
                End Try
            Else
                'Send using com port
                Dim Port As New SMS.SMSCOMMS(strPortti)
                Port.Open()
                Port.SendSMS(txtTo.Text, txtBody.Text)
                Port.Close()
            End If
        End If
    End Sub
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Rek As String = FrmMDIpää.txtRekisteritunnus.Text
        Dim Merkki As String = FrmMDIpää.txtMerkki.Text
        Dim Malli As String = FrmMDIpää.txtMalli.Text
        Dim Yritys As String = Perus.Yritys
        Dim Vastuu As String = Perus.Vastuu
        Dim Teksti As String = My.Settings.SMSviesti.ToString
        ' For example, a setting of "3" gives "COM3", and CInt throws on a non-numeric setting.
        If My.Settings.ComPortti.ToString <> "" Then strPortti = "COM" & CInt(My.Settings.ComPortti.ToString)

        ' An empty number or one starting with + is copied unchanged. Otherwise the first
        ' character is replaced, so 0401234567 becomes +358401234567.
        If FrmMDIpää.txtMaGsm.Text = "" OrElse FrmMDIpää.txtMaGsm.Text.Substring(0, 1) = "+" Then
            txtTo.Text = FrmMDIpää.txtMaGsm.Text
        Else
            txtTo.Text = "+358" & FrmMDIpää.txtMaGsm.Text.Substring(1)
        End If
        ' Textin vastaava kohta vaihdetaan
        Teksti = Teksti.Replace("[rekkari]", Rek)
        Teksti = Teksti.Replace("[merkki]", Merkki)
        Teksti = Teksti.Replace("[malli]", Malli)
        Teksti = Teksti.Replace("[yritys]", Yritys)
        Teksti = Teksti.Replace("[vastuuhenkilö]", Vastuu)
        txtBody.Text = Teksti

        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

        If My.Settings.ComPortti.ToString = "" Then MessageBox.Show("COM-portin tiedot puuttuu!" & Environment.NewLine &
                "Lisää portti perustietoihin.", "Varoitus")
    End Sub

    Private Sub txtBody_TextChanged(sender As Object, e As EventArgs) Handles txtBody.TextChanged
        lblMerkit.Text = "Merkkejä " & txtBody.Text.Length.ToString & " kpl  (max.160 merkkiä/tekstiviesti)"
        ' Length divided by 160 is a Double, so 161 characters give 2 messages and an empty body
        ' gives 0.
        lblSMSkpl.Text = "Tekstiviestien lkm:  " & Math.Ceiling(txtBody.Text.Length / 160).ToString
    End Sub
End Class
