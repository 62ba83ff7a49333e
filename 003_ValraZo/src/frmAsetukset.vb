' Edits the program's stored settings in a dialog: Load fills the controls from My.Settings, and
' OK writes them back, builds the database connection string and saves. The saved user.config is
' copied into the Datapolku folder on OK and copied back over the per-user config file on Load, so
' the two are kept in step through that folder. OK also refreshes the shared variables Laskupohja,
' ConnectionStr, Quriiri and QuriiriAPI that code outside this form reads. The radio-button
' handlers switch which text boxes are editable, while the choice itself is read from the radio
' buttons only when OK is pressed.
Imports System.IO
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Reflection
Public Class frmAsetukset
    ''' <summary>
    ''' Copies the controls into My.Settings and then saves. An exception anywhere, including in the
    ''' file copy after Save, goes to the Catch, which shows the message and leaves the dialog open
    ''' with DialogResult unset.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            My.Settings.Palvelin = txtPalvelin.Text
            My.Settings.Tietokanta = txtTietokanta.Text
            My.Settings.Käyttäjätunnus = txtKäyttäjätunnus.Text
            My.Settings.Salasana = txtSalasana.Text
            My.Settings.Laskupohja = cboLaskupohja.Text
            ' Also sets the shared Laskupohja, so code outside this form sees the new value
            ' without reading settings again.
            Laskupohja = cboLaskupohja.Text

            ' CInt throws on empty or non-numeric text. The Catch then shows the error and ends
            ' the handler before Save, so nothing is saved and the dialog stays open.
            My.Settings.TyoRiveja = CInt(txtTyoRiveja.Text)
            My.Settings.OsaRiveja = CInt(txtOsaRiveja.Text)
            My.Settings.IdleTime = CInt(txtIdleTime.Text)
            My.Settings.ComPortti = txtCOM.Text
            My.Settings.SMSviesti = txtSMSviesti.Text
            My.Settings.ServerData = txtDataPath.Text
            My.Settings.BackupPath = txtBackUp.Text

            If cheKoodiEnsin.Checked = True Then
                My.Settings.KoodiEnsin = True
            Else
                My.Settings.KoodiEnsin = False
            End If
            If cheLuoXmlAutomaattisesti.Checked = True Then
                My.Settings.LuoXml = True
            Else
                My.Settings.LuoXml = False
            End If
            If chePientarvikelisa.Checked = True Then
                My.Settings.Pientarvikelisa = True
            Else
                My.Settings.Pientarvikelisa = False
            End If
            ' radValinta records which radio button was chosen. Load reads it back and treats any
            ' value other than "Paikallinen" or empty as the server choice.
            If radPaikallinen.Checked = True Then
                My.Settings.radValinta = "Paikallinen"
                ' The local choice stores the prebuilt LocalConnectionStr unchanged. The server
                ' fields are still saved above but play no part in the string.
                My.Settings("ValraZoConnectionString") = LocalConnectionStr
            Else
                My.Settings.radValinta = "Palvelin"
                ' Example: server "srv", database "db", user "u" and password "p" give "Data
                ' Source=srv;Initial Catalog=db;Persist Security Info=True;User ID=u;Password=p".
                Dim builder As New SqlConnectionStringBuilder()
                builder.DataSource = txtPalvelin.Text
                builder.InitialCatalog = txtTietokanta.Text
                ' With PersistSecurityInfo True, an opened connection still returns the password
                ' in its ConnectionString.
                builder.PersistSecurityInfo = True
                builder.UserID = txtKäyttäjätunnus.Text
                builder.Password = txtSalasana.Text
                ServerConnectionStr = builder.ConnectionString
                My.Settings("ValraZoConnectionString") = ServerConnectionStr

            End If
            ' The checkbox is inverted against the setting: checked stores HaeVaraosa = False, and
            ' Load applies the same inversion when filling the box.
            If cheHaeOsia.Checked = True Then
                My.Settings.HaeVaraosa = False
            Else
                My.Settings.HaeVaraosa = True
            End If
            ' QuriiriAPI is stored in both branches, so a key typed earlier is kept after
            ' switching to Modeemi. Quriiri and Modeemi are always set to opposite values.
            If radQuriiri.Checked = True Then
                My.Settings.Quriiri = True
                My.Settings.QuriiriAPI = txtQuriiriAPI.Text
                My.Settings.Modeemi = False
            Else
                My.Settings.Quriiri = False
                My.Settings.QuriiriAPI = txtQuriiriAPI.Text
                My.Settings.Modeemi = True
            End If

            ' Save has to run before the copy below, because FileCopy takes the file that Save has
            ' just written.
            My.Settings.Save()

            ' PerUserRoamingAndLocal gives the path of the user.config that holds user-scoped
            ' settings. The copy overwrites any earlier user.config in Datapolku.
            Dim config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
            Dim strFilePath As String = config.FilePath
            FileCopy(strFilePath, Datapolku & "\user.config")

            ' The shared variables are refreshed from the values just saved.
            ConnectionStr = My.Settings.ValraZoConnectionString
            Quriiri = My.Settings.Quriiri
            QuriiriAPI = My.Settings.QuriiriAPI
            MessageBox.Show("Sulje ohjelma että asetuksen astuvat voimaan!", "Asetukset")

            Me.DialogResult = System.Windows.Forms.DialogResult.OK

            Me.Close()
            Exit Sub

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Asetukset")
        End Try
    End Sub

    ''' <summary>
    ''' Closes without writing to My.Settings, so any edits made in the controls are dropped.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            Me.Close()
            Exit Sub

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the button becomes checked. Unchecking also raises this event with Checked
    ''' False and does nothing here, and the radPalvelin handler enables the fields instead.
    ''' </summary>
    Private Sub radPaikallinen_CheckedChanged(sender As Object, e As EventArgs) Handles radPaikallinen.CheckedChanged
        Try

            If radPaikallinen.Checked Then

                txtPalvelin.Enabled = False
                txtTietokanta.Enabled = False
                txtKäyttäjätunnus.Enabled = False
                txtSalasana.Enabled = False
                Exit Sub
            End If
        Catch
        End Try
    End Sub
    Private Sub radPalvelin_CheckedChanged(sender As Object, e As EventArgs) Handles radPalvelin.CheckedChanged

        Try
            If radPalvelin.Checked Then

                txtPalvelin.Enabled = True
                txtTietokanta.Enabled = True
                txtKäyttäjätunnus.Enabled = True
                txtSalasana.Enabled = True
                Exit Sub
            End If
        Catch
        End Try
    End Sub

    Private Sub frmAsetukset_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' Copies the file kept in Datapolku over the per-user config file, which reverses the
            ' copy made on OK. Nothing is copied when the Datapolku file is missing or the config
            ' path is empty.
            Dim config = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
            Dim strFilePath As String = config.FilePath
            If strFilePath <> "" AndAlso File.Exists(Datapolku & "\user.config") Then
                FileCopy(Datapolku & "\user.config", strFilePath)
            End If
            radPaikallinen.Checked = True
            txtPalvelin.Text = My.Settings.Palvelin
            txtTietokanta.Text = My.Settings.Tietokanta
            txtKäyttäjätunnus.Text = My.Settings.Käyttäjätunnus
            txtSalasana.Text = My.Settings.Salasana
            txtTyoRiveja.Text = My.Settings.TyoRiveja.ToString
            txtOsaRiveja.Text = My.Settings.OsaRiveja.ToString
            txtIdleTime.Text = My.Settings.IdleTime.ToString
            ' An empty setting shows "Ilman pankkisiirtoa" as the default choice.
            If My.Settings.Laskupohja = "" Then
                cboLaskupohja.Text = "Ilman pankkisiirtoa"
            Else
                cboLaskupohja.Text = My.Settings.Laskupohja
            End If
            ' An empty radValinta, as on first use, counts as the local choice.
            If My.Settings.radValinta = "Paikallinen" Or My.Settings.radValinta = "" Then
                radPaikallinen.Checked = True
                radPalvelin.Checked = False
            Else
                radPaikallinen.Checked = False
                radPalvelin.Checked = True

            End If

            ' Enablement is set directly because CheckedChanged fires only on a change. If
            ' radPaikallinen was already checked by the assignment above, checking it again raises
            ' no event.
            If radPalvelin.Checked Then
                txtPalvelin.Enabled = True
                txtTietokanta.Enabled = True
                txtKäyttäjätunnus.Enabled = True
                txtSalasana.Enabled = True
            Else
                txtPalvelin.Enabled = False
                txtTietokanta.Enabled = False
                txtKäyttäjätunnus.Enabled = False
                txtSalasana.Enabled = False
            End If
            If My.Settings.KoodiEnsin = True Then
                cheKoodiEnsin.Checked = True
            Else
                cheKoodiEnsin.Checked = False
            End If
            If My.Settings.LuoXml = True Then
                cheLuoXmlAutomaattisesti.Checked = True
            Else
                cheLuoXmlAutomaattisesti.Checked = False
            End If
            If My.Settings.Pientarvikelisa = True Then
                chePientarvikelisa.Checked = True
            Else
                chePientarvikelisa.Checked = False
            End If
            ' Same inversion as on OK: HaeVaraosa True shows the box unchecked.
            If My.Settings.HaeVaraosa = True Then
                cheHaeOsia.Checked = False
            Else
                cheHaeOsia.Checked = True
            End If
            txtCOM.Text = My.Settings.ComPortti.ToString
            txtSMSviesti.Text = My.Settings.SMSviesti.ToString
            txtBackUp.Text = My.Settings.BackupPath.ToString
            txtDataPath.Text = My.Settings.ServerData.ToString
            ' The enable states are set directly here, matching what the radQuriiri and radModeemi
            ' handlers do.
            If My.Settings.Quriiri Then
                radQuriiri.Checked = True
                txtQuriiriAPI.Enabled = True
                txtQuriiriAPI.Text = My.Settings.QuriiriAPI.ToString
                txtCOM.Enabled = False
            Else
                radQuriiri.Checked = False
                txtQuriiriAPI.Enabled = False
                txtQuriiriAPI.Text = My.Settings.QuriiriAPI.ToString
                txtCOM.Enabled = True

            End If
            ' Links.Add(0, 4, ...) makes the first four characters of the label clickable and
            ' stores the help file URI as LinkData, which LinkLabel1_LinkClicked passes to
            ' Process.Start.
            LinkLabel1.Links.Add(0, 4, "file:///" + Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" + My.Application.Info.CompanyName + "\" + My.Application.Info.AssemblyName + "\Etsi_puhelimen_modeemin_COM-portin_numero.mht")

            lnkQuriiriOhje.Links.Add(0, 19, "https://quriiri.fi/")
            lnkOhjeQU.Links.Add(0, 27, "file:///" + Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" + My.Application.Info.CompanyName + "\" + My.Application.Info.AssemblyName + "\Quriiri_ohje.pdf")

            ' Places the dialog 40 pixels right of and 60 pixels below the FrmMDIpää window.
            Me.Left = FrmMDIpää.Left + 40
            Me.Top = FrmMDIpää.Top + 60

            Exit Sub
        Catch
        End Try
    End Sub

    Private Sub btnMaksutavat_Click(sender As Object, e As EventArgs) Handles btnMaksutavat.Click
        Try
            ' Opens the payment-method form modally. This dialog waits until that form closes.
            frmMaksutavat.ShowDialog()
            Exit Sub

        Catch
        End Try
    End Sub

    Private Sub btnAsentajat_Click(sender As Object, e As EventArgs) Handles btnAsentajat.Click
        Try
            frmAsentajat.ShowDialog()
            Exit Sub

        Catch
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Process.Start(e.Link.LinkData.ToString())
            Exit Sub

        Catch ex As Exception
            MessageBox.Show("Ohje-tiedostoa ei löydy!", "Asetukset")
        End Try
    End Sub

    Private Sub btnDataPath_Click(sender As Object, e As EventArgs) Handles btnDataPath.Click
        Try
            ' Only the folder of the chosen .mdf file is kept, not the file name.
            OpenFileDialog1.Filter = "MDF Files (*.mdf*)|*.mdf"
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

                ' Example: choosing D:\Data\x.mdf stores D:\Data.
                txtDataPath.Text = Path.GetDirectoryName(OpenFileDialog1.FileName)

            End If
            Exit Sub

        Catch
        End Try
    End Sub

    Private Sub btnBackUp_Click(sender As Object, e As EventArgs) Handles btnBackUp.Click
        Try
            SaveFileDialog1.Filter = "BAK Files (*.bak*)|*.bak"

            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' The save dialog is used to pick a folder. Any file name typed in it is
                ' discarded, so D:\Backup\y.bak stores D:\Backup.
                txtBackUp.Text = Path.GetDirectoryName(SaveFileDialog1.FileName)

            End If
            Exit Sub

        Catch
        End Try
    End Sub

    Private Sub radQuriiri_CheckedChanged(sender As Object, e As EventArgs) Handles radQuriiri.CheckedChanged
        ' Reloads the saved key into the box whenever this button is checked, so a key that was
        ' edited but not saved is replaced by the stored one.
        If radQuriiri.Checked Then
            txtQuriiriAPI.Enabled = True
            txtQuriiriAPI.Text = My.Settings.QuriiriAPI.ToString
            txtCOM.Enabled = False
        End If
    End Sub

    Private Sub radModeemi_CheckedChanged(sender As Object, e As EventArgs) Handles radModeemi.CheckedChanged
        ' Also resets the key box to the saved value, as the radQuriiri handler does.
        If radModeemi.Checked Then
            txtQuriiriAPI.Enabled = False
            txtQuriiriAPI.Text = My.Settings.QuriiriAPI.ToString
            txtCOM.Enabled = True
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkQuriiriOhje.LinkClicked
        Try
            ' Opens the web link stored as LinkData in Load. A failure shows a site-not-found
            ' message.
            Process.Start(e.Link.LinkData.ToString())
            Exit Sub

        Catch ex As Exception
            MessageBox.Show("Sivustoa ei löydy!", "Asetukset")
        End Try

    End Sub

    Private Sub lnkOhjeQU_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkOhjeQU.LinkClicked

        Try
            Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" + My.Application.Info.CompanyName + "\" + My.Application.Info.AssemblyName + "\Quriiri_ohje.pdf")
        Catch ex As Exception
            MessageBox.Show("Ohje-tiedostoa ei löydy!", "Asetukset")
        End Try

    End Sub
End Class
