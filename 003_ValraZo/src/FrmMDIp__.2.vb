' Main invoicing form that prepares the database at startup, resets the screen for a new invoice,
' saves customer roles and prints invoices or receipts. Load fixes the data folder, picks a local
' or server connection, brings the schema up to date, loads base data and records the licence
' result in Perus.LisenssiOK. The print handler checks that result before opening any print form.
' State is shared through module variables such as OmNro, HaNro, MaNro, LaskuRivi, AsiakasLaji and
' EventsOn. A one-second timer closes the application after a long idle period, first saving the
' invoice if one is open.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing


Partial Public Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    Dim blnOsaSolumuokattu As Boolean = False
    Dim it As New IdleTime

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FrmMDIPää_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim doc As New XmlDocument
        Dim strLuotivirr As String
        ' Holds an extra statement to run against the local database. It stays empty for a server
        ' connection, so the check further down skips it.
        Dim SqlLisayskomento As String = ""
        ' Set only in the Catch when the user instance cannot start, and read by the second Try,
        ' which then shuts the database service down.
        Dim ladataanMonet As Boolean = False

        Try

            ' DataDirectory must be set before any connection opens, because the local connection
            ' string attaches |DataDirectory|\ValraZo.mdf. It points to the same folder as
            ' Datapolku.
            System.AppDomain.CurrentDomain.SetData("DataDirectory", Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.AssemblyName)
            ' Datapolku is the same folder as DataDirectory. Later code uses it to find the change
            ' logs and the barcode image.
            Datapolku = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.AssemblyName

            doc.Load(Application.ExecutablePath & ".manifest")
            ' Reads the version attribute from the first child of the manifest's second top-level
            ' node. A missing manifest or a different layout throws here, and the rest of this Try
            ' is skipped.
            VersioNro = doc.ChildNodes.Item(1).ChildNodes.Item(0).Attributes.GetNamedItem("version").Value

            ' GetValue returns Nothing only when the registry key itself is absent. If the key
            ' exists without a KORJAAMOSQL value, the default True comes back instead. In that
            ' case the installer is not started.
            If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Microsoft SQL Server", "KORJAAMOSQL", True) Is Nothing Then
                Dim Asennusohjelma As Process = Process.Start(Application.StartupPath & "\AsennaSQLServer.exe")
                ' Blocks until the installer exits, so the connection work below does not start
                ' before the instance can exist.
                Asennusohjelma.WaitForExit()
            End If

            LocalConnectionStr = "Data Source=.\KORJAAMOSQL;AttachDbFilename=|DataDirectory|\ValraZo.mdf;Integrated Security=True;User Instance=True"
            ServerConnectionStr = "Data Source=192.168.211.129\KORJAAMOSERVER;Initial Catalog=VALRAZO;Persist Security Info=True;User ID=sa;Password=your_password"
            PalvelinLisenssiTarvitaan = False

            ' An empty radValinta setting counts as a local database.
            If My.Settings.radValinta = "Paikallinen" Or My.Settings.radValinta = "" Then
                'Onko paikallinen vai palvelin tietokanta 

                My.Settings("ValraZoConnectionString") = LocalConnectionStr
                ' The database is named in brackets by the full path of the attached ValraZo.mdf
                ' in the per-user data folder.
                SqlLisayskomento = "ALTER DATABASE [" & Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & My.Application.Info.CompanyName & "\" & My.Application.Info.AssemblyName & "\ValraZo.mdf] SET AUTO_CLOSE ON;"
            Else
                ' Builds the server connection from the saved server, catalog, user and password
                ' settings. It replaces the default assigned above.
                ServerConnectionStr = "Data Source=" & My.Settings.Palvelin & ";Initial Catalog=" & My.Settings.Tietokanta & ";Persist Security Info=True;User ID=" & My.Settings.Käyttäjätunnus & ";Password=" & My.Settings.Salasana
                My.Settings("ValraZoConnectionString") = ServerConnectionStr

                SqlLisayskomento = ""
            End If

            If My.Settings.LuoXml = True Then
                cheLuoXml.Checked = True
            Else
                cheLuoXml.Checked = False
            End If


            If My.Settings.HaeVaraosa = False Then
                radEiHakua.Checked = True
            End If

            ' Read back after the setting was assigned in one of the branches above, so
            ' ConnectionStr holds the chosen local or server string.
            ConnectionStr = My.Settings.ValraZoConnectionString

            If SqlLisayskomento <> "" Then

                ' Only the local branch fills SqlLisayskomento, so the ALTER DATABASE statement
                ' runs only for the attached file.
                Tietokanta.PaivitaKanta("", SqlLisayskomento, "", "UusiTaulu")
            End If

            'Uuden taulun luonti
            strLuotivirr = "CREATE TABLE [tblOmatTyöt](" _
            & " [Koodi] [nvarchar](max) NULL," _
            & " [Työnimike] [nvarchar](max) NULL," _
            & " [Tuntihinta] [nvarchar](max) NULL," _
            & " [Rivi] [bigint] IDENTITY(1,1) NOT NULL" _
            & " ) ON [PRIMARY]"

            ' This call form passes an empty first argument, the SQL text second, an empty type
            ' and "UusiTaulu". These CREATE calls run on every start.
            Tietokanta.PaivitaKanta("", strLuotivirr, "", "UusiTaulu")

            strLuotivirr = "CREATE TABLE [tblOmienTöidenOsat](" _
            & " [TyöRivi] [bigint] NULL," _
            & " [OsaRivi] [bigint] NULL," _
            & " [Määrä] [decimal] (18,2) NULL," _
            & " [Rivi] [bigint] IDENTITY(1,1) NOT NULL" _
            & " ) ON [PRIMARY]"

            Tietokanta.PaivitaKanta("", strLuotivirr, "", "UusiTaulu")

            strLuotivirr = "CREATE TABLE [tblOsienTyöt](" _
            & " [OsaRivi] [bigint] NULL," _
            & " [TyöRivi] [bigint] NULL," _
            & " [Määrä] [decimal] (18,2) NULL," _
            & " [Rivi] [bigint] IDENTITY(1,1) NOT NULL" _
            & " ) ON [PRIMARY]"

            Tietokanta.PaivitaKanta("", strLuotivirr, "", "UusiTaulu")

            'Uuden kentän lisäys
            Tietokanta.PaivitaKanta("KuvaPolku", "tblVaraosaVarasto", "nvarchar(MAX)", "")
            ' The column calls pass the column name, the table name, the SQL type and an empty
            ' fourth argument. They also run on every start.
            Tietokanta.PaivitaKanta("Hälytysraja", "tblVaraosaVarasto", "nvarchar(MAX)", "")
            Tietokanta.PaivitaKanta("Tiedote", "tblYritys", "nvarchar(200)", "")
            Tietokanta.PaivitaKanta("AlvPro", "tblOsaerittely", "decimal(18,2)", "")
            Tietokanta.PaivitaKanta("YhtEiAlv", "tblOsaerittely", "decimal(18,2)", "")
            Tietokanta.PaivitaKanta("EiLaskulle", "tblTyöerittely", "nvarchar(1)", "")
            Tietokanta.PaivitaKanta("VerotonMyynti", "tblLaskut", "decimal(18,2)", "")
            Tietokanta.PaivitaKanta("Viivakoodi", "tblLaskut", "nvarchar(MAX)", "")
            Tietokanta.PaivitaKanta("AlvPro", "tblLaskut", "decimal(18,2)", "")
            Tietokanta.PaivitaKanta("YhtEiAlv", "tblTyöerittely", "decimal(18,2)", "")
            Tietokanta.PaivitaKanta("VirtuaaliViivakoodi", "tblLaskut", "nvarchar(200)", "")
            Tietokanta.PaivitaKanta("Salaus", "tblYritys", "nvarchar(20)", "")
            Tietokanta.PaivitaKanta("Portti", "tblYritys", "nvarchar(5)", "")
            Tietokanta.PaivitaKanta("MailTunnus", "tblYritys", "nvarchar(200)", "")
            Tietokanta.PaivitaKanta("Salasana", "tblYritys", "nvarchar(200)", "")
            Tietokanta.PaivitaKanta("Allekirjoitus", "tblYritys", "nvarchar(MAX)", "")
            Tietokanta.PaivitaKanta("Vastuuhenkilö", "tblYritys", "nvarchar(200)", "")
            Tietokanta.PaivitaKanta("FinvoiceID", "tblYritys", "nvarchar(20)", "")
            Tietokanta.PaivitaKanta("FinvoiceID", "tblLaskunbAsiakkaat", "nvarchar(20)", "")
            Tietokanta.PaivitaKanta("FinvoiceID", "tblAsiakkaat", "nvarchar(20)", "")
            Tietokanta.PaivitaKanta("FinvoiceMediator", "tblYritys", "nvarchar(20)", "")
            Tietokanta.PaivitaKanta("FinvoiceMediator", "tblLaskunbAsiakkaat", "nvarchar(20)", "")
            Tietokanta.PaivitaKanta("FinvoiceMediator", "tblAsiakkaat", "nvarchar(20)", "")
            ' tblOmatTyöt, tblOmienTöidenOsat and tblOsienTyöt are created earlier in this method,
            ' so their column calls come after those CREATE statements.
            Tietokanta.PaivitaKanta("Yksikkö", "tblOmatTyöt", "nvarchar(200)", "")
            Tietokanta.PaivitaKanta("Ahinta", "tblOmatTyöt", "nvarchar(200)", "")
            Tietokanta.PaivitaKanta("Rekisteritunnus", "tblAsiakkaat", "nvarchar(10)", "")
            Tietokanta.PaivitaKanta("Määrä", "tblOmienTöidenOsat", "decimal(18,2)", "")
            Tietokanta.PaivitaKanta("Määrä", "tblOsienTyöt", "decimal(18,2)", "")
            Tietokanta.PaivitaKanta("AlkuAika", "tblAjanvaraus", "nvarchar(5)", "")
            Tietokanta.PaivitaKanta("LoppuAika", "tblAjanvaraus", "nvarchar(5)", "")
            Tietokanta.PaivitaKanta("Asentaja", "tblAjanvaraus", "nvarchar(130)", "")
            ' LuoHinnasto is called before the tblHinnastot column and index calls that follow it.
            Tietokanta.LuoHinnasto()
            Tietokanta.PaivitaKanta("Viivakoodi", "tblHinnastot", "nvarchar(100)", "")
            Tietokanta.PaivitaKanta("Tuoteryhmä", "tblVaraosaVarasto", "nvarchar(200)", "")
            Tietokanta.PaivitaKanta("Hylly", "tblVaraosaVarasto", "nvarchar(200)", "")
            ' Each LuoIndeksi call names a table and one column. Five indexes are requested on the
            ' price-list and stock tables.
            Tietokanta.LuoIndeksi("tblHinnastot", "Koodi")
            Tietokanta.LuoIndeksi("tblHinnastot", "Varaosanimike")
            Tietokanta.LuoIndeksi("tblHinnastot", "Viivakoodi")
            Tietokanta.LuoIndeksi("tblVaraosaVarasto", "Koodi")
            Tietokanta.LuoIndeksi("tblVaraosaVarasto", "Varaosanimike")

            ' Base data, payment methods and mechanics are loaded only after every schema step, so
            ' they read the updated tables.
            Tietokanta.HaePerustiedot()
            Tietokanta.HaeMaksutavat()
            Tietokanta.HaeAsentajat()

            ' Uusi turns this flag off while it clears the fields and back on when done. Here it
            ' is switched on once setup has finished.
            EventsOn = True

            ' With OwnerDrawFixed the tab headers are no longer drawn by the control. They are
            ' painted through the TabControl DrawItem event.
            TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed

            ' The result is kept in Perus.LisenssiOK. BtnTulosta_Click opens no receipt or invoice
            ' form while it is False.
            If LisenssiOK() = True Then
                Perus.LisenssiOK = True
            Else
                Perus.LisenssiOK = False
                Using New Centered_MessageBox(Me)
                    MessageBox.Show("Ohjelman kokeiluaika on päättynyt. Laskun tulostaminen on estetty!", "ValraZo", MessageBoxButtons.OK)
                End Using
            End If

            Me.StartPosition = FormStartPosition.Manual
            Dim g As Screen = Screen.FromPoint(Me.Location)
            ' Centres the form in the working area of the screen that holds its current location.
            ' Example: width 1920, left 0 and form width 1201 give 359.5, which CInt rounds to
            ' 360.
            Dim x As Integer = CInt((g.WorkingArea.Width - Me.Width) / 2 + g.WorkingArea.Left)
            Dim y As Integer = CInt((g.WorkingArea.Height - Me.Height) / 2 + g.WorkingArea.Top)
            Me.StartPosition = FormStartPosition.Manual
            Me.Location = New Point(x, y)

            ' A release-notes file is copied to its _luettu name, overwriting any older copy, and
            ' then deleted. Because of this it opens in Notepad only once per new file.
            If My.Computer.FileSystem.FileExists(Muuttujat.Datapolku & "\Julkaisuversiot_muutokset.txt") Then
                My.Computer.FileSystem.CopyFile(Muuttujat.Datapolku & "\Julkaisuversiot_muutokset.txt", Muuttujat.Datapolku & "\Julkaisuversiot_muutokset_luettu.txt", True)
                My.Computer.FileSystem.DeleteFile(Muuttujat.Datapolku & "\Julkaisuversiot_muutokset.txt")
                Diagnostics.Process.Start("notepad", Muuttujat.Datapolku & "\Julkaisuversiot_muutokset_luettu.txt")
            End If

            If My.Computer.FileSystem.FileExists(Muuttujat.Datapolku & "\Betaversiot_muutokset.txt") Then
                My.Computer.FileSystem.CopyFile(Muuttujat.Datapolku & "\Betaversiot_muutokset.txt", Muuttujat.Datapolku & "\Betaversiot_muutokset_luettu.txt", True)
                My.Computer.FileSystem.DeleteFile(Muuttujat.Datapolku & "\Betaversiot_muutokset.txt")
                Diagnostics.Process.Start("notepad", Muuttujat.Datapolku & "\Betaversiot_muutokset_luettu.txt")
            End If
            ' The last backup date is stored as day.month.year with dots. The dots become slashes
            ' to match the exact d/M/yyyy pattern. A malformed value throws and ends this Try.
            Dim arvo = GetSetting("ValraZo", "Param", "Varmuuskopioitu", "1.1.2016")
            ' DateDiff counts day boundaries. More than 14 days since the stored backup triggers
            ' the reminder.
            If DateDiff(DateInterval.Day, DateTime.ParseExact(arvo.Replace(".", "/"), "d/M/yyyy", System.Globalization.DateTimeFormatInfo.InvariantInfo), DateTime.Now) > 14 Then
                ' Pending window messages are processed before the top-most question box appears.
                Application.DoEvents()
                Using New Centered_MessageBox(Me)
                    If clsTopMostMessageBox.Show("ValraZo", "Olisiko aika tehdä varmuuskopiointi?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        TietokannanVarmuuskopiointiToolStripMenuItem_Click(Me, e)
                    End If
                End Using
            End If

            ' Adds the current VAT percentage as a choice in the part VAT box. Uusi later sets the
            ' box text to the same value.
            cboOsanALV.Items.Add(Perus.ALVpro.ToString)

        Catch ex As Exception
            ' A failed user-instance start is recognised by the exception message prefix, compared
            ' ordinally. Any other error is only shown, and loading carries on to the timer.
            If ex.Message.StartsWith("Failed to generate a user instance", StringComparison.Ordinal) Then
                ladataanMonet = True
            Else
                ladataanMonet = False
                clsTopMostMessageBox.Show("frmMDIPää_Load", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try

        Try
            ' Recovery ends every sqlservr process and deletes the KORJAAMOSQL user-instance data
            ' under the local application data folder. The program then terminates with End, so
            ' the timer below never starts.
            If ladataanMonet Then
                Dim appPath = Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
                Dim processes As Process() = Process.GetProcessesByName("sqlservr")
                For Each p As Process In processes
                    p.StartInfo.Verb = "runas"
                    p.Kill()
                Next
                Directory.Delete(appPath & "\Microsoft\Microsoft SQL Server Data\KORJAAMOSQL", True)
                clsTopMostMessageBox.Show("frmMDIPää_Load", "Tietokantapalvelu piti sulkea. Käynnistä ohjelma uudelleen.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End
            End If
        Catch
            ' Any failure during that recovery also ends the program, with a restart message.
            clsTopMostMessageBox.Show("frmMDIPää_Load", "Ongelma yhteydessä Tietokantapalveluun. Käynnistä ohjelma uudelleen.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End
        End Try

        ' The timer checks idle time once per second.
        Timer1.Interval = 1000 '1 sec. 
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The IdleTime setting is in hours. A value of 2 means the application exits after more
        ' than 7200 idle seconds.
        If it.IdleSeconds > (CInt(My.Settings("IdleTime")) * 3600) Then
            ' The timer is stopped first, so no further tick arrives while the save and exit run.
            Timer1.Enabled = False
            ' The invoice is saved only when one is open, which means LaskuRivi is above zero.
            ' Otherwise the application exits straight away.
            If LaskuRivi > 0 Then
                BtnTallennaLasku_Click(sender, e)
            End If
            Application.Exit()
        End If
    End Sub

    Private Sub CreateShortCut()
    End Sub

    ''' <summary>
    ''' Saves each customer role that has a number above zero, in the order owner, holder, payer.
    ''' AsiakasLaji is set just before each TallennaAsiakas call and ends as the last saved role. An
    ''' exception stops the remaining saves.
    ''' </summary>
    Private Sub BtnTallennaAsiakas_Click(sender As Object, e As EventArgs) Handles btnTallennaAsiakas.Click
        Try
            'Omistajan tallennus
            If OmNro > 0 Then
                AsiakasLaji = "Omistaja"
                TallennaAsiakas(OmNro.ToString)
            End If
            'Haltija tallennus
            If HaNro > 0 Then
                AsiakasLaji = "Haltija"
                TallennaAsiakas(HaNro.ToString)
            End If
            'Maksaja tallennus
            If MaNro > 0 Then
                AsiakasLaji = "Maksaja"
                TallennaAsiakas(MaNro.ToString)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnTallennaAsiakas_Click")
        End Try


    End Sub

    Private Sub TietojaOhjelmastaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TietojaOhjelmastaToolStripMenuItem.Click
        frmTietoja.ShowDialog()
    End Sub

    Private Sub AsiakasrekisteriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AsiakasrekisteriToolStripMenuItem.Click
        frmAsiakasRekisteri.ShowDialog()


    End Sub

    Private Sub BtnHaeAsiakas_Click(sender As Object, e As EventArgs) Handles btnHaeAsiakas.Click
        ' The chooser dialog is opened with AsiakasLaji set to the owner role.
        AsiakasLaji = "Omistaja"
        frmValitseAsiakas.ShowDialog()
    End Sub


    Private Sub YrityksenTiedotToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YrityksenTiedotToolStripMenuItem.Click
        frmYritys.ShowDialog()
    End Sub

    Private Sub NewToolStripButton_Click(sender As Object, e As EventArgs) Handles NewToolStripButton.Click
        Call Uusi(sender, e)

    End Sub

    ''' <summary>
    ''' Public so that other code can start a new invoice. The toolbar's New button also calls it.
    ''' </summary>
    Public Sub Uusi(sender As Object, e As EventArgs)

        Try

            If Muuttujat.Tallentamatta = True Then
                ' Answering No, or answering Yes while LaskuRivi is 0, discards the unsaved
                ' invoice, because Tallentamatta is cleared just after.
                If MessageBox.Show("Laskua ei ole tallennettu, Tallennetaanko?", "Uusi", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    If LaskuRivi > 0 Then
                        BtnTallennaLasku_Click(sender, e)
                    End If
                End If
            End If

            Muuttujat.Tallentamatta = False
            ' EventsOn stays False while the fields below are reset, and becomes True again near
            ' the end.
            EventsOn = False

            OmNro = 0
            HaNro = 0
            MaNro = 0
            Laskunro = 0
            LaskuRivi = 0

            Rekisteritunnus = ""
            Auto.Rivi = 0

            ' Base data is reloaded for each new invoice.
            Tietokanta.HaePerustiedot()
            txtRekisteritunnus.Text = ""
            txtMerkki.Text = ""
            txtMalli.Text = ""
            txtVuosimalli.Text = ""
            txtHuom.Text = ""
            txtKm.Text = ""

            LaskuHaettu = False

            ' The three customer-number boxes reset to "0", matching the zeroed OmNro, HaNro and
            ' MaNro.
            txtAsiakasnumero.Text = "0"
            txtAsiakkaanNimi.Text = ""
            txtLaskutusosoite.Text = ""
            txtPostinumero.Text = ""
            txtPostitoimipaikka.Text = ""
            txtPuhelin.Text = ""
            txtGSM.Text = ""
            txtSähköpostiosoite.Text = ""
            txtYtunnus.Text = ""

            txtMaAsiakasnumero.Text = "0"
            txtMaNimi.Text = ""
            txtMaOsoite.Text = ""
            txtMaPostinumero.Text = ""
            txtMaPtp.Text = ""
            txtMaPuhelin.Text = ""
            txtMaGsm.Text = ""
            txtMaSähköposti.Text = ""
            txtMaYtunnus.Text = ""

            txtHaAsiakasnumero.Text = "0"
            txtHaNimi.Text = ""
            txtHaOsoite.Text = ""
            txtHaPostinumero.Text = ""
            txtHaPtp.Text = ""
            txtHaPuhelin.Text = ""
            txtHaGsm.Text = ""
            txtHaSähköposti.Text = ""
            txtHaYtunnus.Text = ""

            optOm.Checked = True
            btnHaeAsiakas.Enabled = True
            btnUusiAsiakas.Enabled = True
            btnUusiHa.Enabled = True
            btnUusiMa.Enabled = True

            btnHaeHa.Enabled = True
            btnHaeMa.Enabled = True

            btnMuutaTallennaOM.Text = "Muokkaa"
            btnMuutaTallennaHA.Text = "Muokkaa"
            btnMuutaTallennaMA.Text = "Muokkaa"

            ' Every customer field is locked again, and the three edit buttons read "Muokkaa"
            ' until a customer is edited or created.
            txtAsiakasnumero.Enabled = False
            txtAsiakkaanNimi.Enabled = False
            txtLaskutusosoite.Enabled = False
            txtPostinumero.Enabled = False
            txtPostitoimipaikka.Enabled = False
            txtPuhelin.Enabled = False
            txtGSM.Enabled = False
            txtSähköpostiosoite.Enabled = False
            txtYtunnus.Enabled = False


            txtMaAsiakasnumero.Enabled = False
            txtMaNimi.Enabled = False
            txtMaOsoite.Enabled = False
            txtMaPostinumero.Enabled = False
            txtMaPtp.Enabled = False
            txtMaPuhelin.Enabled = False
            txtMaGsm.Enabled = False
            txtMaSähköposti.Enabled = False
            txtMaYtunnus.Enabled = False

            txtHaAsiakasnumero.Enabled = False
            txtHaNimi.Enabled = False
            txtHaOsoite.Enabled = False
            txtHaPostinumero.Enabled = False
            txtHaPtp.Enabled = False
            txtHaPuhelin.Enabled = False
            txtHaGsm.Enabled = False
            txtHaSähköposti.Enabled = False
            txtHaYtunnus.Enabled = False

            'Työerittelyn tyhjennys
            TyöerittelyDataGridView.Rows.Clear()
            cheTyöAlv.Checked = False
            cheLaskutuslisä.Checked = False
            txtSelite.Text = ""
            txtMäärä.Text = "0"
            txtAHinta.Text = "0"
            txtAlennus.Text = "0"
            txtYhteensä.Text = "0"
            ' Default units: hours for work lines and pieces for part lines.
            txtYksikkö.Text = "h"
            cheEiLaskulle.Checked = False

            'Osaerittelyn tyhjennys
            OsaerittelyDataGridView.Rows.Clear()
            cheOsaAlv.Checked = False
            chePientarvike.Checked = False
            EkaOsa = True

            txtOsaNimike.Text = ""
            txtOsaMäärä.Text = "0"
            txtOsaHinta.Text = "0"
            txtOsaAle.Text = "0"
            ' The VAT box, the invoice VAT field and Lasku.AlvPro all start from Perus.ALVpro.
            cboOsanALV.Text = Perus.ALVpro.ToString
            txtOsaYhteensä.Text = "0"
            txtOsaYksikkö.Text = "kpl"

            cheValmisLaskutettavaksi.Checked = False
            ' Printing starts disabled for a new invoice.
            btnTulosta.Enabled = False

            'Laskun loppu kenttien tyhjennys
            txtLaskunPäivä.Text = ""
            txtLaskunumero.Text = ""
            txtViitenro.Text = ""
            txtLaskunPäivä.Text = ""
            txtEräpäivä.Text = ""
            txtAsiakasviite.Text = ""
            txtTyötYhteensä.Text = "0"
            txtOsaRivitYhteensä.Text = "0"
            txtOsaLaskuYhteensä.Text = "0"
            txtTyöRivitYhteensä.Text = "0"
            txtOsatYhteensä.Text = "0"
            txtLaskuYhteensä.Text = "0"
            txtLaskunAlvPro.Text = Perus.ALVpro.ToString
            Lasku.AlvPro = Perus.ALVpro
            txtOsatYhteensä_eur.Text = "0"
            txtTyötYhteensä_eur.Text = "0"
            txtYhteensä_eur.Text = "0"
            txtALV.Text = "0"
            cheALV0.Checked = False
            TabControl1.Visible = True
            TabControl1.SelectedTab = tabAuto

            Me.Text = "Lastu - Uusi, tallentamaton"
            EventsOn = True

            txtRekisteritunnus.Focus()
            ' Enter now triggers btnAutoSeuraava while the vehicle tab is active.
            AcceptButton = btnAutoSeuraava

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Uusi")
        End Try

    End Sub

    Private Sub BtnUusiAsiakas_Click(sender As Object, e As EventArgs) Handles btnUusiAsiakas.Click

        Try

            ' Acts only when the owner fields are locked, so a click while a customer is already
            ' being edited does nothing.
            If txtAsiakkaanNimi.Enabled = False Then

                AsiakasLaji = "Omistaja"
                ' UusiOM marks the owner as new. The customer-number box is not cleared here,
                ' unlike the other owner fields.
                UusiOM = True

                txtAsiakkaanNimi.Text = ""
                txtLaskutusosoite.Text = ""
                txtPostinumero.Text = ""
                txtPostitoimipaikka.Text = ""
                txtPuhelin.Text = ""
                txtGSM.Text = ""
                txtSähköpostiosoite.Text = ""
                txtYtunnus.Text = ""

                LisääAsiakas()
                txtYtunnus.Enabled = True
                txtAsiakkaanNimi.Enabled = True
                txtLaskutusosoite.Enabled = True
                txtPostinumero.Enabled = True
                txtPostitoimipaikka.Enabled = True
                txtPuhelin.Enabled = True
                txtGSM.Enabled = True
                txtSähköpostiosoite.Enabled = True
                ' The edit button now reads "Tallenna". Search and New are disabled so a second
                ' customer cannot be started during entry.
                btnMuutaTallennaOM.Text = "Tallenna"

                btnHaeAsiakas.Enabled = False
                btnUusiAsiakas.Enabled = False
                txtAsiakkaanNimi.Select()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnUusiAsiakas_Click")
        End Try
    End Sub

    Private Sub BtnTulosta_Click(sender As Object, e As EventArgs) Handles btnTulosta.Click

        ' The invoice is saved before the Finvoice XML is built from LaskuRivi, so the XML uses
        ' the stored invoice.
        BtnTallennaLasku_Click(sender, e)
        If cheLuoXml.Checked = True Then
            XmlModule.LuoFinvoiceXML(LaskuRivi.ToString)
        End If


        Try

            ' A payment barcode is produced only when the company IBAN starts with "FI", compared
            ' case-sensitively. An IBAN shorter than two characters throws and lands in the Catch.
            If Perus.IBAN.Substring(0, 2).ToString = "FI" Then
                txtViivakoodi.Text = LaskunViivakoodi(txtEräpäivä.Text, txtYhteensä_eur.Text, txtViitenro.Text.Replace(" ", ""))
            Else
                txtViivakoodi.Text = ""
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "btnTulosta_Click")

            ' After an error the barcode image file is removed if it exists.
            If File.Exists(Muuttujat.Datapolku & "\Viivakoodit\Pankkikoodi.png") Then
                Kill(Muuttujat.Datapolku & "\Viivakoodit\Pankkikoodi.png")
            End If

        Finally
            ' The second save runs after txtViivakoodi has been filled or cleared.
            BtnTallennaLasku_Click(sender, e)
            ' Cash, debit card and credit card payments print a receipt. Every other payment
            ' method prints an invoice.
            If cboMaksutapa.Text = "Käteinen" Or cboMaksutapa.Text = "Pankkikortti" Or cboMaksutapa.Text = "Luottokortti" Then
                If Perus.LisenssiOK = True Then
                    frmTulostaKuittiUusi.ShowDialog()

                End If

            Else

                If Perus.LisenssiOK = True Then
                    ' strLaskuOtsikko sets the document heading, a payment reminder or an ordinary
                    ' invoice. Laskupohja chooses between the form without a bank transfer slip
                    ' and the form with one.
                    If cheMaksuhuomautus.Checked = True Then
                        strLaskuOtsikko = "MAKSUHUOMAUTUS"
                    Else
                        strLaskuOtsikko = "LASKU"
                    End If
                    If Laskupohja = "Ilman pankkisiirtoa" Then
                        frmTuloasta_LaskuALVerittely.ShowDialog()

                    Else
                        frmTulostaPankkisiirto_ALVerit.ShowDialog()
                    End If

                    ' The reminder box is cleared after printing, so the next print defaults to an
                    ' ordinary invoice.
                    cheMaksuhuomautus.Checked = False

                End If

            End If


        End Try


    End Sub

    ''' <summary>
    ''' For every table that has errors, writes each column name with that row's column error to the
    ''' console, including empty ones. Each error row is then cleared. A table with no error rows
    ''' writes nothing.
    ''' </summary>
    Private Sub PrintAllErrs(dataSet As DataSet)

        Dim table As DataTable
        For Each table In dataSet.Tables
            If table.HasErrors = True Then
                Dim rows() As DataRow = table.GetErrors
                Dim j As Integer
                For j = 0 To rows.GetUpperBound(0)
                    Dim col As DataColumn
                    For Each col In table.Columns
                        Console.WriteLine("{0} {1}", col.ColumnName, rows(j).GetColumnError(col))
                    Next col
                    ' Clearing the row errors means a second call does not print the same errors
                    ' again.
                    rows(j).ClearErrors()
                Next
            End If
        Next
    End Sub


    Private Sub BtnSeuraava_Click(sender As Object, e As EventArgs) Handles btnSeuraava.Click
        ' Moves to the work lines tab and makes btnLisääTallenna the Enter button, taking over
        ' from btnAutoSeuraava, which Uusi set.
        TabControl1.SelectedTab = tabTyoErittely
        AcceptButton = btnLisääTallenna
    End Sub
End Class
