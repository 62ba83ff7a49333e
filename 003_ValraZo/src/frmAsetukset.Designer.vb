<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAsetukset
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAsetukset))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnBackUp = New System.Windows.Forms.Button()
        Me.btnDataPath = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDataPath = New System.Windows.Forms.TextBox()
        Me.txtBackUp = New System.Windows.Forms.TextBox()
        Me.txtSalasana = New System.Windows.Forms.TextBox()
        Me.txtKäyttäjätunnus = New System.Windows.Forms.TextBox()
        Me.txtTietokanta = New System.Windows.Forms.TextBox()
        Me.txtPalvelin = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.radPalvelin = New System.Windows.Forms.RadioButton()
        Me.radPaikallinen = New System.Windows.Forms.RadioButton()
        Me.cboLaskupohja = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnMaksutavat = New System.Windows.Forms.Button()
        Me.btnAsentajat = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cheHaeOsia = New System.Windows.Forms.CheckBox()
        Me.cheKoodiEnsin = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtOsaRiveja = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTyoRiveja = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chePientarvikelisa = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtIdleTime = New System.Windows.Forms.TextBox()
        Me.cheLuoXmlAutomaattisesti = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lnkQuriiriOhje = New System.Windows.Forms.LinkLabel()
        Me.txtQuriiriAPI = New System.Windows.Forms.TextBox()
        Me.radQuriiri = New System.Windows.Forms.RadioButton()
        Me.radModeemi = New System.Windows.Forms.RadioButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.txtSMSviesti = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCOM = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lnkOhjeQU = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(560, 585)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Tallenna"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Peruuta"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnBackUp)
        Me.GroupBox1.Controls.Add(Me.btnDataPath)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtDataPath)
        Me.GroupBox1.Controls.Add(Me.txtBackUp)
        Me.GroupBox1.Controls.Add(Me.txtSalasana)
        Me.GroupBox1.Controls.Add(Me.txtKäyttäjätunnus)
        Me.GroupBox1.Controls.Add(Me.txtTietokanta)
        Me.GroupBox1.Controls.Add(Me.txtPalvelin)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.radPalvelin)
        Me.GroupBox1.Controls.Add(Me.radPaikallinen)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(407, 215)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tietokanta"
        '
        'btnBackUp
        '
        Me.btnBackUp.Location = New System.Drawing.Point(374, 185)
        Me.btnBackUp.Name = "btnBackUp"
        Me.btnBackUp.Size = New System.Drawing.Size(27, 21)
        Me.btnBackUp.TabIndex = 15
        Me.btnBackUp.Text = "..."
        Me.btnBackUp.UseVisualStyleBackColor = True
        '
        'btnDataPath
        '
        Me.btnDataPath.Location = New System.Drawing.Point(374, 159)
        Me.btnDataPath.Name = "btnDataPath"
        Me.btnDataPath.Size = New System.Drawing.Size(27, 20)
        Me.btnDataPath.TabIndex = 14
        Me.btnDataPath.Text = "..."
        Me.btnDataPath.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 188)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Varm.kop. polku"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 162)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Data polku"
        '
        'txtDataPath
        '
        Me.txtDataPath.Location = New System.Drawing.Point(96, 159)
        Me.txtDataPath.Name = "txtDataPath"
        Me.txtDataPath.Size = New System.Drawing.Size(272, 20)
        Me.txtDataPath.TabIndex = 11
        '
        'txtBackUp
        '
        Me.txtBackUp.Location = New System.Drawing.Point(96, 185)
        Me.txtBackUp.Name = "txtBackUp"
        Me.txtBackUp.Size = New System.Drawing.Size(272, 20)
        Me.txtBackUp.TabIndex = 10
        '
        'txtSalasana
        '
        Me.txtSalasana.Location = New System.Drawing.Point(96, 123)
        Me.txtSalasana.Name = "txtSalasana"
        Me.txtSalasana.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSalasana.Size = New System.Drawing.Size(305, 20)
        Me.txtSalasana.TabIndex = 9
        '
        'txtKäyttäjätunnus
        '
        Me.txtKäyttäjätunnus.Location = New System.Drawing.Point(96, 99)
        Me.txtKäyttäjätunnus.Name = "txtKäyttäjätunnus"
        Me.txtKäyttäjätunnus.Size = New System.Drawing.Size(305, 20)
        Me.txtKäyttäjätunnus.TabIndex = 8
        '
        'txtTietokanta
        '
        Me.txtTietokanta.Location = New System.Drawing.Point(96, 75)
        Me.txtTietokanta.Name = "txtTietokanta"
        Me.txtTietokanta.Size = New System.Drawing.Size(305, 20)
        Me.txtTietokanta.TabIndex = 7
        '
        'txtPalvelin
        '
        Me.txtPalvelin.Location = New System.Drawing.Point(96, 51)
        Me.txtPalvelin.Name = "txtPalvelin"
        Me.txtPalvelin.Size = New System.Drawing.Size(305, 20)
        Me.txtPalvelin.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Salasana"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Käyttäjätunnus"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tietokanta"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Palvelin"
        '
        'radPalvelin
        '
        Me.radPalvelin.AutoSize = True
        Me.radPalvelin.Location = New System.Drawing.Point(148, 20)
        Me.radPalvelin.Name = "radPalvelin"
        Me.radPalvelin.Size = New System.Drawing.Size(76, 17)
        Me.radPalvelin.TabIndex = 1
        Me.radPalvelin.TabStop = True
        Me.radPalvelin.Text = "Palvelimen"
        Me.radPalvelin.UseVisualStyleBackColor = True
        '
        'radPaikallinen
        '
        Me.radPaikallinen.AutoSize = True
        Me.radPaikallinen.Location = New System.Drawing.Point(16, 20)
        Me.radPaikallinen.Name = "radPaikallinen"
        Me.radPaikallinen.Size = New System.Drawing.Size(92, 17)
        Me.radPaikallinen.TabIndex = 0
        Me.radPaikallinen.TabStop = True
        Me.radPaikallinen.Text = "Oman koneen"
        Me.radPaikallinen.UseVisualStyleBackColor = True
        '
        'cboLaskupohja
        '
        Me.cboLaskupohja.FormattingEnabled = True
        Me.cboLaskupohja.Items.AddRange(New Object() {"Ilman pankkisiirtoa", "Sisältää pankkisiirron"})
        Me.cboLaskupohja.Location = New System.Drawing.Point(108, 244)
        Me.cboLaskupohja.Name = "cboLaskupohja"
        Me.cboLaskupohja.Size = New System.Drawing.Size(171, 21)
        Me.cboLaskupohja.TabIndex = 2
        Me.cboLaskupohja.Text = "Ilman pankkisiirtoa"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Laskupohja"
        '
        'btnMaksutavat
        '
        Me.btnMaksutavat.Location = New System.Drawing.Point(108, 270)
        Me.btnMaksutavat.Name = "btnMaksutavat"
        Me.btnMaksutavat.Size = New System.Drawing.Size(171, 25)
        Me.btnMaksutavat.TabIndex = 4
        Me.btnMaksutavat.Text = "Muuta maksutavat"
        Me.btnMaksutavat.UseVisualStyleBackColor = True
        '
        'btnAsentajat
        '
        Me.btnAsentajat.Location = New System.Drawing.Point(108, 300)
        Me.btnAsentajat.Name = "btnAsentajat"
        Me.btnAsentajat.Size = New System.Drawing.Size(171, 25)
        Me.btnAsentajat.TabIndex = 5
        Me.btnAsentajat.Text = "Asentajien tiedot"
        Me.btnAsentajat.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cheHaeOsia)
        Me.GroupBox2.Controls.Add(Me.cheKoodiEnsin)
        Me.GroupBox2.Location = New System.Drawing.Point(292, 247)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(339, 58)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Osan haku laskulle"
        '
        'cheHaeOsia
        '
        Me.cheHaeOsia.AutoSize = True
        Me.cheHaeOsia.Location = New System.Drawing.Point(210, 24)
        Me.cheHaeOsia.Name = "cheHaeOsia"
        Me.cheHaeOsia.Size = New System.Drawing.Size(84, 17)
        Me.cheHaeOsia.TabIndex = 1
        Me.cheHaeOsia.Text = "Älä hae osia"
        Me.cheHaeOsia.UseVisualStyleBackColor = True
        '
        'cheKoodiEnsin
        '
        Me.cheKoodiEnsin.AutoSize = True
        Me.cheKoodiEnsin.Location = New System.Drawing.Point(17, 24)
        Me.cheKoodiEnsin.Name = "cheKoodiEnsin"
        Me.cheKoodiEnsin.Size = New System.Drawing.Size(169, 17)
        Me.cheKoodiEnsin.TabIndex = 0
        Me.cheKoodiEnsin.Text = "Koodi ennen varaosanimikettä"
        Me.cheKoodiEnsin.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtOsaRiveja)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtTyoRiveja)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(437, 13)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(194, 154)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Työmääräys"
        '
        'txtOsaRiveja
        '
        Me.txtOsaRiveja.Location = New System.Drawing.Point(99, 70)
        Me.txtOsaRiveja.Name = "txtOsaRiveja"
        Me.txtOsaRiveja.Size = New System.Drawing.Size(50, 20)
        Me.txtOsaRiveja.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Varaosarivejä"
        '
        'txtTyoRiveja
        '
        Me.txtTyoRiveja.Location = New System.Drawing.Point(99, 42)
        Me.txtTyoRiveja.Name = "txtTyoRiveja"
        Me.txtTyoRiveja.Size = New System.Drawing.Size(50, 20)
        Me.txtTyoRiveja.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Työrivejä"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Tulosteelle"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chePientarvikelisa)
        Me.GroupBox4.Location = New System.Drawing.Point(29, 338)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(249, 49)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pientarvikelisä"
        '
        'chePientarvikelisa
        '
        Me.chePientarvikelisa.AutoSize = True
        Me.chePientarvikelisa.Location = New System.Drawing.Point(19, 19)
        Me.chePientarvikelisa.Name = "chePientarvikelisa"
        Me.chePientarvikelisa.Size = New System.Drawing.Size(162, 17)
        Me.chePientarvikelisa.TabIndex = 0
        Me.chePientarvikelisa.Text = "Lisää laskulle automaattisesti"
        Me.chePientarvikelisa.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.txtIdleTime)
        Me.GroupBox5.Location = New System.Drawing.Point(294, 314)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(216, 44)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Automaattisen sulkeutumisen viive"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(53, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "tuntia"
        '
        'txtIdleTime
        '
        Me.txtIdleTime.Location = New System.Drawing.Point(15, 18)
        Me.txtIdleTime.Name = "txtIdleTime"
        Me.txtIdleTime.Size = New System.Drawing.Size(32, 20)
        Me.txtIdleTime.TabIndex = 0
        Me.txtIdleTime.Text = "3"
        '
        'cheLuoXmlAutomaattisesti
        '
        Me.cheLuoXmlAutomaattisesti.AutoSize = True
        Me.cheLuoXmlAutomaattisesti.Location = New System.Drawing.Point(297, 369)
        Me.cheLuoXmlAutomaattisesti.Name = "cheLuoXmlAutomaattisesti"
        Me.cheLuoXmlAutomaattisesti.Size = New System.Drawing.Size(225, 17)
        Me.cheLuoXmlAutomaattisesti.TabIndex = 10
        Me.cheLuoXmlAutomaattisesti.Text = "Luo Finvoice XML-tiedosto automaattisesti"
        Me.cheLuoXmlAutomaattisesti.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lnkOhjeQU)
        Me.GroupBox6.Controls.Add(Me.lnkQuriiriOhje)
        Me.GroupBox6.Controls.Add(Me.txtQuriiriAPI)
        Me.GroupBox6.Controls.Add(Me.radQuriiri)
        Me.GroupBox6.Controls.Add(Me.radModeemi)
        Me.GroupBox6.Controls.Add(Me.LinkLabel1)
        Me.GroupBox6.Controls.Add(Me.txtSMSviesti)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.txtCOM)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 393)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(691, 176)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Tekstiviesti"
        '
        'lnkQuriiriOhje
        '
        Me.lnkQuriiriOhje.AutoSize = True
        Me.lnkQuriiriOhje.Location = New System.Drawing.Point(198, 158)
        Me.lnkQuriiriOhje.Name = "lnkQuriiriOhje"
        Me.lnkQuriiriOhje.Size = New System.Drawing.Size(80, 13)
        Me.lnkQuriiriOhje.TabIndex = 9
        Me.lnkQuriiriOhje.TabStop = True
        Me.lnkQuriiriOhje.Text = "https://quriiri.fi/"
        '
        'txtQuriiriAPI
        '
        Me.txtQuriiriAPI.Enabled = False
        Me.txtQuriiriAPI.Location = New System.Drawing.Point(192, 133)
        Me.txtQuriiriAPI.Name = "txtQuriiriAPI"
        Me.txtQuriiriAPI.Size = New System.Drawing.Size(481, 20)
        Me.txtQuriiriAPI.TabIndex = 8
        '
        'radQuriiri
        '
        Me.radQuriiri.AutoSize = True
        Me.radQuriiri.Location = New System.Drawing.Point(19, 136)
        Me.radQuriiri.Name = "radQuriiri"
        Me.radQuriiri.Size = New System.Drawing.Size(176, 17)
        Me.radQuriiri.TabIndex = 7
        Me.radQuriiri.Text = "Käytä Quriiri palvelua, API avain"
        Me.radQuriiri.UseVisualStyleBackColor = True
        '
        'radModeemi
        '
        Me.radModeemi.AutoSize = True
        Me.radModeemi.Checked = True
        Me.radModeemi.Location = New System.Drawing.Point(19, 104)
        Me.radModeemi.Name = "radModeemi"
        Me.radModeemi.Size = New System.Drawing.Size(218, 17)
        Me.radModeemi.TabIndex = 6
        Me.radModeemi.TabStop = True
        Me.radModeemi.Text = "Käytä Tietokoneeseen liitettyä modeemia"
        Me.radModeemi.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(348, 108)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(29, 13)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Ohje"
        '
        'txtSMSviesti
        '
        Me.txtSMSviesti.Location = New System.Drawing.Point(71, 27)
        Me.txtSMSviesti.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSMSviesti.Multiline = True
        Me.txtSMSviesti.Name = "txtSMSviesti"
        Me.txtSMSviesti.Size = New System.Drawing.Size(602, 61)
        Me.txtSMSviesti.TabIndex = 3
        Me.txtSMSviesti.Tag = ""
        Me.txtSMSviesti.Text = "Autonne [rekkari] [merkki] [malli] on valmis noudettavaksi." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Terv. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[yritys], [vastuuhenkilö]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 30)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Viestipohja"
        '
        'txtCOM
        '
        Me.txtCOM.Location = New System.Drawing.Point(311, 105)
        Me.txtCOM.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCOM.Name = "txtCOM"
        Me.txtCOM.Size = New System.Drawing.Size(26, 20)
        Me.txtCOM.TabIndex = 1
        Me.txtCOM.Text = "4"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(277, 108)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "COM"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lnkOhjeQU
        '
        Me.lnkOhjeQU.AutoSize = True
        Me.lnkOhjeQU.Location = New System.Drawing.Point(36, 158)
        Me.lnkOhjeQU.Name = "lnkOhjeQU"
        Me.lnkOhjeQU.Size = New System.Drawing.Size(129, 13)
        Me.lnkOhjeQU.TabIndex = 13
        Me.lnkOhjeQU.TabStop = True
        Me.lnkOhjeQU.Text = "Ohje: Quriirin käyttöönotto"
        '
        'frmAsetukset
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(718, 626)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.cheLuoXmlAutomaattisesti)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnAsentajat)
        Me.Controls.Add(Me.btnMaksutavat)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboLaskupohja)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAsetukset"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Asetukset"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radPalvelin As System.Windows.Forms.RadioButton
    Friend WithEvents radPaikallinen As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSalasana As System.Windows.Forms.TextBox
    Friend WithEvents txtKäyttäjätunnus As System.Windows.Forms.TextBox
    Friend WithEvents txtTietokanta As System.Windows.Forms.TextBox
    Friend WithEvents txtPalvelin As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboLaskupohja As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnMaksutavat As System.Windows.Forms.Button
    Friend WithEvents btnAsentajat As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cheKoodiEnsin As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtOsaRiveja As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTyoRiveja As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chePientarvikelisa As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtIdleTime As System.Windows.Forms.TextBox
    Friend WithEvents cheLuoXmlAutomaattisesti As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCOM As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSMSviesti As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDataPath As System.Windows.Forms.TextBox
    Friend WithEvents txtBackUp As System.Windows.Forms.TextBox
    Friend WithEvents btnBackUp As System.Windows.Forms.Button
    Friend WithEvents btnDataPath As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cheHaeOsia As System.Windows.Forms.CheckBox
    Friend WithEvents radQuriiri As System.Windows.Forms.RadioButton
    Friend WithEvents radModeemi As System.Windows.Forms.RadioButton
    Friend WithEvents txtQuriiriAPI As System.Windows.Forms.TextBox
    Friend WithEvents lnkQuriiriOhje As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkOhjeQU As System.Windows.Forms.LinkLabel
End Class
