Imports System.Net.Mail
Imports Microsoft.Reporting.WinForms

Public Class frmMail

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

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

        ' Load only warns about a missing server, so sending is blocked here.
        If Perus.SMTP = "" Then
            MessageBox.Show("SMTP-palvelimen osoite puuttuu!", "Varoitus")
            Exit Sub
        End If

        Dim mMailMessage As MailMessage = Nothing
        Dim mSmtpClient As SmtpClient = Nothing
        Dim Liite As System.Net.Mail.Attachment = Nothing
        Try

            mMailMessage = New MailMessage()
            mSmtpClient = New SmtpClient(Perus.SMTP, CInt(Perus.Portti))

            Cursor.Current = Cursors.WaitCursor

            mMailMessage.From = New MailAddress(txtFrom.Text)
            ' Address format errors surface here as exceptions and are shown by the catch below.
            mMailMessage.To.Add(txtTo.Text)
            mMailMessage.Subject = txtHeader.Text
            mMailMessage.Body = txtBody.Text

            Liite = New System.Net.Mail.Attachment(txtLiite.Text) 'Liitteen nimi ja polku
            mMailMessage.Attachments.Add(Liite)

            mSmtpClient.Port = CInt(Perus.Portti)

            ' Credentials and SSL are used only when the setting is exactly "SSL salattu";
            ' otherwise the client sends without credentials.
            If Perus.Salaus = "SSL salattu" Then
                mSmtpClient.Host = Perus.SMTP
                mSmtpClient.Credentials = New System.Net.NetworkCredential(Perus.MailTunnus, Perus.Salasana)
                mSmtpClient.EnableSsl = True
            End If

            mSmtpClient.Send(mMailMessage)

            Cursor.Current = Cursors.Default

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "OK_Button_Click")

        Finally
            ' Releases the lock on the PDF, whether or not the send succeeded, so the next invoice
            ' can delete and rewrite it.
            If Liite IsNot Nothing Then Liite.Dispose() 'Poistaa liitteeseen syntyvät lukitukset
            If mMailMessage IsNot Nothing Then mMailMessage.Dispose()
            If mSmtpClient IsNot Nothing Then mSmtpClient.Dispose()
        End Try

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The invoice is saved with its own barcode first, so that the report shows it as saved.
        ' Spaces are stripped from the reference number before it goes into the barcode; the due
        ' date and total are passed as they appear on screen.
        FrmMDIpää.txtViivakoodi.Text = YleisetApurit.LaskunViivakoodi(FrmMDIpää.txtEräpäivä.Text, FrmMDIpää.txtYhteensä_eur.Text, FrmMDIpää.txtViitenro.Text.Replace(" ", ""))

        Cursor.Current = Cursors.WaitCursor
        Tietokanta.TallennaLasku(Lasku.LaskuRivi.ToString)
        ' The "OM" customer is always linked; "HA" and "MA" are linked only when a name is shown
        ' and the number is positive.
        Tietokanta.LisääLaskunAsiakas(Lasku.LaskuRivi.ToString, "OM")
        If FrmMDIpää.txtHaNimi.Text <> "" And Asiakas.HaNro > 0 Then Tietokanta.LisääLaskunAsiakas(Lasku.LaskuRivi.ToString, "HA")
        If FrmMDIpää.txtMaNimi.Text <> "" And Asiakas.MaNro > 0 Then Tietokanta.LisääLaskunAsiakas(Lasku.LaskuRivi.ToString, "MA")
        Tietokanta.LisääLaskunAuto(Lasku.LaskuRivi.ToString, Auto.Rivi.ToString)

        Me.tblAsiakkaatTableAdapter.Fill(Me.ValraZoDataSet.tblAsiakkaat)
        ' These tables are filtered by the current invoice row and must be filled before
        ' RefreshReport and Render read them.
        Me.tblLaskutTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblLaskut, Lasku.LaskuRivi)
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
        Me.tblTyöerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblTyöerittely, Lasku.LaskuRivi)
        Me.tblAutotTableAdapter.Fill(Me.ValraZoDataSet.tblAutot)
        Me.tblOsaerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblOsaerittely, Lasku.LaskuRivi)
        Me.tblLaskunbAsiakkaatTableAdapter.FillByMA(Me.ValraZoDataSet.tblLaskunbAsiakkaat, Lasku.LaskuRivi, Asiakas.MaNro)
        Me.tblLaskunAutotTableAdapter.Fill(Me.ValraZoDataSet.tblLaskunAutot, Lasku.LaskuRivi, Auto.Rivi)

        ' Images referenced by path in the report are not loaded unless this is enabled.
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.RefreshReport()

        'PDF-tulostukset. Muutin Lasku.rdlc resurssi projektin Lasku_uusi.rdlc resurssi projektiksi.
        Dim PDFdata As Byte()

        Try

            'PDF file
            Dim deviceInfo As String = "<DeviceInfo>" & _
             "  <OutputFormat>PDF</OutputFormat>" & _
             "  <PageWidth>8.27in</PageWidth>" & _
             "  <PageHeight>11.69in</PageHeight>" & _
             "  <MarginTop>0.25in</MarginTop>" & _
             "  <MarginLeft>0.4in</MarginLeft>" & _
             "  <MarginRight>0in</MarginRight>" & _
             "  <MarginBottom>0.25in</MarginBottom>" & _
             "  <EmbedFonts>None</EmbedFonts>" & _
             "</DeviceInfo>"
            Dim mimeType As String = ""
            Dim encoding As String = ""
            Dim fileNameExtension As String = ""
            Dim streams As String() = Nothing
            Dim warnings As Warning() = Nothing

            ' The render result goes to a fixed file, which is deleted first. If rendering or
            ' writing fails, the error is shown.
            Dim tmpPdfFile As String = Muuttujat.Datapolku & "\Lasku_liite.pdf"

            If System.IO.File.Exists(tmpPdfFile) Then System.IO.File.Delete(tmpPdfFile)

            'Hiirtä ei tule, jos Lasku.rdlc resurssi rivi "PageHeader"  <Visibility><Hidden> väliaikaisesti poistettu
            'tai poistaa Lasku.rdlc resurssista Lasku_uusi.rdlc resurssiin lisätyt "PageHeader" ja "PageFooter" property-asetus "RepeatOnNewPage" = True,
            'jos se nyt on tehty.

            PDFdata = ReportViewer1.LocalReport.Render("PDF", deviceInfo, mimeType, encoding, fileNameExtension, streams, warnings)

            ' FileMode.Create truncates any existing file.
            Dim FS As New IO.FileStream(tmpPdfFile, IO.FileMode.Create)
            FS.Write(PDFdata, 0, PDFdata.Length)
            FS.Flush()
            FS.Close()

        Catch ex As Exception

            MessageBox.Show(ex.Message, "frmMail_Load")

        End Try

        Cursor.Current = Cursors.Default

        txtFrom.Text = Perus.Sähköposti.ToString

        txtTo.Text = FrmMDIpää.txtMaSähköposti.Text

        txtHeader.Text = "Lasku"

        txtLiite.Text = Muuttujat.Datapolku & "\Lasku_liite.pdf"
        txtBody.Text = Perus.Allekirjoitus.ToString

        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

        If Perus.SMTP = "" Then
            MessageBox.Show("SMTP-palvelimen osoite puuttuu!" & Environment.NewLine & "Lisää palvelin perustietoihin.", "Varoitus")
            Exit Sub
        End If

    End Sub

End Class
