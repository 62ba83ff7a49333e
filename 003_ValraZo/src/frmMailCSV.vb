' Emails a generated CSV file as an attachment. On load the form fills the sender, subject and
' attachment path from shared settings and warns if no SMTP server is set. OK checks the fields,
' builds the message and sends it through the configured server, port and optional SSL login. A
' successful send closes the dialog with OK; Cancel closes it with Cancel.
Imports System.Net.Mail

Public Class frmMailCSV

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Checks run in order: recipient, sender, server. The first empty one stops the send, and
        ' the first two move focus to that field.
        If txtTo.Text = "" Then
            MessageBox.Show("Vastaanottaja puuttuu!", "Varoitus")
            txtTo.Select()
            Exit Sub
        End If

        If txtFrom.Text = "" Then
            MessageBox.Show("Lähettäjä puuttuu!", "Varoitus")
            txtFrom.Select()
            Exit Sub
        End If

        If SMTP = "" Then
            MessageBox.Show("SMTP-palvelimen osoite puuttuu!", "Varoitus")
            Exit Sub
        End If

        Dim uusi_viesti As MailMessage = Nothing
        Dim vie As SmtpClient = Nothing
        ' Any failure, such as a bad address, a missing attachment file or a server error, is
        ' shown in a message box and the dialog stays open for another try.
        Try
            ' luo uusi sähköposti
            uusi_viesti = New MailMessage()
            vie = New SmtpClient(SMTP)

            'lisää lähettäjä
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            uusi_viesti.From = New MailAddress(txtFrom.Text)

            'lisää vastaanottaja
            uusi_viesti.To.Add(txtTo.Text)

            'lisää aihe
            uusi_viesti.Subject = txtHeader.Text

            'lisää itse sanoma
            uusi_viesti.Body = txtBody.Text

            'lisää liite
            Dim liite As New Attachment(txtLiite.Text)
            uusi_viesti.Attachments.Add(liite)

            ' määrittele palvelin
            vie.Port = CInt(Portti)

            ' Määritellään salataanko vai ei
            If Perus.Salaus = "SSL salattu" Then
                vie.Host = SMTP
                vie.Credentials = New Net.NetworkCredential(MailTunnus, Salasana)
                vie.EnableSsl = True
            End If

            ' lähetä viesti
            vie.Send(uusi_viesti)
            System.Windows.Forms.Cursor.Current = Cursors.Default

            DialogResult = DialogResult.OK
            Me.Close()
            liite.Dispose()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "OK_Button_Click")
        Finally
            ' Disposing the message also releases its attachment file.
            If uusi_viesti IsNot Nothing Then uusi_viesti.Dispose()
            If vie IsNot Nothing Then vie.Dispose()
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFrom.Text = Sähköposti.ToString
        txtTo.Text = ""
        ' The subject joins CSVkuu and CSVvuosi with a slash between them.
        txtHeader.Text = "Kuukauden " & CSVkuu & "/" & CSVvuosi & " laskut"
        txtLiite.Text = CSVpolku
        Me.Left = My.Forms.FrmMDIpää.Left + 40
        Me.Top = My.Forms.FrmMDIpää.Top + 60
        ' Loading still completes; OK will refuse to send until a server is set.
        If SMTP = "" Then
            MessageBox.Show("SMTP-palvelimen osoite puuttuu!" & Environment.NewLine & "Lisää palvelin perustietoihin.", "Varoitus")
        End If
    End Sub

End Class
