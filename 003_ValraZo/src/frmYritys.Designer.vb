<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYritys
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.TblYritysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblYritysTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter()
        Me.NimiLabel = New System.Windows.Forms.Label()
        Me.NimiTextBox = New System.Windows.Forms.TextBox()
        Me.OsoiteLabel = New System.Windows.Forms.Label()
        Me.OsoiteTextBox = New System.Windows.Forms.TextBox()
        Me.PostinumeroLabel = New System.Windows.Forms.Label()
        Me.PostinumeroTextBox = New System.Windows.Forms.TextBox()
        Me.PostitoimipaikkaLabel = New System.Windows.Forms.Label()
        Me.PostitoimipaikkaTextBox = New System.Windows.Forms.TextBox()
        Me.KotipaikkaLabel = New System.Windows.Forms.Label()
        Me.KotipaikkaTextBox = New System.Windows.Forms.TextBox()
        Me.PuhelinLabel = New System.Windows.Forms.Label()
        Me.PuhelinTextBox = New System.Windows.Forms.TextBox()
        Me.FaxiLabel = New System.Windows.Forms.Label()
        Me.FaxiTextBox = New System.Windows.Forms.TextBox()
        Me.SähköpostiLabel = New System.Windows.Forms.Label()
        Me.SähköpostiTextBox = New System.Windows.Forms.TextBox()
        Me.YtunnusLabel = New System.Windows.Forms.Label()
        Me.YtunnusTextBox = New System.Windows.Forms.TextBox()
        Me.VastuuhenkilöLabel = New System.Windows.Forms.Label()
        Me.VastuuhenkilöTextBox = New System.Windows.Forms.TextBox()
        Me.AllekirjoituspaikkaLabel = New System.Windows.Forms.Label()
        Me.AllekirjoituspaikkaTextBox = New System.Windows.Forms.TextBox()
        Me.LogoLabel = New System.Windows.Forms.Label()
        Me.LogoTextBox = New System.Windows.Forms.TextBox()
        Me.TiedoteLabel = New System.Windows.Forms.Label()
        Me.TiedoteTextBox = New System.Windows.Forms.TextBox()
        Me.FinvoiceIDLabel = New System.Windows.Forms.Label()
        Me.FinvoiceIDTextBox = New System.Windows.Forms.TextBox()
        Me.FinvoiceMediatorLabel = New System.Windows.Forms.Label()
        Me.FinvoiceMediatorTextBox = New System.Windows.Forms.TextBox()
        Me.PankkiLabel = New System.Windows.Forms.Label()
        Me.PankkiTextBox = New System.Windows.Forms.TextBox()
        Me.Pankkitili1Label = New System.Windows.Forms.Label()
        Me.Pankkitili1TextBox = New System.Windows.Forms.TextBox()
        Me.Pankkitili2Label = New System.Windows.Forms.Label()
        Me.Pankkitili2TextBox = New System.Windows.Forms.TextBox()
        Me.IBANLabel = New System.Windows.Forms.Label()
        Me.IBANTextBox = New System.Windows.Forms.TextBox()
        Me.BICLabel = New System.Windows.Forms.Label()
        Me.BICTextBox = New System.Windows.Forms.TextBox()
        Me.TuntiveloitusLabel = New System.Windows.Forms.Label()
        Me.TuntiveloitusTextBox = New System.Windows.Forms.TextBox()
        Me.ALVprosLabel = New System.Windows.Forms.Label()
        Me.ALVprosTextBox = New System.Windows.Forms.TextBox()
        Me.MaksuehtoLabel = New System.Windows.Forms.Label()
        Me.MaksuehtoTextBox = New System.Windows.Forms.TextBox()
        Me.HuomautusaikaLabel = New System.Windows.Forms.Label()
        Me.HuomautusaikaTextBox = New System.Windows.Forms.TextBox()
        Me.ViivästykorkoLabel = New System.Windows.Forms.Label()
        Me.ViivästykorkoTextBox = New System.Windows.Forms.TextBox()
        Me.MaksukehoitusLabel = New System.Windows.Forms.Label()
        Me.MaksukehoitusTextBox = New System.Windows.Forms.TextBox()
        Me.LaskutuslisäLabel = New System.Windows.Forms.Label()
        Me.LaskutuslisäTextBox = New System.Windows.Forms.TextBox()
        Me.PientarvikeLabel = New System.Windows.Forms.Label()
        Me.PientarvikeTextBox = New System.Windows.Forms.TextBox()
        Me.TulosteitaLabel = New System.Windows.Forms.Label()
        Me.TulosteitaTextBox = New System.Windows.Forms.TextBox()
        Me.SeuraavanroLabel = New System.Windows.Forms.Label()
        Me.SeuraavanroTextBox = New System.Windows.Forms.TextBox()
        Me.TekstitIsollaCheckBox = New System.Windows.Forms.CheckBox()
        Me.AleSarakeCheckBox = New System.Windows.Forms.CheckBox()
        Me.btnSähköposti = New System.Windows.Forms.Button()
        Me.btnTallenna = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblYritysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblYritysBindingSource
        '
        Me.TblYritysBindingSource.DataMember = "tblYritys"
        Me.TblYritysBindingSource.DataSource = Me.ValraZoDataSet
        '
        'TblYritysTableAdapter
        '
        Me.TblYritysTableAdapter.ClearBeforeFill = True
        '
        'NimiLabel
        '
        Me.NimiLabel.AutoSize = True
        Me.NimiLabel.Location = New System.Drawing.Point(12, 15)
        Me.NimiLabel.Name = "NimiLabel"
        Me.NimiLabel.TabIndex = 0
        Me.NimiLabel.Text = "Yrityksen nimi:"
        '
        'NimiTextBox
        '
        Me.NimiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Nimi", True))
        Me.NimiTextBox.Location = New System.Drawing.Point(137, 12)
        Me.NimiTextBox.Name = "NimiTextBox"
        Me.NimiTextBox.Size = New System.Drawing.Size(240, 20)
        Me.NimiTextBox.TabIndex = 1
        '
        'OsoiteLabel
        '
        Me.OsoiteLabel.AutoSize = True
        Me.OsoiteLabel.Location = New System.Drawing.Point(12, 41)
        Me.OsoiteLabel.Name = "OsoiteLabel"
        Me.OsoiteLabel.TabIndex = 2
        Me.OsoiteLabel.Text = "Osoite:"
        '
        'OsoiteTextBox
        '
        Me.OsoiteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Osoite", True))
        Me.OsoiteTextBox.Location = New System.Drawing.Point(137, 38)
        Me.OsoiteTextBox.Name = "OsoiteTextBox"
        Me.OsoiteTextBox.Size = New System.Drawing.Size(240, 20)
        Me.OsoiteTextBox.TabIndex = 3
        '
        'PostinumeroLabel
        '
        Me.PostinumeroLabel.AutoSize = True
        Me.PostinumeroLabel.Location = New System.Drawing.Point(12, 67)
        Me.PostinumeroLabel.Name = "PostinumeroLabel"
        Me.PostinumeroLabel.TabIndex = 4
        Me.PostinumeroLabel.Text = "Postinumero:"
        '
        'PostinumeroTextBox
        '
        Me.PostinumeroTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Postinumero", True))
        Me.PostinumeroTextBox.Location = New System.Drawing.Point(137, 64)
        Me.PostinumeroTextBox.Name = "PostinumeroTextBox"
        Me.PostinumeroTextBox.Size = New System.Drawing.Size(240, 20)
        Me.PostinumeroTextBox.TabIndex = 5
        '
        'PostitoimipaikkaLabel
        '
        Me.PostitoimipaikkaLabel.AutoSize = True
        Me.PostitoimipaikkaLabel.Location = New System.Drawing.Point(12, 93)
        Me.PostitoimipaikkaLabel.Name = "PostitoimipaikkaLabel"
        Me.PostitoimipaikkaLabel.TabIndex = 6
        Me.PostitoimipaikkaLabel.Text = "Postitoimipaikka:"
        '
        'PostitoimipaikkaTextBox
        '
        Me.PostitoimipaikkaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Postitoimipaikka", True))
        Me.PostitoimipaikkaTextBox.Location = New System.Drawing.Point(137, 90)
        Me.PostitoimipaikkaTextBox.Name = "PostitoimipaikkaTextBox"
        Me.PostitoimipaikkaTextBox.Size = New System.Drawing.Size(240, 20)
        Me.PostitoimipaikkaTextBox.TabIndex = 7
        '
        'KotipaikkaLabel
        '
        Me.KotipaikkaLabel.AutoSize = True
        Me.KotipaikkaLabel.Location = New System.Drawing.Point(12, 119)
        Me.KotipaikkaLabel.Name = "KotipaikkaLabel"
        Me.KotipaikkaLabel.TabIndex = 8
        Me.KotipaikkaLabel.Text = "Kotipaikka:"
        '
        'KotipaikkaTextBox
        '
        Me.KotipaikkaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Kotipaikka", True))
        Me.KotipaikkaTextBox.Location = New System.Drawing.Point(137, 116)
        Me.KotipaikkaTextBox.Name = "KotipaikkaTextBox"
        Me.KotipaikkaTextBox.Size = New System.Drawing.Size(240, 20)
        Me.KotipaikkaTextBox.TabIndex = 9
        '
        'PuhelinLabel
        '
        Me.PuhelinLabel.AutoSize = True
        Me.PuhelinLabel.Location = New System.Drawing.Point(12, 145)
        Me.PuhelinLabel.Name = "PuhelinLabel"
        Me.PuhelinLabel.TabIndex = 10
        Me.PuhelinLabel.Text = "Puhelin:"
        '
        'PuhelinTextBox
        '
        Me.PuhelinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Puhelin", True))
        Me.PuhelinTextBox.Location = New System.Drawing.Point(137, 142)
        Me.PuhelinTextBox.Name = "PuhelinTextBox"
        Me.PuhelinTextBox.Size = New System.Drawing.Size(240, 20)
        Me.PuhelinTextBox.TabIndex = 11
        '
        'FaxiLabel
        '
        Me.FaxiLabel.AutoSize = True
        Me.FaxiLabel.Location = New System.Drawing.Point(12, 171)
        Me.FaxiLabel.Name = "FaxiLabel"
        Me.FaxiLabel.TabIndex = 12
        Me.FaxiLabel.Text = "Faksi:"
        '
        'FaxiTextBox
        '
        Me.FaxiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Faxi", True))
        Me.FaxiTextBox.Location = New System.Drawing.Point(137, 168)
        Me.FaxiTextBox.Name = "FaxiTextBox"
        Me.FaxiTextBox.Size = New System.Drawing.Size(240, 20)
        Me.FaxiTextBox.TabIndex = 13
        '
        'SähköpostiLabel
        '
        Me.SähköpostiLabel.AutoSize = True
        Me.SähköpostiLabel.Location = New System.Drawing.Point(12, 197)
        Me.SähköpostiLabel.Name = "SähköpostiLabel"
        Me.SähköpostiLabel.TabIndex = 14
        Me.SähköpostiLabel.Text = "Sähköposti:"
        '
        'SähköpostiTextBox
        '
        Me.SähköpostiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Sähköposti", True))
        Me.SähköpostiTextBox.Location = New System.Drawing.Point(137, 194)
        Me.SähköpostiTextBox.Name = "SähköpostiTextBox"
        Me.SähköpostiTextBox.Size = New System.Drawing.Size(240, 20)
        Me.SähköpostiTextBox.TabIndex = 15
        '
        'YtunnusLabel
        '
        Me.YtunnusLabel.AutoSize = True
        Me.YtunnusLabel.Location = New System.Drawing.Point(12, 223)
        Me.YtunnusLabel.Name = "YtunnusLabel"
        Me.YtunnusLabel.TabIndex = 16
        Me.YtunnusLabel.Text = "Y-tunnus:"
        '
        'YtunnusTextBox
        '
        Me.YtunnusTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Ytunnus", True))
        Me.YtunnusTextBox.Location = New System.Drawing.Point(137, 220)
        Me.YtunnusTextBox.Name = "YtunnusTextBox"
        Me.YtunnusTextBox.Size = New System.Drawing.Size(240, 20)
        Me.YtunnusTextBox.TabIndex = 17
        '
        'VastuuhenkilöLabel
        '
        Me.VastuuhenkilöLabel.AutoSize = True
        Me.VastuuhenkilöLabel.Location = New System.Drawing.Point(12, 249)
        Me.VastuuhenkilöLabel.Name = "VastuuhenkilöLabel"
        Me.VastuuhenkilöLabel.TabIndex = 18
        Me.VastuuhenkilöLabel.Text = "Vastuuhenkilö:"
        '
        'VastuuhenkilöTextBox
        '
        Me.VastuuhenkilöTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Vastuuhenkilö", True))
        Me.VastuuhenkilöTextBox.Location = New System.Drawing.Point(137, 246)
        Me.VastuuhenkilöTextBox.Name = "VastuuhenkilöTextBox"
        Me.VastuuhenkilöTextBox.Size = New System.Drawing.Size(240, 20)
        Me.VastuuhenkilöTextBox.TabIndex = 19
        '
        'AllekirjoituspaikkaLabel
        '
        Me.AllekirjoituspaikkaLabel.AutoSize = True
        Me.AllekirjoituspaikkaLabel.Location = New System.Drawing.Point(12, 275)
        Me.AllekirjoituspaikkaLabel.Name = "AllekirjoituspaikkaLabel"
        Me.AllekirjoituspaikkaLabel.TabIndex = 20
        Me.AllekirjoituspaikkaLabel.Text = "Allekirjoituspaikka:"
        '
        'AllekirjoituspaikkaTextBox
        '
        Me.AllekirjoituspaikkaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Allekirjoituspaikka", True))
        Me.AllekirjoituspaikkaTextBox.Location = New System.Drawing.Point(137, 272)
        Me.AllekirjoituspaikkaTextBox.Name = "AllekirjoituspaikkaTextBox"
        Me.AllekirjoituspaikkaTextBox.Size = New System.Drawing.Size(240, 20)
        Me.AllekirjoituspaikkaTextBox.TabIndex = 21
        '
        'LogoLabel
        '
        Me.LogoLabel.AutoSize = True
        Me.LogoLabel.Location = New System.Drawing.Point(12, 301)
        Me.LogoLabel.Name = "LogoLabel"
        Me.LogoLabel.TabIndex = 22
        Me.LogoLabel.Text = "Logo (tiedosto):"
        '
        'LogoTextBox
        '
        Me.LogoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Logo", True))
        Me.LogoTextBox.Location = New System.Drawing.Point(137, 298)
        Me.LogoTextBox.Name = "LogoTextBox"
        Me.LogoTextBox.Size = New System.Drawing.Size(240, 20)
        Me.LogoTextBox.TabIndex = 23
        '
        'TiedoteLabel
        '
        Me.TiedoteLabel.AutoSize = True
        Me.TiedoteLabel.Location = New System.Drawing.Point(12, 327)
        Me.TiedoteLabel.Name = "TiedoteLabel"
        Me.TiedoteLabel.TabIndex = 24
        Me.TiedoteLabel.Text = "Tiedote:"
        '
        'TiedoteTextBox
        '
        Me.TiedoteTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Tiedote", True))
        Me.TiedoteTextBox.Location = New System.Drawing.Point(137, 324)
        Me.TiedoteTextBox.Name = "TiedoteTextBox"
        Me.TiedoteTextBox.Size = New System.Drawing.Size(240, 20)
        Me.TiedoteTextBox.TabIndex = 25
        '
        'FinvoiceIDLabel
        '
        Me.FinvoiceIDLabel.AutoSize = True
        Me.FinvoiceIDLabel.Location = New System.Drawing.Point(12, 353)
        Me.FinvoiceIDLabel.Name = "FinvoiceIDLabel"
        Me.FinvoiceIDLabel.TabIndex = 26
        Me.FinvoiceIDLabel.Text = "Finvoice-osoite:"
        '
        'FinvoiceIDTextBox
        '
        Me.FinvoiceIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "FinvoiceID", True))
        Me.FinvoiceIDTextBox.Location = New System.Drawing.Point(137, 350)
        Me.FinvoiceIDTextBox.Name = "FinvoiceIDTextBox"
        Me.FinvoiceIDTextBox.Size = New System.Drawing.Size(240, 20)
        Me.FinvoiceIDTextBox.TabIndex = 27
        '
        'FinvoiceMediatorLabel
        '
        Me.FinvoiceMediatorLabel.AutoSize = True
        Me.FinvoiceMediatorLabel.Location = New System.Drawing.Point(12, 379)
        Me.FinvoiceMediatorLabel.Name = "FinvoiceMediatorLabel"
        Me.FinvoiceMediatorLabel.TabIndex = 28
        Me.FinvoiceMediatorLabel.Text = "Finvoice-välittäjä:"
        '
        'FinvoiceMediatorTextBox
        '
        Me.FinvoiceMediatorTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "FinvoiceMediator", True))
        Me.FinvoiceMediatorTextBox.Location = New System.Drawing.Point(137, 376)
        Me.FinvoiceMediatorTextBox.Name = "FinvoiceMediatorTextBox"
        Me.FinvoiceMediatorTextBox.Size = New System.Drawing.Size(240, 20)
        Me.FinvoiceMediatorTextBox.TabIndex = 29
        '
        'PankkiLabel
        '
        Me.PankkiLabel.AutoSize = True
        Me.PankkiLabel.Location = New System.Drawing.Point(400, 15)
        Me.PankkiLabel.Name = "PankkiLabel"
        Me.PankkiLabel.TabIndex = 30
        Me.PankkiLabel.Text = "Pankki:"
        '
        'PankkiTextBox
        '
        Me.PankkiTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Pankki", True))
        Me.PankkiTextBox.Location = New System.Drawing.Point(525, 12)
        Me.PankkiTextBox.Name = "PankkiTextBox"
        Me.PankkiTextBox.Size = New System.Drawing.Size(240, 20)
        Me.PankkiTextBox.TabIndex = 31
        '
        'Pankkitili1Label
        '
        Me.Pankkitili1Label.AutoSize = True
        Me.Pankkitili1Label.Location = New System.Drawing.Point(400, 41)
        Me.Pankkitili1Label.Name = "Pankkitili1Label"
        Me.Pankkitili1Label.TabIndex = 32
        Me.Pankkitili1Label.Text = "Pankkitili 1:"
        '
        'Pankkitili1TextBox
        '
        Me.Pankkitili1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Pankkitili1", True))
        Me.Pankkitili1TextBox.Location = New System.Drawing.Point(525, 38)
        Me.Pankkitili1TextBox.Name = "Pankkitili1TextBox"
        Me.Pankkitili1TextBox.Size = New System.Drawing.Size(240, 20)
        Me.Pankkitili1TextBox.TabIndex = 33
        '
        'Pankkitili2Label
        '
        Me.Pankkitili2Label.AutoSize = True
        Me.Pankkitili2Label.Location = New System.Drawing.Point(400, 67)
        Me.Pankkitili2Label.Name = "Pankkitili2Label"
        Me.Pankkitili2Label.TabIndex = 34
        Me.Pankkitili2Label.Text = "Pankkitili 2:"
        '
        'Pankkitili2TextBox
        '
        Me.Pankkitili2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Pankkitili2", True))
        Me.Pankkitili2TextBox.Location = New System.Drawing.Point(525, 64)
        Me.Pankkitili2TextBox.Name = "Pankkitili2TextBox"
        Me.Pankkitili2TextBox.Size = New System.Drawing.Size(240, 20)
        Me.Pankkitili2TextBox.TabIndex = 35
        '
        'IBANLabel
        '
        Me.IBANLabel.AutoSize = True
        Me.IBANLabel.Location = New System.Drawing.Point(400, 93)
        Me.IBANLabel.Name = "IBANLabel"
        Me.IBANLabel.TabIndex = 36
        Me.IBANLabel.Text = "IBAN:"
        '
        'IBANTextBox
        '
        Me.IBANTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "IBAN", True))
        Me.IBANTextBox.Location = New System.Drawing.Point(525, 90)
        Me.IBANTextBox.Name = "IBANTextBox"
        Me.IBANTextBox.Size = New System.Drawing.Size(240, 20)
        Me.IBANTextBox.TabIndex = 37
        '
        'BICLabel
        '
        Me.BICLabel.AutoSize = True
        Me.BICLabel.Location = New System.Drawing.Point(400, 119)
        Me.BICLabel.Name = "BICLabel"
        Me.BICLabel.TabIndex = 38
        Me.BICLabel.Text = "BIC:"
        '
        'BICTextBox
        '
        Me.BICTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "BIC", True))
        Me.BICTextBox.Location = New System.Drawing.Point(525, 116)
        Me.BICTextBox.Name = "BICTextBox"
        Me.BICTextBox.Size = New System.Drawing.Size(240, 20)
        Me.BICTextBox.TabIndex = 39
        '
        'TuntiveloitusLabel
        '
        Me.TuntiveloitusLabel.AutoSize = True
        Me.TuntiveloitusLabel.Location = New System.Drawing.Point(400, 145)
        Me.TuntiveloitusLabel.Name = "TuntiveloitusLabel"
        Me.TuntiveloitusLabel.TabIndex = 40
        Me.TuntiveloitusLabel.Text = "Tuntiveloitus:"
        '
        'TuntiveloitusTextBox
        '
        Me.TuntiveloitusTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Tuntiveloitus", True))
        Me.TuntiveloitusTextBox.Location = New System.Drawing.Point(525, 142)
        Me.TuntiveloitusTextBox.Name = "TuntiveloitusTextBox"
        Me.TuntiveloitusTextBox.Size = New System.Drawing.Size(240, 20)
        Me.TuntiveloitusTextBox.TabIndex = 41
        '
        'ALVprosLabel
        '
        Me.ALVprosLabel.AutoSize = True
        Me.ALVprosLabel.Location = New System.Drawing.Point(400, 171)
        Me.ALVprosLabel.Name = "ALVprosLabel"
        Me.ALVprosLabel.TabIndex = 42
        Me.ALVprosLabel.Text = "ALV %:"
        '
        'ALVprosTextBox
        '
        Me.ALVprosTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "ALVpros", True))
        Me.ALVprosTextBox.Location = New System.Drawing.Point(525, 168)
        Me.ALVprosTextBox.Name = "ALVprosTextBox"
        Me.ALVprosTextBox.Size = New System.Drawing.Size(240, 20)
        Me.ALVprosTextBox.TabIndex = 43
        '
        'MaksuehtoLabel
        '
        Me.MaksuehtoLabel.AutoSize = True
        Me.MaksuehtoLabel.Location = New System.Drawing.Point(400, 197)
        Me.MaksuehtoLabel.Name = "MaksuehtoLabel"
        Me.MaksuehtoLabel.TabIndex = 44
        Me.MaksuehtoLabel.Text = "Maksuehto (pv):"
        '
        'MaksuehtoTextBox
        '
        Me.MaksuehtoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Maksuehto", True))
        Me.MaksuehtoTextBox.Location = New System.Drawing.Point(525, 194)
        Me.MaksuehtoTextBox.Name = "MaksuehtoTextBox"
        Me.MaksuehtoTextBox.Size = New System.Drawing.Size(240, 20)
        Me.MaksuehtoTextBox.TabIndex = 45
        '
        'HuomautusaikaLabel
        '
        Me.HuomautusaikaLabel.AutoSize = True
        Me.HuomautusaikaLabel.Location = New System.Drawing.Point(400, 223)
        Me.HuomautusaikaLabel.Name = "HuomautusaikaLabel"
        Me.HuomautusaikaLabel.TabIndex = 46
        Me.HuomautusaikaLabel.Text = "Huomautusaika (pv):"
        '
        'HuomautusaikaTextBox
        '
        Me.HuomautusaikaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Huomautusaika", True))
        Me.HuomautusaikaTextBox.Location = New System.Drawing.Point(525, 220)
        Me.HuomautusaikaTextBox.Name = "HuomautusaikaTextBox"
        Me.HuomautusaikaTextBox.Size = New System.Drawing.Size(240, 20)
        Me.HuomautusaikaTextBox.TabIndex = 47
        '
        'ViivästykorkoLabel
        '
        Me.ViivästykorkoLabel.AutoSize = True
        Me.ViivästykorkoLabel.Location = New System.Drawing.Point(400, 249)
        Me.ViivästykorkoLabel.Name = "ViivästykorkoLabel"
        Me.ViivästykorkoLabel.TabIndex = 48
        Me.ViivästykorkoLabel.Text = "Viivästyskorko %:"
        '
        'ViivästykorkoTextBox
        '
        Me.ViivästykorkoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Viivästykorko", True))
        Me.ViivästykorkoTextBox.Location = New System.Drawing.Point(525, 246)
        Me.ViivästykorkoTextBox.Name = "ViivästykorkoTextBox"
        Me.ViivästykorkoTextBox.Size = New System.Drawing.Size(240, 20)
        Me.ViivästykorkoTextBox.TabIndex = 49
        '
        'MaksukehoitusLabel
        '
        Me.MaksukehoitusLabel.AutoSize = True
        Me.MaksukehoitusLabel.Location = New System.Drawing.Point(400, 275)
        Me.MaksukehoitusLabel.Name = "MaksukehoitusLabel"
        Me.MaksukehoitusLabel.TabIndex = 50
        Me.MaksukehoitusLabel.Text = "Maksukehotus:"
        '
        'MaksukehoitusTextBox
        '
        Me.MaksukehoitusTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Maksukehoitus", True))
        Me.MaksukehoitusTextBox.Location = New System.Drawing.Point(525, 272)
        Me.MaksukehoitusTextBox.Name = "MaksukehoitusTextBox"
        Me.MaksukehoitusTextBox.Size = New System.Drawing.Size(240, 20)
        Me.MaksukehoitusTextBox.TabIndex = 51
        '
        'LaskutuslisäLabel
        '
        Me.LaskutuslisäLabel.AutoSize = True
        Me.LaskutuslisäLabel.Location = New System.Drawing.Point(400, 301)
        Me.LaskutuslisäLabel.Name = "LaskutuslisäLabel"
        Me.LaskutuslisäLabel.TabIndex = 52
        Me.LaskutuslisäLabel.Text = "Laskutuslisä:"
        '
        'LaskutuslisäTextBox
        '
        Me.LaskutuslisäTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Laskutuslisä", True))
        Me.LaskutuslisäTextBox.Location = New System.Drawing.Point(525, 298)
        Me.LaskutuslisäTextBox.Name = "LaskutuslisäTextBox"
        Me.LaskutuslisäTextBox.Size = New System.Drawing.Size(240, 20)
        Me.LaskutuslisäTextBox.TabIndex = 53
        '
        'PientarvikeLabel
        '
        Me.PientarvikeLabel.AutoSize = True
        Me.PientarvikeLabel.Location = New System.Drawing.Point(400, 327)
        Me.PientarvikeLabel.Name = "PientarvikeLabel"
        Me.PientarvikeLabel.TabIndex = 54
        Me.PientarvikeLabel.Text = "Pientarvikelisä:"
        '
        'PientarvikeTextBox
        '
        Me.PientarvikeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Pientarvike", True))
        Me.PientarvikeTextBox.Location = New System.Drawing.Point(525, 324)
        Me.PientarvikeTextBox.Name = "PientarvikeTextBox"
        Me.PientarvikeTextBox.Size = New System.Drawing.Size(240, 20)
        Me.PientarvikeTextBox.TabIndex = 55
        '
        'TulosteitaLabel
        '
        Me.TulosteitaLabel.AutoSize = True
        Me.TulosteitaLabel.Location = New System.Drawing.Point(400, 353)
        Me.TulosteitaLabel.Name = "TulosteitaLabel"
        Me.TulosteitaLabel.TabIndex = 56
        Me.TulosteitaLabel.Text = "Tulosteita:"
        '
        'TulosteitaTextBox
        '
        Me.TulosteitaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Tulosteita", True))
        Me.TulosteitaTextBox.Location = New System.Drawing.Point(525, 350)
        Me.TulosteitaTextBox.Name = "TulosteitaTextBox"
        Me.TulosteitaTextBox.Size = New System.Drawing.Size(240, 20)
        Me.TulosteitaTextBox.TabIndex = 57
        '
        'SeuraavanroLabel
        '
        Me.SeuraavanroLabel.AutoSize = True
        Me.SeuraavanroLabel.Location = New System.Drawing.Point(400, 379)
        Me.SeuraavanroLabel.Name = "SeuraavanroLabel"
        Me.SeuraavanroLabel.TabIndex = 58
        Me.SeuraavanroLabel.Text = "Seuraava laskunumero:"
        '
        'SeuraavanroTextBox
        '
        Me.SeuraavanroTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Seuraavanro", True))
        Me.SeuraavanroTextBox.Location = New System.Drawing.Point(525, 376)
        Me.SeuraavanroTextBox.Name = "SeuraavanroTextBox"
        Me.SeuraavanroTextBox.Size = New System.Drawing.Size(240, 20)
        Me.SeuraavanroTextBox.TabIndex = 59
        '
        'TekstitIsollaCheckBox
        '
        Me.TekstitIsollaCheckBox.AutoSize = True
        Me.TekstitIsollaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.TblYritysBindingSource, "TekstitIsolla", True))
        Me.TekstitIsollaCheckBox.Location = New System.Drawing.Point(12, 402)
        Me.TekstitIsollaCheckBox.Name = "TekstitIsollaCheckBox"
        Me.TekstitIsollaCheckBox.TabIndex = 60
        Me.TekstitIsollaCheckBox.Text = "Tekstit isoilla kirjaimilla"
        '
        'AleSarakeCheckBox
        '
        Me.AleSarakeCheckBox.AutoSize = True
        Me.AleSarakeCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.TblYritysBindingSource, "AleSarake", True))
        Me.AleSarakeCheckBox.Location = New System.Drawing.Point(400, 402)
        Me.AleSarakeCheckBox.Name = "AleSarakeCheckBox"
        Me.AleSarakeCheckBox.TabIndex = 61
        Me.AleSarakeCheckBox.Text = "Alennussarake laskulle"
        '
        'btnSähköposti
        '
        Me.btnSähköposti.Location = New System.Drawing.Point(12, 440)
        Me.btnSähköposti.Name = "btnSähköposti"
        Me.btnSähköposti.Size = New System.Drawing.Size(150, 23)
        Me.btnSähköposti.TabIndex = 62
        Me.btnSähköposti.Text = "Sähköpostiasetukset"
        '
        'btnTallenna
        '
        Me.btnTallenna.Location = New System.Drawing.Point(555, 440)
        Me.btnTallenna.Name = "btnTallenna"
        Me.btnTallenna.Size = New System.Drawing.Size(75, 23)
        Me.btnTallenna.TabIndex = 63
        Me.btnTallenna.Text = "Tallenna"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(640, 440)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 64
        Me.Cancel_Button.Text = "Sulje"
        '
        'frmYritys
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(780, 475)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.btnTallenna)
        Me.Controls.Add(Me.btnSähköposti)
        Me.Controls.Add(Me.AleSarakeCheckBox)
        Me.Controls.Add(Me.TekstitIsollaCheckBox)
        Me.Controls.Add(Me.SeuraavanroTextBox)
        Me.Controls.Add(Me.SeuraavanroLabel)
        Me.Controls.Add(Me.TulosteitaTextBox)
        Me.Controls.Add(Me.TulosteitaLabel)
        Me.Controls.Add(Me.PientarvikeTextBox)
        Me.Controls.Add(Me.PientarvikeLabel)
        Me.Controls.Add(Me.LaskutuslisäTextBox)
        Me.Controls.Add(Me.LaskutuslisäLabel)
        Me.Controls.Add(Me.MaksukehoitusTextBox)
        Me.Controls.Add(Me.MaksukehoitusLabel)
        Me.Controls.Add(Me.ViivästykorkoTextBox)
        Me.Controls.Add(Me.ViivästykorkoLabel)
        Me.Controls.Add(Me.HuomautusaikaTextBox)
        Me.Controls.Add(Me.HuomautusaikaLabel)
        Me.Controls.Add(Me.MaksuehtoTextBox)
        Me.Controls.Add(Me.MaksuehtoLabel)
        Me.Controls.Add(Me.ALVprosTextBox)
        Me.Controls.Add(Me.ALVprosLabel)
        Me.Controls.Add(Me.TuntiveloitusTextBox)
        Me.Controls.Add(Me.TuntiveloitusLabel)
        Me.Controls.Add(Me.BICTextBox)
        Me.Controls.Add(Me.BICLabel)
        Me.Controls.Add(Me.IBANTextBox)
        Me.Controls.Add(Me.IBANLabel)
        Me.Controls.Add(Me.Pankkitili2TextBox)
        Me.Controls.Add(Me.Pankkitili2Label)
        Me.Controls.Add(Me.Pankkitili1TextBox)
        Me.Controls.Add(Me.Pankkitili1Label)
        Me.Controls.Add(Me.PankkiTextBox)
        Me.Controls.Add(Me.PankkiLabel)
        Me.Controls.Add(Me.FinvoiceMediatorTextBox)
        Me.Controls.Add(Me.FinvoiceMediatorLabel)
        Me.Controls.Add(Me.FinvoiceIDTextBox)
        Me.Controls.Add(Me.FinvoiceIDLabel)
        Me.Controls.Add(Me.TiedoteTextBox)
        Me.Controls.Add(Me.TiedoteLabel)
        Me.Controls.Add(Me.LogoTextBox)
        Me.Controls.Add(Me.LogoLabel)
        Me.Controls.Add(Me.AllekirjoituspaikkaTextBox)
        Me.Controls.Add(Me.AllekirjoituspaikkaLabel)
        Me.Controls.Add(Me.VastuuhenkilöTextBox)
        Me.Controls.Add(Me.VastuuhenkilöLabel)
        Me.Controls.Add(Me.YtunnusTextBox)
        Me.Controls.Add(Me.YtunnusLabel)
        Me.Controls.Add(Me.SähköpostiTextBox)
        Me.Controls.Add(Me.SähköpostiLabel)
        Me.Controls.Add(Me.FaxiTextBox)
        Me.Controls.Add(Me.FaxiLabel)
        Me.Controls.Add(Me.PuhelinTextBox)
        Me.Controls.Add(Me.PuhelinLabel)
        Me.Controls.Add(Me.KotipaikkaTextBox)
        Me.Controls.Add(Me.KotipaikkaLabel)
        Me.Controls.Add(Me.PostitoimipaikkaTextBox)
        Me.Controls.Add(Me.PostitoimipaikkaLabel)
        Me.Controls.Add(Me.PostinumeroTextBox)
        Me.Controls.Add(Me.PostinumeroLabel)
        Me.Controls.Add(Me.OsoiteTextBox)
        Me.Controls.Add(Me.OsoiteLabel)
        Me.Controls.Add(Me.NimiTextBox)
        Me.Controls.Add(Me.NimiLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmYritys"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Yrityksen tiedot"
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblYritysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ValraZoDataSet As ValraZo.ValraZoDataSet
    Friend WithEvents TblYritysBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblYritysTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter
    Friend WithEvents NimiLabel As System.Windows.Forms.Label
    Friend WithEvents NimiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OsoiteLabel As System.Windows.Forms.Label
    Friend WithEvents OsoiteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PostinumeroLabel As System.Windows.Forms.Label
    Friend WithEvents PostinumeroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PostitoimipaikkaLabel As System.Windows.Forms.Label
    Friend WithEvents PostitoimipaikkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KotipaikkaLabel As System.Windows.Forms.Label
    Friend WithEvents KotipaikkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PuhelinLabel As System.Windows.Forms.Label
    Friend WithEvents PuhelinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FaxiLabel As System.Windows.Forms.Label
    Friend WithEvents FaxiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SähköpostiLabel As System.Windows.Forms.Label
    Friend WithEvents SähköpostiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents YtunnusLabel As System.Windows.Forms.Label
    Friend WithEvents YtunnusTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VastuuhenkilöLabel As System.Windows.Forms.Label
    Friend WithEvents VastuuhenkilöTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AllekirjoituspaikkaLabel As System.Windows.Forms.Label
    Friend WithEvents AllekirjoituspaikkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LogoLabel As System.Windows.Forms.Label
    Friend WithEvents LogoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TiedoteLabel As System.Windows.Forms.Label
    Friend WithEvents TiedoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FinvoiceIDLabel As System.Windows.Forms.Label
    Friend WithEvents FinvoiceIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FinvoiceMediatorLabel As System.Windows.Forms.Label
    Friend WithEvents FinvoiceMediatorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PankkiLabel As System.Windows.Forms.Label
    Friend WithEvents PankkiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Pankkitili1Label As System.Windows.Forms.Label
    Friend WithEvents Pankkitili1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Pankkitili2Label As System.Windows.Forms.Label
    Friend WithEvents Pankkitili2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IBANLabel As System.Windows.Forms.Label
    Friend WithEvents IBANTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BICLabel As System.Windows.Forms.Label
    Friend WithEvents BICTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TuntiveloitusLabel As System.Windows.Forms.Label
    Friend WithEvents TuntiveloitusTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ALVprosLabel As System.Windows.Forms.Label
    Friend WithEvents ALVprosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaksuehtoLabel As System.Windows.Forms.Label
    Friend WithEvents MaksuehtoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HuomautusaikaLabel As System.Windows.Forms.Label
    Friend WithEvents HuomautusaikaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ViivästykorkoLabel As System.Windows.Forms.Label
    Friend WithEvents ViivästykorkoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaksukehoitusLabel As System.Windows.Forms.Label
    Friend WithEvents MaksukehoitusTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LaskutuslisäLabel As System.Windows.Forms.Label
    Friend WithEvents LaskutuslisäTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PientarvikeLabel As System.Windows.Forms.Label
    Friend WithEvents PientarvikeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TulosteitaLabel As System.Windows.Forms.Label
    Friend WithEvents TulosteitaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SeuraavanroLabel As System.Windows.Forms.Label
    Friend WithEvents SeuraavanroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TekstitIsollaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AleSarakeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents btnSähköposti As System.Windows.Forms.Button
    Friend WithEvents btnTallenna As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
