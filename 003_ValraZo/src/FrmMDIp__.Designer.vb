Partial Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    'HUOM: Seuraava menettely vaaditaan Windows Form Designer -kohdetta varten
    'Voidaan muuttaa Windows Form Designerin avulla.  
    'Älä muokkaa koodieditorin avulla.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim AsiakasnumeroLabel As System.Windows.Forms.Label
        Dim AsiakkaanNimiLabel As System.Windows.Forms.Label
        Dim LaskutusosoiteLabel As System.Windows.Forms.Label
        Dim PostinumeroLabel As System.Windows.Forms.Label
        Dim PuhelinLabel As System.Windows.Forms.Label
        Dim GSMLabel As System.Windows.Forms.Label
        Dim SähköpostiosoiteLabel As System.Windows.Forms.Label
        Dim YtunnusLabel As System.Windows.Forms.Label
        Dim LaskunumeroLabel As System.Windows.Forms.Label
        Dim LaskunPäiväLabel As System.Windows.Forms.Label
        Dim ViitenroLabel As System.Windows.Forms.Label
        Dim AsiakasviiteLabel As System.Windows.Forms.Label
        Dim EräpvmLabel As System.Windows.Forms.Label
        Dim RekisteritunnusLabel As System.Windows.Forms.Label
        Dim MerkkiLabel As System.Windows.Forms.Label
        Dim MalliLabel As System.Windows.Forms.Label
        Dim VuosimalliLabel As System.Windows.Forms.Label
        Dim KmLabel As System.Windows.Forms.Label
        Dim HuomLabel As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label20 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim Label25 As System.Windows.Forms.Label
        Dim Label26 As System.Windows.Forms.Label
        Dim Label27 As System.Windows.Forms.Label
        Dim Label28 As System.Windows.Forms.Label
        Dim Label29 As System.Windows.Forms.Label
        Dim Label30 As System.Windows.Forms.Label
        Dim Label31 As System.Windows.Forms.Label
        Dim Label32 As System.Windows.Forms.Label
        Dim Label33 As System.Windows.Forms.Label
        Dim TyötYhteensä_eurLabel As System.Windows.Forms.Label
        Dim OsatYhteensä_eurLabel As System.Windows.Forms.Label
        Dim Yhteensä_eurLabel As System.Windows.Forms.Label
        Dim ALV_eurLabel As System.Windows.Forms.Label
        Dim AsentajaTunnusLabel As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label24 As System.Windows.Forms.Label
        Dim Label36 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMDIpää))
        Me.tblAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.tblLaskutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblYritysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblTyöerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblAutotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblOsaerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunbAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunAutotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.qryLaskuntiedotRaportilleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TiedostoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UuusiLaskuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HallinnoiLaskujaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuljeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TallennaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LopetaOhjelmaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerustiedotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjoneuvorekisteriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsiakasrekisteriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OmatTyötToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VaraosavarastoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VaraosahinnastotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YrityksenTiedotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsetuksetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RaportitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsiakasraportitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsiakkaanHistoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TietosuojaTulosteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KuukausimyyntiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyydytVaraosatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsentajaRaporttiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsentajienTunnitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApuohjelmatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TietokannanVarmuuskopiointiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VarmuuskopionPalautusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KoipiTiedotVanhastaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsiakasrekisteriToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsentajatToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VaraosavarastoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LisääAsiakkaalleRekkariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VieTiedotCSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TuoVaraosahinnastoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaskeALVtUudelleenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EtäyhteydenValmisteluToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PalautaPoistetutVaraosarivitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjanvarausToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OhjeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OhjeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RekisteröiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TarkistaPäivityksetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsennaBetaversioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PalautaEdellinenOhjelmaversioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RekisteriselosteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TietojaOhjelmastaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CloseToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabAuto = New System.Windows.Forms.TabPage()
        Me.btnAutoTallenna = New System.Windows.Forms.Button()
        Me.btnAutoSeuraava = New System.Windows.Forms.Button()
        Me.txtHuom = New System.Windows.Forms.TextBox()
        Me.txtKm = New System.Windows.Forms.TextBox()
        Me.txtVuosimalli = New System.Windows.Forms.TextBox()
        Me.txtMalli = New System.Windows.Forms.TextBox()
        Me.txtMerkki = New System.Windows.Forms.TextBox()
        Me.txtRekisteritunnus = New System.Windows.Forms.TextBox()
        Me.tabAsiakas = New System.Windows.Forms.TabPage()
        Me.txtHaFinvoiceMediator = New System.Windows.Forms.TextBox()
        Me.txtMaFinvoiceMediator = New System.Windows.Forms.TextBox()
        Me.txtFinvoiceMediator = New System.Windows.Forms.TextBox()
        Me.txtMaFinvoiceID = New System.Windows.Forms.TextBox()
        Me.txtHaFinvoiceID = New System.Windows.Forms.TextBox()
        Me.txtFinvoiceID = New System.Windows.Forms.TextBox()
        Me.btnTietosuojaseloste = New System.Windows.Forms.Button()
        Me.btnHaeVanhasta = New System.Windows.Forms.Button()
        Me.btnMuutaTallennaMA = New System.Windows.Forms.Button()
        Me.btnMuutaTallennaHA = New System.Windows.Forms.Button()
        Me.btnMuutaTallennaOM = New System.Windows.Forms.Button()
        Me.optMuu = New System.Windows.Forms.RadioButton()
        Me.optHa = New System.Windows.Forms.RadioButton()
        Me.optOm = New System.Windows.Forms.RadioButton()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.btnUusiHa = New System.Windows.Forms.Button()
        Me.btnHaeHa = New System.Windows.Forms.Button()
        Me.txtHaAsiakasnumero = New System.Windows.Forms.TextBox()
        Me.txtHaNimi = New System.Windows.Forms.TextBox()
        Me.txtHaOsoite = New System.Windows.Forms.TextBox()
        Me.txtHaPostinumero = New System.Windows.Forms.TextBox()
        Me.txtHaPtp = New System.Windows.Forms.TextBox()
        Me.txtHaPuhelin = New System.Windows.Forms.TextBox()
        Me.txtHaGsm = New System.Windows.Forms.TextBox()
        Me.txtHaSähköposti = New System.Windows.Forms.TextBox()
        Me.txtHaYtunnus = New System.Windows.Forms.TextBox()
        Me.btnUusiMa = New System.Windows.Forms.Button()
        Me.btnHaeMa = New System.Windows.Forms.Button()
        Me.txtMaAsiakasnumero = New System.Windows.Forms.TextBox()
        Me.txtMaNimi = New System.Windows.Forms.TextBox()
        Me.txtMaOsoite = New System.Windows.Forms.TextBox()
        Me.txtMaPostinumero = New System.Windows.Forms.TextBox()
        Me.txtMaPtp = New System.Windows.Forms.TextBox()
        Me.txtMaPuhelin = New System.Windows.Forms.TextBox()
        Me.txtMaGsm = New System.Windows.Forms.TextBox()
        Me.txtMaSähköposti = New System.Windows.Forms.TextBox()
        Me.txtMaYtunnus = New System.Windows.Forms.TextBox()
        Me.btnUusiAsiakas = New System.Windows.Forms.Button()
        Me.btnTallennaAsiakas = New System.Windows.Forms.Button()
        Me.btnSeuraava = New System.Windows.Forms.Button()
        Me.btnEdellinen = New System.Windows.Forms.Button()
        Me.btnHaeAsiakas = New System.Windows.Forms.Button()
        Me.txtAsiakasnumero = New System.Windows.Forms.TextBox()
        Me.txtAsiakkaanNimi = New System.Windows.Forms.TextBox()
        Me.txtLaskutusosoite = New System.Windows.Forms.TextBox()
        Me.txtPostinumero = New System.Windows.Forms.TextBox()
        Me.txtPostitoimipaikka = New System.Windows.Forms.TextBox()
        Me.txtPuhelin = New System.Windows.Forms.TextBox()
        Me.txtGSM = New System.Windows.Forms.TextBox()
        Me.txtSähköpostiosoite = New System.Windows.Forms.TextBox()
        Me.txtYtunnus = New System.Windows.Forms.TextBox()
        Me.tabTyoErittely = New System.Windows.Forms.TabPage()
        Me.cheEiLaskulle = New System.Windows.Forms.CheckBox()
        Me.txtOmaTyöRivi = New System.Windows.Forms.TextBox()
        Me.optTyöKoodi = New System.Windows.Forms.RadioButton()
        Me.optTyöNimike = New System.Windows.Forms.RadioButton()
        Me.btnHaeTyö = New System.Windows.Forms.Button()
        Me.txtTyöAlv = New System.Windows.Forms.TextBox()
        Me.txtTyöYhteensäALV = New System.Windows.Forms.TextBox()
        Me.cheTyöAlv = New System.Windows.Forms.CheckBox()
        Me.txtLaskuYhteensä = New System.Windows.Forms.TextBox()
        Me.txtOsatYhteensä = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtTyöRivi = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtLaskutuslisä = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtYhteensä = New System.Windows.Forms.TextBox()
        Me.txtTyöRivitYhteensä = New System.Windows.Forms.TextBox()
        Me.btnMeneLaskutus = New System.Windows.Forms.Button()
        Me.btnMeneAsiakas = New System.Windows.Forms.Button()
        Me.btnPoista = New System.Windows.Forms.Button()
        Me.btnMuokkaa = New System.Windows.Forms.Button()
        Me.btnLisääTallenna = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblAlennus = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cheLaskutuslisä = New System.Windows.Forms.CheckBox()
        Me.txtMäärä = New System.Windows.Forms.TextBox()
        Me.txtYksikkö = New System.Windows.Forms.TextBox()
        Me.txtAHinta = New System.Windows.Forms.TextBox()
        Me.txtAlennus = New System.Windows.Forms.TextBox()
        Me.txtSelite = New System.Windows.Forms.TextBox()
        Me.TyöerittelyDataGridView = New System.Windows.Forms.DataGridView()
        Me.Kuvaus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Määrä = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Yksikkö = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ahinta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Alennus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Yhteensä = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rivi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EiLaskulle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabOsaErittely = New System.Windows.Forms.TabPage()
        Me.radEiHakua = New System.Windows.Forms.RadioButton()
        Me.cheViivakoodi2 = New System.Windows.Forms.CheckBox()
        Me.cheViivakoodi = New System.Windows.Forms.CheckBox()
        Me.btnPoistaOsa = New System.Windows.Forms.Button()
        Me.cboOsanALV = New System.Windows.Forms.ComboBox()
        Me.txtOsienALVyht = New System.Windows.Forms.TextBox()
        Me.txtVerotonMyynti = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnAlas = New System.Windows.Forms.Button()
        Me.btnYlös = New System.Windows.Forms.Button()
        Me.txtVarastoRivi = New System.Windows.Forms.TextBox()
        Me.txtOsaAlv = New System.Windows.Forms.TextBox()
        Me.txtOsaYhteensäAlv = New System.Windows.Forms.TextBox()
        Me.cheOsaAlv = New System.Windows.Forms.CheckBox()
        Me.optKoodi = New System.Windows.Forms.RadioButton()
        Me.optNimike = New System.Windows.Forms.RadioButton()
        Me.btnHaeOsa = New System.Windows.Forms.Button()
        Me.txtOsaRivi = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtPientarvike = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtOsaYhteensä = New System.Windows.Forms.TextBox()
        Me.txtOsaLaskuYhteensä = New System.Windows.Forms.TextBox()
        Me.txtOsaRivitYhteensä = New System.Windows.Forms.TextBox()
        Me.txtTyötYhteensä = New System.Windows.Forms.TextBox()
        Me.btnOsaSeuraava = New System.Windows.Forms.Button()
        Me.btnOsaEdellinen = New System.Windows.Forms.Button()
        Me.btnMuutaOsa = New System.Windows.Forms.Button()
        Me.btnLisääOsa = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lblOsaAlennus = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.chePientarvike = New System.Windows.Forms.CheckBox()
        Me.txtOsaMäärä = New System.Windows.Forms.TextBox()
        Me.txtOsaYksikkö = New System.Windows.Forms.TextBox()
        Me.txtOsaHinta = New System.Windows.Forms.TextBox()
        Me.txtOsaAle = New System.Windows.Forms.TextBox()
        Me.txtOsaNimike = New System.Windows.Forms.TextBox()
        Me.OsaerittelyDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YhteensäALV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ALV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlvPro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabLaskutus = New System.Windows.Forms.TabPage()
        Me.btnKustannusarvio = New System.Windows.Forms.Button()
        Me.btnSMS = New System.Windows.Forms.Button()
        Me.cheMaksuhuomautus = New System.Windows.Forms.CheckBox()
        Me.cheLuoXml = New System.Windows.Forms.CheckBox()
        Me.txtLaskunAlvPro = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtViivakoodi = New System.Windows.Forms.TextBox()
        Me.btnTulostaLisatiedot = New System.Windows.Forms.Button()
        Me.btnMailPdf = New System.Windows.Forms.Button()
        Me.lblLisätiedot = New System.Windows.Forms.Label()
        Me.txtLisätiedot = New System.Windows.Forms.TextBox()
        Me.cboMaksutapa = New System.Windows.Forms.ComboBox()
        Me.cboAsentaja = New System.Windows.Forms.ComboBox()
        Me.cheALV0 = New System.Windows.Forms.CheckBox()
        Me.btnTyömääräys = New System.Windows.Forms.Button()
        Me.txtALV = New System.Windows.Forms.TextBox()
        Me.txtYhteensä_eur = New System.Windows.Forms.TextBox()
        Me.txtOsatYhteensä_eur = New System.Windows.Forms.TextBox()
        Me.txtTyötYhteensä_eur = New System.Windows.Forms.TextBox()
        Me.btnMuutaPvm = New System.Windows.Forms.Button()
        Me.txtEräpäivä = New System.Windows.Forms.TextBox()
        Me.txtLaskunPäivä = New System.Windows.Forms.TextBox()
        Me.btnTallennaLasku = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnMeneErittely = New System.Windows.Forms.Button()
        Me.btnTulosta = New System.Windows.Forms.Button()
        Me.txtLaskunumero = New System.Windows.Forms.TextBox()
        Me.cheValmisLaskutettavaksi = New System.Windows.Forms.CheckBox()
        Me.txtViitenro = New System.Windows.Forms.TextBox()
        Me.txtAsiakasviite = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TblMaksutavatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblMaksutavatTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblMaksutavatTableAdapter()
        Me.tblAsiakkaatTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter()
        Me.tblLaskutTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskutTableAdapter()
        Me.tblYritysTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter()
        Me.tblAutotTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblAutotTableAdapter()
        Me.tblOsaerittelyTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblOsaerittelyTableAdapter()
        Me.tblLaskunbAsiakkaatTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskunbAsiakkaatTableAdapter()
        Me.tblLaskunAutotTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskunAutotTableAdapter()
        Me.qryLaskuntiedotRaportilleTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.qryLaskuntiedotRaportilleTableAdapter()
        AsiakasnumeroLabel = New System.Windows.Forms.Label()
        AsiakkaanNimiLabel = New System.Windows.Forms.Label()
        LaskutusosoiteLabel = New System.Windows.Forms.Label()
        PostinumeroLabel = New System.Windows.Forms.Label()
        PuhelinLabel = New System.Windows.Forms.Label()
        GSMLabel = New System.Windows.Forms.Label()
        SähköpostiosoiteLabel = New System.Windows.Forms.Label()
        YtunnusLabel = New System.Windows.Forms.Label()
        LaskunumeroLabel = New System.Windows.Forms.Label()
        LaskunPäiväLabel = New System.Windows.Forms.Label()
        ViitenroLabel = New System.Windows.Forms.Label()
        AsiakasviiteLabel = New System.Windows.Forms.Label()
        EräpvmLabel = New System.Windows.Forms.Label()
        RekisteritunnusLabel = New System.Windows.Forms.Label()
        MerkkiLabel = New System.Windows.Forms.Label()
        MalliLabel = New System.Windows.Forms.Label()
        VuosimalliLabel = New System.Windows.Forms.Label()
        KmLabel = New System.Windows.Forms.Label()
        HuomLabel = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label20 = New System.Windows.Forms.Label()
        Label21 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Label25 = New System.Windows.Forms.Label()
        Label26 = New System.Windows.Forms.Label()
        Label27 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label29 = New System.Windows.Forms.Label()
        Label30 = New System.Windows.Forms.Label()
        Label31 = New System.Windows.Forms.Label()
        Label32 = New System.Windows.Forms.Label()
        Label33 = New System.Windows.Forms.Label()
        TyötYhteensä_eurLabel = New System.Windows.Forms.Label()
        OsatYhteensä_eurLabel = New System.Windows.Forms.Label()
        Yhteensä_eurLabel = New System.Windows.Forms.Label()
        ALV_eurLabel = New System.Windows.Forms.Label()
        AsentajaTunnusLabel = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label24 = New System.Windows.Forms.Label()
        Label36 = New System.Windows.Forms.Label()
        CType(Me.tblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLaskutBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblTyöerittelyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblAutotBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblOsaerittelyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLaskunbAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLaskunAutotBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qryLaskuntiedotRaportilleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabAuto.SuspendLayout()
        Me.tabAsiakas.SuspendLayout()
        Me.tabTyoErittely.SuspendLayout()
        CType(Me.TyöerittelyDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOsaErittely.SuspendLayout()
        CType(Me.OsaerittelyDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabLaskutus.SuspendLayout()
        CType(Me.TblMaksutavatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AsiakasnumeroLabel
        '
        AsiakasnumeroLabel.AutoSize = True
        AsiakasnumeroLabel.Location = New System.Drawing.Point(27, 38)
        AsiakasnumeroLabel.Name = "AsiakasnumeroLabel"
        AsiakasnumeroLabel.Size = New System.Drawing.Size(82, 13)
        AsiakasnumeroLabel.TabIndex = 0
        AsiakasnumeroLabel.Text = "Asiakasnumero:"
        '
        'AsiakkaanNimiLabel
        '
        AsiakkaanNimiLabel.AutoSize = True
        AsiakkaanNimiLabel.Location = New System.Drawing.Point(27, 64)
        AsiakkaanNimiLabel.Name = "AsiakkaanNimiLabel"
        AsiakkaanNimiLabel.Size = New System.Drawing.Size(83, 13)
        AsiakkaanNimiLabel.TabIndex = 2
        AsiakkaanNimiLabel.Text = "Asiakkaan Nimi:"
        '
        'LaskutusosoiteLabel
        '
        LaskutusosoiteLabel.AutoSize = True
        LaskutusosoiteLabel.Location = New System.Drawing.Point(27, 90)
        LaskutusosoiteLabel.Name = "LaskutusosoiteLabel"
        LaskutusosoiteLabel.Size = New System.Drawing.Size(40, 13)
        LaskutusosoiteLabel.TabIndex = 4
        LaskutusosoiteLabel.Text = "Osoite:"
        '
        'PostinumeroLabel
        '
        PostinumeroLabel.AutoSize = True
        PostinumeroLabel.Location = New System.Drawing.Point(27, 116)
        PostinumeroLabel.Name = "PostinumeroLabel"
        PostinumeroLabel.Size = New System.Drawing.Size(68, 13)
        PostinumeroLabel.TabIndex = 6
        PostinumeroLabel.Text = "Postinumero:"
        '
        'PuhelinLabel
        '
        PuhelinLabel.AutoSize = True
        PuhelinLabel.Location = New System.Drawing.Point(27, 146)
        PuhelinLabel.Name = "PuhelinLabel"
        PuhelinLabel.Size = New System.Drawing.Size(45, 13)
        PuhelinLabel.TabIndex = 10
        PuhelinLabel.Text = "Puhelin:"
        '
        'GSMLabel
        '
        GSMLabel.AutoSize = True
        GSMLabel.Location = New System.Drawing.Point(27, 168)
        GSMLabel.Name = "GSMLabel"
        GSMLabel.Size = New System.Drawing.Size(74, 13)
        GSMLabel.TabIndex = 12
        GSMLabel.Text = "Matkapuhelin:"
        '
        'SähköpostiosoiteLabel
        '
        SähköpostiosoiteLabel.AutoSize = True
        SähköpostiosoiteLabel.Location = New System.Drawing.Point(27, 194)
        SähköpostiosoiteLabel.Name = "SähköpostiosoiteLabel"
        SähköpostiosoiteLabel.Size = New System.Drawing.Size(91, 13)
        SähköpostiosoiteLabel.TabIndex = 14
        SähköpostiosoiteLabel.Text = "Sähköpostiosoite:"
        '
        'YtunnusLabel
        '
        YtunnusLabel.AutoSize = True
        YtunnusLabel.Location = New System.Drawing.Point(254, 38)
        YtunnusLabel.Name = "YtunnusLabel"
        YtunnusLabel.Size = New System.Drawing.Size(49, 13)
        YtunnusLabel.TabIndex = 16
        YtunnusLabel.Text = "Ytunnus:"
        '
        'LaskunumeroLabel
        '
        LaskunumeroLabel.AutoSize = True
        LaskunumeroLabel.Location = New System.Drawing.Point(34, 79)
        LaskunumeroLabel.Name = "LaskunumeroLabel"
        LaskunumeroLabel.Size = New System.Drawing.Size(74, 13)
        LaskunumeroLabel.TabIndex = 0
        LaskunumeroLabel.Text = "Laskunumero:"
        '
        'LaskunPäiväLabel
        '
        LaskunPäiväLabel.AutoSize = True
        LaskunPäiväLabel.Location = New System.Drawing.Point(302, 79)
        LaskunPäiväLabel.Name = "LaskunPäiväLabel"
        LaskunPäiväLabel.Size = New System.Drawing.Size(74, 13)
        LaskunPäiväLabel.TabIndex = 6
        LaskunPäiväLabel.Text = "Laskun päivä:"
        '
        'ViitenroLabel
        '
        ViitenroLabel.AutoSize = True
        ViitenroLabel.Location = New System.Drawing.Point(146, 79)
        ViitenroLabel.Name = "ViitenroLabel"
        ViitenroLabel.Size = New System.Drawing.Size(45, 13)
        ViitenroLabel.TabIndex = 8
        ViitenroLabel.Text = "Viitenro:"
        '
        'AsiakasviiteLabel
        '
        AsiakasviiteLabel.AutoSize = True
        AsiakasviiteLabel.Location = New System.Drawing.Point(35, 167)
        AsiakasviiteLabel.Name = "AsiakasviiteLabel"
        AsiakasviiteLabel.Size = New System.Drawing.Size(66, 13)
        AsiakasviiteLabel.TabIndex = 16
        AsiakasviiteLabel.Text = "Asiakasviite:"
        '
        'EräpvmLabel
        '
        EräpvmLabel.AutoSize = True
        EräpvmLabel.Location = New System.Drawing.Point(454, 79)
        EräpvmLabel.Name = "EräpvmLabel"
        EräpvmLabel.Size = New System.Drawing.Size(46, 13)
        EräpvmLabel.TabIndex = 34
        EräpvmLabel.Text = "Eräpvm:"
        '
        'RekisteritunnusLabel
        '
        RekisteritunnusLabel.AutoSize = True
        RekisteritunnusLabel.Location = New System.Drawing.Point(24, 40)
        RekisteritunnusLabel.Name = "RekisteritunnusLabel"
        RekisteritunnusLabel.Size = New System.Drawing.Size(83, 13)
        RekisteritunnusLabel.TabIndex = 0
        RekisteritunnusLabel.Text = "Rekisteritunnus:"
        '
        'MerkkiLabel
        '
        MerkkiLabel.AutoSize = True
        MerkkiLabel.Location = New System.Drawing.Point(24, 71)
        MerkkiLabel.Name = "MerkkiLabel"
        MerkkiLabel.Size = New System.Drawing.Size(42, 13)
        MerkkiLabel.TabIndex = 2
        MerkkiLabel.Text = "Merkki:"
        '
        'MalliLabel
        '
        MalliLabel.AutoSize = True
        MalliLabel.Location = New System.Drawing.Point(24, 101)
        MalliLabel.Name = "MalliLabel"
        MalliLabel.Size = New System.Drawing.Size(31, 13)
        MalliLabel.TabIndex = 4
        MalliLabel.Text = "Malli:"
        '
        'VuosimalliLabel
        '
        VuosimalliLabel.AutoSize = True
        VuosimalliLabel.Location = New System.Drawing.Point(24, 140)
        VuosimalliLabel.Name = "VuosimalliLabel"
        VuosimalliLabel.Size = New System.Drawing.Size(56, 13)
        VuosimalliLabel.TabIndex = 6
        VuosimalliLabel.Text = "Vuosimalli:"
        '
        'KmLabel
        '
        KmLabel.AutoSize = True
        KmLabel.Location = New System.Drawing.Point(256, 140)
        KmLabel.Name = "KmLabel"
        KmLabel.Size = New System.Drawing.Size(72, 13)
        KmLabel.TabIndex = 8
        KmLabel.Text = "Mittarilukema:"
        '
        'HuomLabel
        '
        HuomLabel.AutoSize = True
        HuomLabel.Location = New System.Drawing.Point(24, 187)
        HuomLabel.Name = "HuomLabel"
        HuomLabel.Size = New System.Drawing.Size(65, 39)
        HuomLabel.TabIndex = 10
        HuomLabel.Text = "Lisätiedot:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+Enter =" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "uusi rivi)"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(465, 62)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(82, 13)
        Label16.TabIndex = 34
        Label16.Text = "Asiakasnumero:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(465, 88)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(83, 13)
        Label17.TabIndex = 36
        Label17.Text = "Asiakkaan Nimi:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Location = New System.Drawing.Point(465, 114)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(40, 13)
        Label18.TabIndex = 38
        Label18.Text = "Osoite:"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(465, 140)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(68, 13)
        Label19.TabIndex = 40
        Label19.Text = "Postinumero:"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Location = New System.Drawing.Point(465, 170)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(45, 13)
        Label20.TabIndex = 43
        Label20.Text = "Puhelin:"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(465, 192)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(74, 13)
        Label21.TabIndex = 45
        Label21.Text = "Matkapuhelin:"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(465, 218)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(91, 13)
        Label22.TabIndex = 47
        Label22.Text = "Sähköpostiosoite:"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Location = New System.Drawing.Point(692, 62)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(49, 13)
        Label23.TabIndex = 49
        Label23.Text = "Ytunnus:"
        '
        'Label25
        '
        Label25.AutoSize = True
        Label25.Location = New System.Drawing.Point(27, 261)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(82, 13)
        Label25.TabIndex = 55
        Label25.Text = "Asiakasnumero:"
        '
        'Label26
        '
        Label26.AutoSize = True
        Label26.Location = New System.Drawing.Point(27, 287)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(83, 13)
        Label26.TabIndex = 57
        Label26.Text = "Asiakkaan Nimi:"
        '
        'Label27
        '
        Label27.AutoSize = True
        Label27.Location = New System.Drawing.Point(27, 313)
        Label27.Name = "Label27"
        Label27.Size = New System.Drawing.Size(40, 13)
        Label27.TabIndex = 59
        Label27.Text = "Osoite:"
        '
        'Label28
        '
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(27, 339)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(68, 13)
        Label28.TabIndex = 61
        Label28.Text = "Postinumero:"
        '
        'Label29
        '
        Label29.AutoSize = True
        Label29.Location = New System.Drawing.Point(27, 369)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(45, 13)
        Label29.TabIndex = 64
        Label29.Text = "Puhelin:"
        '
        'Label30
        '
        Label30.AutoSize = True
        Label30.Location = New System.Drawing.Point(27, 391)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(74, 13)
        Label30.TabIndex = 66
        Label30.Text = "Matkapuhelin:"
        '
        'Label31
        '
        Label31.AutoSize = True
        Label31.Location = New System.Drawing.Point(27, 417)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(91, 13)
        Label31.TabIndex = 68
        Label31.Text = "Sähköpostiosoite:"
        '
        'Label32
        '
        Label32.AutoSize = True
        Label32.Location = New System.Drawing.Point(254, 261)
        Label32.Name = "Label32"
        Label32.Size = New System.Drawing.Size(49, 13)
        Label32.TabIndex = 70
        Label32.Text = "Ytunnus:"
        '
        'Label33
        '
        Label33.AutoSize = True
        Label33.Location = New System.Drawing.Point(593, 79)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(63, 13)
        Label33.TabIndex = 36
        Label33.Text = "Maksutapa:"
        '
        'TyötYhteensä_eurLabel
        '
        TyötYhteensä_eurLabel.AutoSize = True
        TyötYhteensä_eurLabel.Location = New System.Drawing.Point(35, 251)
        TyötYhteensä_eurLabel.Name = "TyötYhteensä_eurLabel"
        TyötYhteensä_eurLabel.Size = New System.Drawing.Size(95, 13)
        TyötYhteensä_eurLabel.TabIndex = 37
        TyötYhteensä_eurLabel.Text = "Työt yhteensä eur:"
        '
        'OsatYhteensä_eurLabel
        '
        OsatYhteensä_eurLabel.AutoSize = True
        OsatYhteensä_eurLabel.Location = New System.Drawing.Point(35, 286)
        OsatYhteensä_eurLabel.Name = "OsatYhteensä_eurLabel"
        OsatYhteensä_eurLabel.Size = New System.Drawing.Size(96, 13)
        OsatYhteensä_eurLabel.TabIndex = 38
        OsatYhteensä_eurLabel.Text = "Osat yhteensä eur:"
        '
        'Yhteensä_eurLabel
        '
        Yhteensä_eurLabel.AutoSize = True
        Yhteensä_eurLabel.Location = New System.Drawing.Point(35, 322)
        Yhteensä_eurLabel.Name = "Yhteensä_eurLabel"
        Yhteensä_eurLabel.Size = New System.Drawing.Size(103, 13)
        Yhteensä_eurLabel.TabIndex = 39
        Yhteensä_eurLabel.Text = "Kaikki yhteensä eur:"
        '
        'ALV_eurLabel
        '
        ALV_eurLabel.AutoSize = True
        ALV_eurLabel.Location = New System.Drawing.Point(35, 359)
        ALV_eurLabel.Name = "ALV_eurLabel"
        ALV_eurLabel.Size = New System.Drawing.Size(79, 13)
        ALV_eurLabel.TabIndex = 40
        ALV_eurLabel.Text = "ALV osuus eur:"
        '
        'AsentajaTunnusLabel
        '
        AsentajaTunnusLabel.AutoSize = True
        AsentajaTunnusLabel.Location = New System.Drawing.Point(593, 166)
        AsentajaTunnusLabel.Name = "AsentajaTunnusLabel"
        AsentajaTunnusLabel.Size = New System.Drawing.Size(51, 13)
        AsentajaTunnusLabel.TabIndex = 41
        AsentajaTunnusLabel.Text = "Asentaja:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(27, 218)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(61, 13)
        Label8.TabIndex = 85
        Label8.Text = "FinvoiceID:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(27, 439)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(61, 13)
        Label12.TabIndex = 87
        Label12.Text = "FinvoiceID:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(465, 244)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(61, 13)
        Label14.TabIndex = 89
        Label14.Text = "FinvoiceID:"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(242, 218)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(62, 13)
        Label15.TabIndex = 91
        Label15.Text = "Intermediat:"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Location = New System.Drawing.Point(680, 244)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(62, 13)
        Label24.TabIndex = 93
        Label24.Text = "Intermediat:"
        '
        'Label36
        '
        Label36.AutoSize = True
        Label36.Location = New System.Drawing.Point(242, 439)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(62, 13)
        Label36.TabIndex = 95
        Label36.Text = "Intermediat:"
        '
        'tblAsiakkaatBindingSource
        '
        Me.tblAsiakkaatBindingSource.DataMember = "tblAsiakkaat"
        Me.tblAsiakkaatBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tblLaskutBindingSource
        '
        Me.tblLaskutBindingSource.DataMember = "tblLaskut"
        Me.tblLaskutBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblYritysBindingSource
        '
        Me.tblYritysBindingSource.DataMember = "tblYritys"
        Me.tblYritysBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblTyöerittelyBindingSource
        '
        Me.tblTyöerittelyBindingSource.DataMember = "tblTyöerittely"
        Me.tblTyöerittelyBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblAutotBindingSource
        '
        Me.tblAutotBindingSource.DataMember = "tblAutot"
        Me.tblAutotBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblOsaerittelyBindingSource
        '
        Me.tblOsaerittelyBindingSource.DataMember = "tblOsaerittely"
        Me.tblOsaerittelyBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblLaskunbAsiakkaatBindingSource
        '
        Me.tblLaskunbAsiakkaatBindingSource.DataMember = "tblLaskunbAsiakkaat"
        Me.tblLaskunbAsiakkaatBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblLaskunAutotBindingSource
        '
        Me.tblLaskunAutotBindingSource.DataMember = "tblLaskunAutot"
        Me.tblLaskunAutotBindingSource.DataSource = Me.ValraZoDataSet
        '
        'qryLaskuntiedotRaportilleBindingSource
        '
        Me.qryLaskuntiedotRaportilleBindingSource.DataMember = "qryLaskuntiedotRaportille"
        Me.qryLaskuntiedotRaportilleBindingSource.DataSource = Me.ValraZoDataSet
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TiedostoToolStripMenuItem, Me.PerustiedotToolStripMenuItem, Me.RaportitToolStripMenuItem1, Me.ApuohjelmatToolStripMenuItem, Me.AjanvarausToolStripMenuItem, Me.OhjeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(882, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TiedostoToolStripMenuItem
        '
        Me.TiedostoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UuusiLaskuToolStripMenuItem, Me.HallinnoiLaskujaToolStripMenuItem, Me.SuljeToolStripMenuItem, Me.TallennaToolStripMenuItem, Me.LopetaOhjelmaToolStripMenuItem})
        Me.TiedostoToolStripMenuItem.Name = "TiedostoToolStripMenuItem"
        Me.TiedostoToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.TiedostoToolStripMenuItem.Text = "Tiedosto"
        '
        'UuusiLaskuToolStripMenuItem
        '
        Me.UuusiLaskuToolStripMenuItem.Name = "UuusiLaskuToolStripMenuItem"
        Me.UuusiLaskuToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.UuusiLaskuToolStripMenuItem.Text = "Uusi lasku"
        '
        'HallinnoiLaskujaToolStripMenuItem
        '
        Me.HallinnoiLaskujaToolStripMenuItem.Name = "HallinnoiLaskujaToolStripMenuItem"
        Me.HallinnoiLaskujaToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.HallinnoiLaskujaToolStripMenuItem.Text = "Hallinnoi laskuja"
        '
        'SuljeToolStripMenuItem
        '
        Me.SuljeToolStripMenuItem.Name = "SuljeToolStripMenuItem"
        Me.SuljeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SuljeToolStripMenuItem.Text = "Sulje lasku"
        '
        'TallennaToolStripMenuItem
        '
        Me.TallennaToolStripMenuItem.Name = "TallennaToolStripMenuItem"
        Me.TallennaToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.TallennaToolStripMenuItem.Text = "Tallenna"
        '
        'LopetaOhjelmaToolStripMenuItem
        '
        Me.LopetaOhjelmaToolStripMenuItem.Name = "LopetaOhjelmaToolStripMenuItem"
        Me.LopetaOhjelmaToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.LopetaOhjelmaToolStripMenuItem.Text = "Lopeta ohjelma"
        '
        'PerustiedotToolStripMenuItem
        '
        Me.PerustiedotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjoneuvorekisteriToolStripMenuItem, Me.AsiakasrekisteriToolStripMenuItem, Me.OmatTyötToolStripMenuItem, Me.VaraosavarastoToolStripMenuItem, Me.VaraosahinnastotToolStripMenuItem, Me.YrityksenTiedotToolStripMenuItem, Me.AsetuksetToolStripMenuItem})
        Me.PerustiedotToolStripMenuItem.Name = "PerustiedotToolStripMenuItem"
        Me.PerustiedotToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.PerustiedotToolStripMenuItem.Text = "Perustiedot"
        '
        'AjoneuvorekisteriToolStripMenuItem
        '
        Me.AjoneuvorekisteriToolStripMenuItem.Name = "AjoneuvorekisteriToolStripMenuItem"
        Me.AjoneuvorekisteriToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AjoneuvorekisteriToolStripMenuItem.Text = "Ajoneuvorekisteri"
        '
        'AsiakasrekisteriToolStripMenuItem
        '
        Me.AsiakasrekisteriToolStripMenuItem.Name = "AsiakasrekisteriToolStripMenuItem"
        Me.AsiakasrekisteriToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AsiakasrekisteriToolStripMenuItem.Text = "Asiakasrekisteri"
        '
        'OmatTyötToolStripMenuItem
        '
        Me.OmatTyötToolStripMenuItem.Name = "OmatTyötToolStripMenuItem"
        Me.OmatTyötToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.OmatTyötToolStripMenuItem.Text = "Omat työt"
        '
        'VaraosavarastoToolStripMenuItem
        '
        Me.VaraosavarastoToolStripMenuItem.Name = "VaraosavarastoToolStripMenuItem"
        Me.VaraosavarastoToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.VaraosavarastoToolStripMenuItem.Text = "Varaosavarasto"
        '
        'VaraosahinnastotToolStripMenuItem
        '
        Me.VaraosahinnastotToolStripMenuItem.Name = "VaraosahinnastotToolStripMenuItem"
        Me.VaraosahinnastotToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.VaraosahinnastotToolStripMenuItem.Text = " -  Varaosahinnastot"
        '
        'YrityksenTiedotToolStripMenuItem
        '
        Me.YrityksenTiedotToolStripMenuItem.Name = "YrityksenTiedotToolStripMenuItem"
        Me.YrityksenTiedotToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.YrityksenTiedotToolStripMenuItem.Text = "Yrityksen tiedot"
        '
        'AsetuksetToolStripMenuItem
        '
        Me.AsetuksetToolStripMenuItem.Name = "AsetuksetToolStripMenuItem"
        Me.AsetuksetToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AsetuksetToolStripMenuItem.Text = "Asetukset"
        '
        'RaportitToolStripMenuItem1
        '
        Me.RaportitToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AsiakasraportitToolStripMenuItem, Me.KuukausimyyntiToolStripMenuItem, Me.MyydytVaraosatToolStripMenuItem, Me.AsentajaRaporttiToolStripMenuItem, Me.AsentajienTunnitToolStripMenuItem})
        Me.RaportitToolStripMenuItem1.Name = "RaportitToolStripMenuItem1"
        Me.RaportitToolStripMenuItem1.Size = New System.Drawing.Size(61, 20)
        Me.RaportitToolStripMenuItem1.Text = "Raportit"
        '
        'AsiakasraportitToolStripMenuItem
        '
        Me.AsiakasraportitToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AsiakkaanHistoriaToolStripMenuItem, Me.TietosuojaTulosteToolStripMenuItem})
        Me.AsiakasraportitToolStripMenuItem.Name = "AsiakasraportitToolStripMenuItem"
        Me.AsiakasraportitToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.AsiakasraportitToolStripMenuItem.Text = "Asiakas raportit"
        '
        'AsiakkaanHistoriaToolStripMenuItem
        '
        Me.AsiakkaanHistoriaToolStripMenuItem.Name = "AsiakkaanHistoriaToolStripMenuItem"
        Me.AsiakkaanHistoriaToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.AsiakkaanHistoriaToolStripMenuItem.Text = "Asiakkaan historia"
        '
        'TietosuojaTulosteToolStripMenuItem
        '
        Me.TietosuojaTulosteToolStripMenuItem.Name = "TietosuojaTulosteToolStripMenuItem"
        Me.TietosuojaTulosteToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.TietosuojaTulosteToolStripMenuItem.Text = "Tietosuoja tuloste"
        '
        'KuukausimyyntiToolStripMenuItem
        '
        Me.KuukausimyyntiToolStripMenuItem.Name = "KuukausimyyntiToolStripMenuItem"
        Me.KuukausimyyntiToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.KuukausimyyntiToolStripMenuItem.Text = "Kuukausimyynti"
        '
        'MyydytVaraosatToolStripMenuItem
        '
        Me.MyydytVaraosatToolStripMenuItem.Name = "MyydytVaraosatToolStripMenuItem"
        Me.MyydytVaraosatToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.MyydytVaraosatToolStripMenuItem.Text = "Myydyt varaosat"
        '
        'AsentajaRaporttiToolStripMenuItem
        '
        Me.AsentajaRaporttiToolStripMenuItem.Name = "AsentajaRaporttiToolStripMenuItem"
        Me.AsentajaRaporttiToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.AsentajaRaporttiToolStripMenuItem.Text = "Asentaja raportti"
        '
        'AsentajienTunnitToolStripMenuItem
        '
        Me.AsentajienTunnitToolStripMenuItem.Name = "AsentajienTunnitToolStripMenuItem"
        Me.AsentajienTunnitToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.AsentajienTunnitToolStripMenuItem.Text = "Kaikkien asentajien tunnit"
        '
        'ApuohjelmatToolStripMenuItem
        '
        Me.ApuohjelmatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TietokannanVarmuuskopiointiToolStripMenuItem, Me.VarmuuskopionPalautusToolStripMenuItem, Me.KoipiTiedotVanhastaToolStripMenuItem, Me.VieTiedotCSVToolStripMenuItem, Me.TuoVaraosahinnastoToolStripMenuItem, Me.LaskeALVtUudelleenToolStripMenuItem, Me.EtäyhteydenValmisteluToolStripMenuItem, Me.PalautaPoistetutVaraosarivitToolStripMenuItem})
        Me.ApuohjelmatToolStripMenuItem.Name = "ApuohjelmatToolStripMenuItem"
        Me.ApuohjelmatToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.ApuohjelmatToolStripMenuItem.Text = "Apuohjelmat"
        '
        'TietokannanVarmuuskopiointiToolStripMenuItem
        '
        Me.TietokannanVarmuuskopiointiToolStripMenuItem.Name = "TietokannanVarmuuskopiointiToolStripMenuItem"
        Me.TietokannanVarmuuskopiointiToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.TietokannanVarmuuskopiointiToolStripMenuItem.Text = "Tietokannan varmuuskopiointi"
        '
        'VarmuuskopionPalautusToolStripMenuItem
        '
        Me.VarmuuskopionPalautusToolStripMenuItem.Name = "VarmuuskopionPalautusToolStripMenuItem"
        Me.VarmuuskopionPalautusToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.VarmuuskopionPalautusToolStripMenuItem.Text = "Varmuuskopion palautus"
        '
        'KoipiTiedotVanhastaToolStripMenuItem
        '
        Me.KoipiTiedotVanhastaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AsiakasrekisteriToolStripMenuItem1, Me.AsentajatToolStripMenuItem1, Me.AutotToolStripMenuItem, Me.VaraosavarastoToolStripMenuItem1, Me.LisääAsiakkaalleRekkariToolStripMenuItem})
        Me.KoipiTiedotVanhastaToolStripMenuItem.Name = "KoipiTiedotVanhastaToolStripMenuItem"
        Me.KoipiTiedotVanhastaToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.KoipiTiedotVanhastaToolStripMenuItem.Text = "Kopioi tiedot vanhasta"
        '
        'AsiakasrekisteriToolStripMenuItem1
        '
        Me.AsiakasrekisteriToolStripMenuItem1.Name = "AsiakasrekisteriToolStripMenuItem1"
        Me.AsiakasrekisteriToolStripMenuItem1.Size = New System.Drawing.Size(217, 22)
        Me.AsiakasrekisteriToolStripMenuItem1.Text = "Asiakasrekisteri"
        '
        'AsentajatToolStripMenuItem1
        '
        Me.AsentajatToolStripMenuItem1.Name = "AsentajatToolStripMenuItem1"
        Me.AsentajatToolStripMenuItem1.Size = New System.Drawing.Size(217, 22)
        Me.AsentajatToolStripMenuItem1.Text = "Asentajat"
        '
        'AutotToolStripMenuItem
        '
        Me.AutotToolStripMenuItem.Name = "AutotToolStripMenuItem"
        Me.AutotToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.AutotToolStripMenuItem.Text = "Autot joissa rekisteritunnus"
        '
        'VaraosavarastoToolStripMenuItem1
        '
        Me.VaraosavarastoToolStripMenuItem1.Name = "VaraosavarastoToolStripMenuItem1"
        Me.VaraosavarastoToolStripMenuItem1.Size = New System.Drawing.Size(217, 22)
        Me.VaraosavarastoToolStripMenuItem1.Text = "Varaosavarasto"
        '
        'LisääAsiakkaalleRekkariToolStripMenuItem
        '
        Me.LisääAsiakkaalleRekkariToolStripMenuItem.Name = "LisääAsiakkaalleRekkariToolStripMenuItem"
        Me.LisääAsiakkaalleRekkariToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.LisääAsiakkaalleRekkariToolStripMenuItem.Text = "Lisää asiakkaalle rekkari"
        '
        'VieTiedotCSVToolStripMenuItem
        '
        Me.VieTiedotCSVToolStripMenuItem.Name = "VieTiedotCSVToolStripMenuItem"
        Me.VieTiedotCSVToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.VieTiedotCSVToolStripMenuItem.Text = "Vie laskujen tiedot tiedostoon"
        '
        'TuoVaraosahinnastoToolStripMenuItem
        '
        Me.TuoVaraosahinnastoToolStripMenuItem.Name = "TuoVaraosahinnastoToolStripMenuItem"
        Me.TuoVaraosahinnastoToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.TuoVaraosahinnastoToolStripMenuItem.Text = "Tuo varaosahinnasto"
        '
        'LaskeALVtUudelleenToolStripMenuItem
        '
        Me.LaskeALVtUudelleenToolStripMenuItem.Name = "LaskeALVtUudelleenToolStripMenuItem"
        Me.LaskeALVtUudelleenToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.LaskeALVtUudelleenToolStripMenuItem.Text = "Korjaa laskujen ALVt"
        '
        'EtäyhteydenValmisteluToolStripMenuItem
        '
        Me.EtäyhteydenValmisteluToolStripMenuItem.Name = "EtäyhteydenValmisteluToolStripMenuItem"
        Me.EtäyhteydenValmisteluToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.EtäyhteydenValmisteluToolStripMenuItem.Text = "Etäyhteyden valmistelu"
        '
        'PalautaPoistetutVaraosarivitToolStripMenuItem
        '
        Me.PalautaPoistetutVaraosarivitToolStripMenuItem.Name = "PalautaPoistetutVaraosarivitToolStripMenuItem"
        Me.PalautaPoistetutVaraosarivitToolStripMenuItem.Size = New System.Drawing.Size(235, 22)
        Me.PalautaPoistetutVaraosarivitToolStripMenuItem.Text = "Palauta poistetut varaosarivit"
        '
        'AjanvarausToolStripMenuItem
        '
        Me.AjanvarausToolStripMenuItem.Name = "AjanvarausToolStripMenuItem"
        Me.AjanvarausToolStripMenuItem.Size = New System.Drawing.Size(77, 20)
        Me.AjanvarausToolStripMenuItem.Text = "Ajanvaraus"
        '
        'OhjeToolStripMenuItem
        '
        Me.OhjeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OhjeToolStripMenuItem1, Me.RekisteröiToolStripMenuItem, Me.TarkistaPäivityksetToolStripMenuItem, Me.AsennaBetaversioToolStripMenuItem, Me.PalautaEdellinenOhjelmaversioToolStripMenuItem, Me.RekisteriselosteToolStripMenuItem, Me.TietojaOhjelmastaToolStripMenuItem})
        Me.OhjeToolStripMenuItem.Name = "OhjeToolStripMenuItem"
        Me.OhjeToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.OhjeToolStripMenuItem.Text = "Tietoja"
        '
        'OhjeToolStripMenuItem1
        '
        Me.OhjeToolStripMenuItem1.Name = "OhjeToolStripMenuItem1"
        Me.OhjeToolStripMenuItem1.Size = New System.Drawing.Size(255, 22)
        Me.OhjeToolStripMenuItem1.Text = "Ohje"
        '
        'RekisteröiToolStripMenuItem
        '
        Me.RekisteröiToolStripMenuItem.Name = "RekisteröiToolStripMenuItem"
        Me.RekisteröiToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.RekisteröiToolStripMenuItem.Text = "Rekisteröinti"
        '
        'TarkistaPäivityksetToolStripMenuItem
        '
        Me.TarkistaPäivityksetToolStripMenuItem.Name = "TarkistaPäivityksetToolStripMenuItem"
        Me.TarkistaPäivityksetToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.TarkistaPäivityksetToolStripMenuItem.Text = "Tarkista ja asenna päivitykset"
        '
        'AsennaBetaversioToolStripMenuItem
        '
        Me.AsennaBetaversioToolStripMenuItem.Name = "AsennaBetaversioToolStripMenuItem"
        Me.AsennaBetaversioToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.AsennaBetaversioToolStripMenuItem.Text = " -  Tarkista ja asenna Betaversio"
        '
        'PalautaEdellinenOhjelmaversioToolStripMenuItem
        '
        Me.PalautaEdellinenOhjelmaversioToolStripMenuItem.Name = "PalautaEdellinenOhjelmaversioToolStripMenuItem"
        Me.PalautaEdellinenOhjelmaversioToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.PalautaEdellinenOhjelmaversioToolStripMenuItem.Text = " -  Palauta edellinen ohjelmaversio"
        '
        'RekisteriselosteToolStripMenuItem
        '
        Me.RekisteriselosteToolStripMenuItem.Name = "RekisteriselosteToolStripMenuItem"
        Me.RekisteriselosteToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.RekisteriselosteToolStripMenuItem.Text = "Rekisteriseloste"
        '
        'TietojaOhjelmastaToolStripMenuItem
        '
        Me.TietojaOhjelmastaToolStripMenuItem.Name = "TietojaOhjelmastaToolStripMenuItem"
        Me.TietojaOhjelmastaToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.TietojaOhjelmastaToolStripMenuItem.Text = "Tietoja ohjelmasta"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.CloseToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(882, 27)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.NewToolStripButton.Text = "&New"
        Me.NewToolStripButton.ToolTipText = "Uusi"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.OpenToolStripButton.Text = "&Open"
        Me.OpenToolStripButton.ToolTipText = "Avaa"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.SaveToolStripButton.Text = "&Save"
        Me.SaveToolStripButton.ToolTipText = "Tallenna"
        '
        'CloseToolStripButton
        '
        Me.CloseToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CloseToolStripButton.Image = CType(resources.GetObject("CloseToolStripButton.Image"), System.Drawing.Image)
        Me.CloseToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CloseToolStripButton.Name = "CloseToolStripButton"
        Me.CloseToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.CloseToolStripButton.Text = "&Close"
        Me.CloseToolStripButton.ToolTipText = "Sulje"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabAuto)
        Me.TabControl1.Controls.Add(Me.tabAsiakas)
        Me.TabControl1.Controls.Add(Me.tabTyoErittely)
        Me.TabControl1.Controls.Add(Me.tabOsaErittely)
        Me.TabControl1.Controls.Add(Me.tabLaskutus)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(882, 488)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Visible = False
        '
        'tabAuto
        '
        Me.tabAuto.Controls.Add(Me.btnAutoTallenna)
        Me.tabAuto.Controls.Add(Me.btnAutoSeuraava)
        Me.tabAuto.Controls.Add(HuomLabel)
        Me.tabAuto.Controls.Add(Me.txtHuom)
        Me.tabAuto.Controls.Add(KmLabel)
        Me.tabAuto.Controls.Add(Me.txtKm)
        Me.tabAuto.Controls.Add(VuosimalliLabel)
        Me.tabAuto.Controls.Add(Me.txtVuosimalli)
        Me.tabAuto.Controls.Add(MalliLabel)
        Me.tabAuto.Controls.Add(Me.txtMalli)
        Me.tabAuto.Controls.Add(MerkkiLabel)
        Me.tabAuto.Controls.Add(Me.txtMerkki)
        Me.tabAuto.Controls.Add(RekisteritunnusLabel)
        Me.tabAuto.Controls.Add(Me.txtRekisteritunnus)
        Me.tabAuto.Location = New System.Drawing.Point(4, 22)
        Me.tabAuto.Name = "tabAuto"
        Me.tabAuto.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAuto.Size = New System.Drawing.Size(874, 462)
        Me.tabAuto.TabIndex = 3
        Me.tabAuto.Text = "Auto"
        Me.tabAuto.UseVisualStyleBackColor = True
        '
        'btnAutoTallenna
        '
        Me.btnAutoTallenna.Location = New System.Drawing.Point(772, 433)
        Me.btnAutoTallenna.Name = "btnAutoTallenna"
        Me.btnAutoTallenna.Size = New System.Drawing.Size(75, 23)
        Me.btnAutoTallenna.TabIndex = 24
        Me.btnAutoTallenna.Text = "Tallenna"
        Me.btnAutoTallenna.UseVisualStyleBackColor = True
        '
        'btnAutoSeuraava
        '
        Me.btnAutoSeuraava.Location = New System.Drawing.Point(653, 433)
        Me.btnAutoSeuraava.Name = "btnAutoSeuraava"
        Me.btnAutoSeuraava.Size = New System.Drawing.Size(75, 23)
        Me.btnAutoSeuraava.TabIndex = 23
        Me.btnAutoSeuraava.Text = "Seuraava"
        Me.btnAutoSeuraava.UseVisualStyleBackColor = True
        '
        'txtHuom
        '
        Me.txtHuom.Location = New System.Drawing.Point(113, 184)
        Me.txtHuom.Multiline = True
        Me.txtHuom.Name = "txtHuom"
        Me.txtHuom.Size = New System.Drawing.Size(273, 175)
        Me.txtHuom.TabIndex = 11
        '
        'txtKm
        '
        Me.txtKm.Location = New System.Drawing.Point(334, 137)
        Me.txtKm.Name = "txtKm"
        Me.txtKm.Size = New System.Drawing.Size(100, 20)
        Me.txtKm.TabIndex = 9
        '
        'txtVuosimalli
        '
        Me.txtVuosimalli.Location = New System.Drawing.Point(113, 137)
        Me.txtVuosimalli.Name = "txtVuosimalli"
        Me.txtVuosimalli.Size = New System.Drawing.Size(100, 20)
        Me.txtVuosimalli.TabIndex = 7
        '
        'txtMalli
        '
        Me.txtMalli.Location = New System.Drawing.Point(113, 98)
        Me.txtMalli.Name = "txtMalli"
        Me.txtMalli.Size = New System.Drawing.Size(227, 20)
        Me.txtMalli.TabIndex = 5
        '
        'txtMerkki
        '
        Me.txtMerkki.Location = New System.Drawing.Point(113, 68)
        Me.txtMerkki.Name = "txtMerkki"
        Me.txtMerkki.Size = New System.Drawing.Size(146, 20)
        Me.txtMerkki.TabIndex = 3
        '
        'txtRekisteritunnus
        '
        Me.txtRekisteritunnus.Location = New System.Drawing.Point(113, 37)
        Me.txtRekisteritunnus.Name = "txtRekisteritunnus"
        Me.txtRekisteritunnus.Size = New System.Drawing.Size(100, 20)
        Me.txtRekisteritunnus.TabIndex = 1
        '
        'tabAsiakas
        '
        Me.tabAsiakas.AutoScroll = True
        Me.tabAsiakas.Controls.Add(Label36)
        Me.tabAsiakas.Controls.Add(Me.txtHaFinvoiceMediator)
        Me.tabAsiakas.Controls.Add(Label24)
        Me.tabAsiakas.Controls.Add(Me.txtMaFinvoiceMediator)
        Me.tabAsiakas.Controls.Add(Label15)
        Me.tabAsiakas.Controls.Add(Me.txtFinvoiceMediator)
        Me.tabAsiakas.Controls.Add(Label14)
        Me.tabAsiakas.Controls.Add(Me.txtMaFinvoiceID)
        Me.tabAsiakas.Controls.Add(Label12)
        Me.tabAsiakas.Controls.Add(Me.txtHaFinvoiceID)
        Me.tabAsiakas.Controls.Add(Label8)
        Me.tabAsiakas.Controls.Add(Me.txtFinvoiceID)
        Me.tabAsiakas.Controls.Add(Me.btnTietosuojaseloste)
        Me.tabAsiakas.Controls.Add(Me.btnHaeVanhasta)
        Me.tabAsiakas.Controls.Add(Me.btnMuutaTallennaMA)
        Me.tabAsiakas.Controls.Add(Me.btnMuutaTallennaHA)
        Me.tabAsiakas.Controls.Add(Me.btnMuutaTallennaOM)
        Me.tabAsiakas.Controls.Add(Me.optMuu)
        Me.tabAsiakas.Controls.Add(Me.optHa)
        Me.tabAsiakas.Controls.Add(Me.optOm)
        Me.tabAsiakas.Controls.Add(Me.Label50)
        Me.tabAsiakas.Controls.Add(Me.Label49)
        Me.tabAsiakas.Controls.Add(Me.Label48)
        Me.tabAsiakas.Controls.Add(Me.btnUusiHa)
        Me.tabAsiakas.Controls.Add(Me.btnHaeHa)
        Me.tabAsiakas.Controls.Add(Label25)
        Me.tabAsiakas.Controls.Add(Me.txtHaAsiakasnumero)
        Me.tabAsiakas.Controls.Add(Label26)
        Me.tabAsiakas.Controls.Add(Me.txtHaNimi)
        Me.tabAsiakas.Controls.Add(Label27)
        Me.tabAsiakas.Controls.Add(Me.txtHaOsoite)
        Me.tabAsiakas.Controls.Add(Label28)
        Me.tabAsiakas.Controls.Add(Me.txtHaPostinumero)
        Me.tabAsiakas.Controls.Add(Me.txtHaPtp)
        Me.tabAsiakas.Controls.Add(Label29)
        Me.tabAsiakas.Controls.Add(Me.txtHaPuhelin)
        Me.tabAsiakas.Controls.Add(Label30)
        Me.tabAsiakas.Controls.Add(Me.txtHaGsm)
        Me.tabAsiakas.Controls.Add(Label31)
        Me.tabAsiakas.Controls.Add(Me.txtHaSähköposti)
        Me.tabAsiakas.Controls.Add(Label32)
        Me.tabAsiakas.Controls.Add(Me.txtHaYtunnus)
        Me.tabAsiakas.Controls.Add(Me.btnUusiMa)
        Me.tabAsiakas.Controls.Add(Me.btnHaeMa)
        Me.tabAsiakas.Controls.Add(Label16)
        Me.tabAsiakas.Controls.Add(Me.txtMaAsiakasnumero)
        Me.tabAsiakas.Controls.Add(Label17)
        Me.tabAsiakas.Controls.Add(Me.txtMaNimi)
        Me.tabAsiakas.Controls.Add(Label18)
        Me.tabAsiakas.Controls.Add(Me.txtMaOsoite)
        Me.tabAsiakas.Controls.Add(Label19)
        Me.tabAsiakas.Controls.Add(Me.txtMaPostinumero)
        Me.tabAsiakas.Controls.Add(Me.txtMaPtp)
        Me.tabAsiakas.Controls.Add(Label20)
        Me.tabAsiakas.Controls.Add(Me.txtMaPuhelin)
        Me.tabAsiakas.Controls.Add(Label21)
        Me.tabAsiakas.Controls.Add(Me.txtMaGsm)
        Me.tabAsiakas.Controls.Add(Label22)
        Me.tabAsiakas.Controls.Add(Me.txtMaSähköposti)
        Me.tabAsiakas.Controls.Add(Label23)
        Me.tabAsiakas.Controls.Add(Me.txtMaYtunnus)
        Me.tabAsiakas.Controls.Add(Me.btnUusiAsiakas)
        Me.tabAsiakas.Controls.Add(Me.btnTallennaAsiakas)
        Me.tabAsiakas.Controls.Add(Me.btnSeuraava)
        Me.tabAsiakas.Controls.Add(Me.btnEdellinen)
        Me.tabAsiakas.Controls.Add(Me.btnHaeAsiakas)
        Me.tabAsiakas.Controls.Add(AsiakasnumeroLabel)
        Me.tabAsiakas.Controls.Add(Me.txtAsiakasnumero)
        Me.tabAsiakas.Controls.Add(AsiakkaanNimiLabel)
        Me.tabAsiakas.Controls.Add(Me.txtAsiakkaanNimi)
        Me.tabAsiakas.Controls.Add(LaskutusosoiteLabel)
        Me.tabAsiakas.Controls.Add(Me.txtLaskutusosoite)
        Me.tabAsiakas.Controls.Add(PostinumeroLabel)
        Me.tabAsiakas.Controls.Add(Me.txtPostinumero)
        Me.tabAsiakas.Controls.Add(Me.txtPostitoimipaikka)
        Me.tabAsiakas.Controls.Add(PuhelinLabel)
        Me.tabAsiakas.Controls.Add(Me.txtPuhelin)
        Me.tabAsiakas.Controls.Add(GSMLabel)
        Me.tabAsiakas.Controls.Add(Me.txtGSM)
        Me.tabAsiakas.Controls.Add(SähköpostiosoiteLabel)
        Me.tabAsiakas.Controls.Add(Me.txtSähköpostiosoite)
        Me.tabAsiakas.Controls.Add(YtunnusLabel)
        Me.tabAsiakas.Controls.Add(Me.txtYtunnus)
        Me.tabAsiakas.Location = New System.Drawing.Point(4, 22)
        Me.tabAsiakas.Name = "tabAsiakas"
        Me.tabAsiakas.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAsiakas.Size = New System.Drawing.Size(874, 462)
        Me.tabAsiakas.TabIndex = 0
        Me.tabAsiakas.Text = "Asiakas"
        Me.tabAsiakas.UseVisualStyleBackColor = True
        '
        'txtHaFinvoiceMediator
        '
        Me.txtHaFinvoiceMediator.Enabled = False
        Me.txtHaFinvoiceMediator.Location = New System.Drawing.Point(309, 436)
        Me.txtHaFinvoiceMediator.Name = "txtHaFinvoiceMediator"
        Me.txtHaFinvoiceMediator.Size = New System.Drawing.Size(100, 20)
        Me.txtHaFinvoiceMediator.TabIndex = 94
        '
        'txtMaFinvoiceMediator
        '
        Me.txtMaFinvoiceMediator.Enabled = False
        Me.txtMaFinvoiceMediator.Location = New System.Drawing.Point(747, 241)
        Me.txtMaFinvoiceMediator.Name = "txtMaFinvoiceMediator"
        Me.txtMaFinvoiceMediator.Size = New System.Drawing.Size(100, 20)
        Me.txtMaFinvoiceMediator.TabIndex = 92
        '
        'txtFinvoiceMediator
        '
        Me.txtFinvoiceMediator.Enabled = False
        Me.txtFinvoiceMediator.Location = New System.Drawing.Point(309, 215)
        Me.txtFinvoiceMediator.Name = "txtFinvoiceMediator"
        Me.txtFinvoiceMediator.Size = New System.Drawing.Size(100, 20)
        Me.txtFinvoiceMediator.TabIndex = 90
        '
        'txtMaFinvoiceID
        '
        Me.txtMaFinvoiceID.Enabled = False
        Me.txtMaFinvoiceID.Location = New System.Drawing.Point(562, 241)
        Me.txtMaFinvoiceID.Name = "txtMaFinvoiceID"
        Me.txtMaFinvoiceID.Size = New System.Drawing.Size(112, 20)
        Me.txtMaFinvoiceID.TabIndex = 34
        '
        'txtHaFinvoiceID
        '
        Me.txtHaFinvoiceID.Enabled = False
        Me.txtHaFinvoiceID.Location = New System.Drawing.Point(124, 436)
        Me.txtHaFinvoiceID.Name = "txtHaFinvoiceID"
        Me.txtHaFinvoiceID.Size = New System.Drawing.Size(112, 20)
        Me.txtHaFinvoiceID.TabIndex = 22
        '
        'txtFinvoiceID
        '
        Me.txtFinvoiceID.Enabled = False
        Me.txtFinvoiceID.Location = New System.Drawing.Point(124, 215)
        Me.txtFinvoiceID.Name = "txtFinvoiceID"
        Me.txtFinvoiceID.Size = New System.Drawing.Size(112, 20)
        Me.txtFinvoiceID.TabIndex = 10
        '
        'btnTietosuojaseloste
        '
        Me.btnTietosuojaseloste.Location = New System.Drawing.Point(470, 331)
        Me.btnTietosuojaseloste.Name = "btnTietosuojaseloste"
        Me.btnTietosuojaseloste.Size = New System.Drawing.Size(157, 32)
        Me.btnTietosuojaseloste.TabIndex = 83
        Me.btnTietosuojaseloste.Text = "Tietosuojaseloste"
        Me.btnTietosuojaseloste.UseVisualStyleBackColor = True
        '
        'btnHaeVanhasta
        '
        Me.btnHaeVanhasta.Location = New System.Drawing.Point(470, 286)
        Me.btnHaeVanhasta.Name = "btnHaeVanhasta"
        Me.btnHaeVanhasta.Size = New System.Drawing.Size(157, 38)
        Me.btnHaeVanhasta.TabIndex = 82
        Me.btnHaeVanhasta.Text = "Hae tiedot vanhasta"
        Me.btnHaeVanhasta.UseVisualStyleBackColor = True
        '
        'btnMuutaTallennaMA
        '
        Me.btnMuutaTallennaMA.Enabled = False
        Me.btnMuutaTallennaMA.Location = New System.Drawing.Point(748, 187)
        Me.btnMuutaTallennaMA.Name = "btnMuutaTallennaMA"
        Me.btnMuutaTallennaMA.Size = New System.Drawing.Size(99, 23)
        Me.btnMuutaTallennaMA.TabIndex = 36
        Me.btnMuutaTallennaMA.Text = "Muokkaa"
        Me.btnMuutaTallennaMA.UseVisualStyleBackColor = True
        '
        'btnMuutaTallennaHA
        '
        Me.btnMuutaTallennaHA.Location = New System.Drawing.Point(309, 385)
        Me.btnMuutaTallennaHA.Name = "btnMuutaTallennaHA"
        Me.btnMuutaTallennaHA.Size = New System.Drawing.Size(99, 23)
        Me.btnMuutaTallennaHA.TabIndex = 24
        Me.btnMuutaTallennaHA.Text = "Muokkaa"
        Me.btnMuutaTallennaHA.UseVisualStyleBackColor = True
        '
        'btnMuutaTallennaOM
        '
        Me.btnMuutaTallennaOM.Location = New System.Drawing.Point(309, 163)
        Me.btnMuutaTallennaOM.Name = "btnMuutaTallennaOM"
        Me.btnMuutaTallennaOM.Size = New System.Drawing.Size(99, 23)
        Me.btnMuutaTallennaOM.TabIndex = 12
        Me.btnMuutaTallennaOM.Text = "Muokkaa"
        Me.btnMuutaTallennaOM.UseVisualStyleBackColor = True
        '
        'optMuu
        '
        Me.optMuu.AutoSize = True
        Me.optMuu.Location = New System.Drawing.Point(726, 13)
        Me.optMuu.Name = "optMuu"
        Me.optMuu.Size = New System.Drawing.Size(46, 17)
        Me.optMuu.TabIndex = 81
        Me.optMuu.Text = "Muu"
        Me.optMuu.UseVisualStyleBackColor = True
        '
        'optHa
        '
        Me.optHa.AutoSize = True
        Me.optHa.Location = New System.Drawing.Point(647, 11)
        Me.optHa.Name = "optHa"
        Me.optHa.Size = New System.Drawing.Size(54, 17)
        Me.optHa.TabIndex = 80
        Me.optHa.Text = "Haltija"
        Me.optHa.UseVisualStyleBackColor = True
        '
        'optOm
        '
        Me.optOm.AutoSize = True
        Me.optOm.Checked = True
        Me.optOm.Location = New System.Drawing.Point(562, 13)
        Me.optOm.Name = "optOm"
        Me.optOm.Size = New System.Drawing.Size(65, 17)
        Me.optOm.TabIndex = 79
        Me.optOm.TabStop = True
        Me.optOm.Text = "Omistaja"
        Me.optOm.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(454, 37)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(67, 16)
        Me.Label50.TabIndex = 78
        Me.Label50.Text = "Maksaja"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(16, 240)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(53, 16)
        Me.Label49.TabIndex = 77
        Me.Label49.Text = "Haltija"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(21, 13)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(69, 16)
        Me.Label48.TabIndex = 76
        Me.Label48.Text = "Omistaja"
        '
        'btnUusiHa
        '
        Me.btnUusiHa.Location = New System.Drawing.Point(365, 360)
        Me.btnUusiHa.Name = "btnUusiHa"
        Me.btnUusiHa.Size = New System.Drawing.Size(44, 23)
        Me.btnUusiHa.TabIndex = 23
        Me.btnUusiHa.Text = "Uusi"
        Me.btnUusiHa.UseVisualStyleBackColor = True
        '
        'btnHaeHa
        '
        Me.btnHaeHa.Location = New System.Drawing.Point(309, 359)
        Me.btnHaeHa.Name = "btnHaeHa"
        Me.btnHaeHa.Size = New System.Drawing.Size(52, 23)
        Me.btnHaeHa.TabIndex = 22
        Me.btnHaeHa.Text = "Hae..."
        Me.btnHaeHa.UseVisualStyleBackColor = True
        '
        'txtHaAsiakasnumero
        '
        Me.txtHaAsiakasnumero.Enabled = False
        Me.txtHaAsiakasnumero.Location = New System.Drawing.Point(124, 258)
        Me.txtHaAsiakasnumero.Name = "txtHaAsiakasnumero"
        Me.txtHaAsiakasnumero.Size = New System.Drawing.Size(53, 20)
        Me.txtHaAsiakasnumero.TabIndex = 13
        Me.txtHaAsiakasnumero.Text = "0"
        '
        'txtHaNimi
        '
        Me.txtHaNimi.Enabled = False
        Me.txtHaNimi.Location = New System.Drawing.Point(124, 284)
        Me.txtHaNimi.Name = "txtHaNimi"
        Me.txtHaNimi.Size = New System.Drawing.Size(285, 20)
        Me.txtHaNimi.TabIndex = 15
        '
        'txtHaOsoite
        '
        Me.txtHaOsoite.Enabled = False
        Me.txtHaOsoite.Location = New System.Drawing.Point(124, 310)
        Me.txtHaOsoite.Name = "txtHaOsoite"
        Me.txtHaOsoite.Size = New System.Drawing.Size(285, 20)
        Me.txtHaOsoite.TabIndex = 16
        '
        'txtHaPostinumero
        '
        Me.txtHaPostinumero.Enabled = False
        Me.txtHaPostinumero.Location = New System.Drawing.Point(124, 336)
        Me.txtHaPostinumero.MaxLength = 5
        Me.txtHaPostinumero.Name = "txtHaPostinumero"
        Me.txtHaPostinumero.Size = New System.Drawing.Size(100, 20)
        Me.txtHaPostinumero.TabIndex = 17
        '
        'txtHaPtp
        '
        Me.txtHaPtp.Enabled = False
        Me.txtHaPtp.Location = New System.Drawing.Point(230, 336)
        Me.txtHaPtp.Name = "txtHaPtp"
        Me.txtHaPtp.Size = New System.Drawing.Size(179, 20)
        Me.txtHaPtp.TabIndex = 18
        '
        'txtHaPuhelin
        '
        Me.txtHaPuhelin.Enabled = False
        Me.txtHaPuhelin.Location = New System.Drawing.Point(124, 362)
        Me.txtHaPuhelin.Name = "txtHaPuhelin"
        Me.txtHaPuhelin.Size = New System.Drawing.Size(179, 20)
        Me.txtHaPuhelin.TabIndex = 19
        '
        'txtHaGsm
        '
        Me.txtHaGsm.Enabled = False
        Me.txtHaGsm.Location = New System.Drawing.Point(124, 388)
        Me.txtHaGsm.Name = "txtHaGsm"
        Me.txtHaGsm.Size = New System.Drawing.Size(179, 20)
        Me.txtHaGsm.TabIndex = 20
        '
        'txtHaSähköposti
        '
        Me.txtHaSähköposti.Enabled = False
        Me.txtHaSähköposti.Location = New System.Drawing.Point(124, 414)
        Me.txtHaSähköposti.Name = "txtHaSähköposti"
        Me.txtHaSähköposti.Size = New System.Drawing.Size(285, 20)
        Me.txtHaSähköposti.TabIndex = 21
        '
        'txtHaYtunnus
        '
        Me.txtHaYtunnus.Enabled = False
        Me.txtHaYtunnus.Location = New System.Drawing.Point(309, 258)
        Me.txtHaYtunnus.Name = "txtHaYtunnus"
        Me.txtHaYtunnus.Size = New System.Drawing.Size(100, 20)
        Me.txtHaYtunnus.TabIndex = 14
        '
        'btnUusiMa
        '
        Me.btnUusiMa.Enabled = False
        Me.btnUusiMa.Location = New System.Drawing.Point(803, 161)
        Me.btnUusiMa.Name = "btnUusiMa"
        Me.btnUusiMa.Size = New System.Drawing.Size(44, 23)
        Me.btnUusiMa.TabIndex = 35
        Me.btnUusiMa.Text = "Uusi"
        Me.btnUusiMa.UseVisualStyleBackColor = True
        '
        'btnHaeMa
        '
        Me.btnHaeMa.Enabled = False
        Me.btnHaeMa.Location = New System.Drawing.Point(747, 161)
        Me.btnHaeMa.Name = "btnHaeMa"
        Me.btnHaeMa.Size = New System.Drawing.Size(52, 23)
        Me.btnHaeMa.TabIndex = 34
        Me.btnHaeMa.Text = "Hae..."
        Me.btnHaeMa.UseVisualStyleBackColor = True
        '
        'txtMaAsiakasnumero
        '
        Me.txtMaAsiakasnumero.Enabled = False
        Me.txtMaAsiakasnumero.Location = New System.Drawing.Point(562, 59)
        Me.txtMaAsiakasnumero.Name = "txtMaAsiakasnumero"
        Me.txtMaAsiakasnumero.Size = New System.Drawing.Size(53, 20)
        Me.txtMaAsiakasnumero.TabIndex = 25
        Me.txtMaAsiakasnumero.Text = "0"
        '
        'txtMaNimi
        '
        Me.txtMaNimi.Enabled = False
        Me.txtMaNimi.Location = New System.Drawing.Point(562, 85)
        Me.txtMaNimi.Name = "txtMaNimi"
        Me.txtMaNimi.Size = New System.Drawing.Size(285, 20)
        Me.txtMaNimi.TabIndex = 27
        '
        'txtMaOsoite
        '
        Me.txtMaOsoite.Enabled = False
        Me.txtMaOsoite.Location = New System.Drawing.Point(562, 111)
        Me.txtMaOsoite.Name = "txtMaOsoite"
        Me.txtMaOsoite.Size = New System.Drawing.Size(285, 20)
        Me.txtMaOsoite.TabIndex = 28
        '
        'txtMaPostinumero
        '
        Me.txtMaPostinumero.Enabled = False
        Me.txtMaPostinumero.Location = New System.Drawing.Point(562, 137)
        Me.txtMaPostinumero.MaxLength = 5
        Me.txtMaPostinumero.Name = "txtMaPostinumero"
        Me.txtMaPostinumero.Size = New System.Drawing.Size(100, 20)
        Me.txtMaPostinumero.TabIndex = 29
        '
        'txtMaPtp
        '
        Me.txtMaPtp.Enabled = False
        Me.txtMaPtp.Location = New System.Drawing.Point(668, 137)
        Me.txtMaPtp.Name = "txtMaPtp"
        Me.txtMaPtp.Size = New System.Drawing.Size(179, 20)
        Me.txtMaPtp.TabIndex = 30
        '
        'txtMaPuhelin
        '
        Me.txtMaPuhelin.Enabled = False
        Me.txtMaPuhelin.Location = New System.Drawing.Point(562, 163)
        Me.txtMaPuhelin.Name = "txtMaPuhelin"
        Me.txtMaPuhelin.Size = New System.Drawing.Size(179, 20)
        Me.txtMaPuhelin.TabIndex = 31
        '
        'txtMaGsm
        '
        Me.txtMaGsm.Enabled = False
        Me.txtMaGsm.Location = New System.Drawing.Point(562, 189)
        Me.txtMaGsm.Name = "txtMaGsm"
        Me.txtMaGsm.Size = New System.Drawing.Size(179, 20)
        Me.txtMaGsm.TabIndex = 32
        '
        'txtMaSähköposti
        '
        Me.txtMaSähköposti.Enabled = False
        Me.txtMaSähköposti.Location = New System.Drawing.Point(562, 215)
        Me.txtMaSähköposti.Name = "txtMaSähköposti"
        Me.txtMaSähköposti.Size = New System.Drawing.Size(285, 20)
        Me.txtMaSähköposti.TabIndex = 33
        '
        'txtMaYtunnus
        '
        Me.txtMaYtunnus.Enabled = False
        Me.txtMaYtunnus.Location = New System.Drawing.Point(747, 59)
        Me.txtMaYtunnus.Name = "txtMaYtunnus"
        Me.txtMaYtunnus.Size = New System.Drawing.Size(100, 20)
        Me.txtMaYtunnus.TabIndex = 26
        '
        'btnUusiAsiakas
        '
        Me.btnUusiAsiakas.Location = New System.Drawing.Point(365, 137)
        Me.btnUusiAsiakas.Name = "btnUusiAsiakas"
        Me.btnUusiAsiakas.Size = New System.Drawing.Size(44, 23)
        Me.btnUusiAsiakas.TabIndex = 11
        Me.btnUusiAsiakas.Text = "Uusi"
        Me.btnUusiAsiakas.UseVisualStyleBackColor = True
        '
        'btnTallennaAsiakas
        '
        Me.btnTallennaAsiakas.Location = New System.Drawing.Point(772, 433)
        Me.btnTallennaAsiakas.Name = "btnTallennaAsiakas"
        Me.btnTallennaAsiakas.Size = New System.Drawing.Size(75, 23)
        Me.btnTallennaAsiakas.TabIndex = 38
        Me.btnTallennaAsiakas.Text = "Tallenna"
        Me.btnTallennaAsiakas.UseVisualStyleBackColor = True
        '
        'btnSeuraava
        '
        Me.btnSeuraava.Location = New System.Drawing.Point(653, 433)
        Me.btnSeuraava.Name = "btnSeuraava"
        Me.btnSeuraava.Size = New System.Drawing.Size(75, 23)
        Me.btnSeuraava.TabIndex = 37
        Me.btnSeuraava.Text = "Seuraava"
        Me.btnSeuraava.UseVisualStyleBackColor = True
        '
        'btnEdellinen
        '
        Me.btnEdellinen.Location = New System.Drawing.Point(519, 433)
        Me.btnEdellinen.Name = "btnEdellinen"
        Me.btnEdellinen.Size = New System.Drawing.Size(75, 23)
        Me.btnEdellinen.TabIndex = 39
        Me.btnEdellinen.Text = "Edellinen"
        Me.btnEdellinen.UseVisualStyleBackColor = True
        '
        'btnHaeAsiakas
        '
        Me.btnHaeAsiakas.Location = New System.Drawing.Point(309, 137)
        Me.btnHaeAsiakas.Name = "btnHaeAsiakas"
        Me.btnHaeAsiakas.Size = New System.Drawing.Size(52, 23)
        Me.btnHaeAsiakas.TabIndex = 10
        Me.btnHaeAsiakas.Text = "Hae..."
        Me.btnHaeAsiakas.UseVisualStyleBackColor = True
        '
        'txtAsiakasnumero
        '
        Me.txtAsiakasnumero.Enabled = False
        Me.txtAsiakasnumero.Location = New System.Drawing.Point(124, 35)
        Me.txtAsiakasnumero.Name = "txtAsiakasnumero"
        Me.txtAsiakasnumero.Size = New System.Drawing.Size(53, 20)
        Me.txtAsiakasnumero.TabIndex = 1
        Me.txtAsiakasnumero.Text = "0"
        '
        'txtAsiakkaanNimi
        '
        Me.txtAsiakkaanNimi.Enabled = False
        Me.txtAsiakkaanNimi.Location = New System.Drawing.Point(124, 61)
        Me.txtAsiakkaanNimi.Name = "txtAsiakkaanNimi"
        Me.txtAsiakkaanNimi.Size = New System.Drawing.Size(285, 20)
        Me.txtAsiakkaanNimi.TabIndex = 3
        '
        'txtLaskutusosoite
        '
        Me.txtLaskutusosoite.Enabled = False
        Me.txtLaskutusosoite.Location = New System.Drawing.Point(124, 87)
        Me.txtLaskutusosoite.Name = "txtLaskutusosoite"
        Me.txtLaskutusosoite.Size = New System.Drawing.Size(285, 20)
        Me.txtLaskutusosoite.TabIndex = 4
        '
        'txtPostinumero
        '
        Me.txtPostinumero.Enabled = False
        Me.txtPostinumero.Location = New System.Drawing.Point(124, 113)
        Me.txtPostinumero.MaxLength = 5
        Me.txtPostinumero.Name = "txtPostinumero"
        Me.txtPostinumero.Size = New System.Drawing.Size(100, 20)
        Me.txtPostinumero.TabIndex = 5
        '
        'txtPostitoimipaikka
        '
        Me.txtPostitoimipaikka.Enabled = False
        Me.txtPostitoimipaikka.Location = New System.Drawing.Point(230, 113)
        Me.txtPostitoimipaikka.Name = "txtPostitoimipaikka"
        Me.txtPostitoimipaikka.Size = New System.Drawing.Size(179, 20)
        Me.txtPostitoimipaikka.TabIndex = 6
        '
        'txtPuhelin
        '
        Me.txtPuhelin.Enabled = False
        Me.txtPuhelin.Location = New System.Drawing.Point(124, 139)
        Me.txtPuhelin.Name = "txtPuhelin"
        Me.txtPuhelin.Size = New System.Drawing.Size(179, 20)
        Me.txtPuhelin.TabIndex = 7
        '
        'txtGSM
        '
        Me.txtGSM.Enabled = False
        Me.txtGSM.Location = New System.Drawing.Point(124, 165)
        Me.txtGSM.Name = "txtGSM"
        Me.txtGSM.Size = New System.Drawing.Size(179, 20)
        Me.txtGSM.TabIndex = 8
        '
        'txtSähköpostiosoite
        '
        Me.txtSähköpostiosoite.Enabled = False
        Me.txtSähköpostiosoite.Location = New System.Drawing.Point(124, 191)
        Me.txtSähköpostiosoite.Name = "txtSähköpostiosoite"
        Me.txtSähköpostiosoite.Size = New System.Drawing.Size(285, 20)
        Me.txtSähköpostiosoite.TabIndex = 9
        '
        'txtYtunnus
        '
        Me.txtYtunnus.Enabled = False
        Me.txtYtunnus.Location = New System.Drawing.Point(309, 35)
        Me.txtYtunnus.Name = "txtYtunnus"
        Me.txtYtunnus.Size = New System.Drawing.Size(100, 20)
        Me.txtYtunnus.TabIndex = 2
        '
        'tabTyoErittely
        '
        Me.tabTyoErittely.AutoScroll = True
        Me.tabTyoErittely.Controls.Add(Me.cheEiLaskulle)
        Me.tabTyoErittely.Controls.Add(Me.txtOmaTyöRivi)
        Me.tabTyoErittely.Controls.Add(Me.optTyöKoodi)
        Me.tabTyoErittely.Controls.Add(Me.optTyöNimike)
        Me.tabTyoErittely.Controls.Add(Me.btnHaeTyö)
        Me.tabTyoErittely.Controls.Add(Me.txtTyöAlv)
        Me.tabTyoErittely.Controls.Add(Me.txtTyöYhteensäALV)
        Me.tabTyoErittely.Controls.Add(Me.cheTyöAlv)
        Me.tabTyoErittely.Controls.Add(Me.txtLaskuYhteensä)
        Me.tabTyoErittely.Controls.Add(Me.txtOsatYhteensä)
        Me.tabTyoErittely.Controls.Add(Me.Label10)
        Me.tabTyoErittely.Controls.Add(Me.Label13)
        Me.tabTyoErittely.Controls.Add(Me.txtTyöRivi)
        Me.tabTyoErittely.Controls.Add(Me.Label11)
        Me.tabTyoErittely.Controls.Add(Me.txtLaskutuslisä)
        Me.tabTyoErittely.Controls.Add(Me.Label9)
        Me.tabTyoErittely.Controls.Add(Me.txtYhteensä)
        Me.tabTyoErittely.Controls.Add(Me.txtTyöRivitYhteensä)
        Me.tabTyoErittely.Controls.Add(Me.btnMeneLaskutus)
        Me.tabTyoErittely.Controls.Add(Me.btnMeneAsiakas)
        Me.tabTyoErittely.Controls.Add(Me.btnPoista)
        Me.tabTyoErittely.Controls.Add(Me.btnMuokkaa)
        Me.tabTyoErittely.Controls.Add(Me.btnLisääTallenna)
        Me.tabTyoErittely.Controls.Add(Me.Label6)
        Me.tabTyoErittely.Controls.Add(Me.Label5)
        Me.tabTyoErittely.Controls.Add(Me.lblAlennus)
        Me.tabTyoErittely.Controls.Add(Me.Label3)
        Me.tabTyoErittely.Controls.Add(Me.Label2)
        Me.tabTyoErittely.Controls.Add(Me.Label1)
        Me.tabTyoErittely.Controls.Add(Me.cheLaskutuslisä)
        Me.tabTyoErittely.Controls.Add(Me.txtMäärä)
        Me.tabTyoErittely.Controls.Add(Me.txtYksikkö)
        Me.tabTyoErittely.Controls.Add(Me.txtAHinta)
        Me.tabTyoErittely.Controls.Add(Me.txtAlennus)
        Me.tabTyoErittely.Controls.Add(Me.txtSelite)
        Me.tabTyoErittely.Controls.Add(Me.TyöerittelyDataGridView)
        Me.tabTyoErittely.Location = New System.Drawing.Point(4, 22)
        Me.tabTyoErittely.Name = "tabTyoErittely"
        Me.tabTyoErittely.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTyoErittely.Size = New System.Drawing.Size(874, 462)
        Me.tabTyoErittely.TabIndex = 1
        Me.tabTyoErittely.Text = "Työerittely"
        Me.tabTyoErittely.UseVisualStyleBackColor = True
        '
        'cheEiLaskulle
        '
        Me.cheEiLaskulle.AutoSize = True
        Me.cheEiLaskulle.Enabled = False
        Me.cheEiLaskulle.Location = New System.Drawing.Point(476, 62)
        Me.cheEiLaskulle.Name = "cheEiLaskulle"
        Me.cheEiLaskulle.Size = New System.Drawing.Size(73, 17)
        Me.cheEiLaskulle.TabIndex = 80
        Me.cheEiLaskulle.Text = "Ei laskulle"
        Me.cheEiLaskulle.UseVisualStyleBackColor = True
        '
        'txtOmaTyöRivi
        '
        Me.txtOmaTyöRivi.Location = New System.Drawing.Point(362, 56)
        Me.txtOmaTyöRivi.Name = "txtOmaTyöRivi"
        Me.txtOmaTyöRivi.Size = New System.Drawing.Size(60, 20)
        Me.txtOmaTyöRivi.TabIndex = 79
        Me.txtOmaTyöRivi.Visible = False
        '
        'optTyöKoodi
        '
        Me.optTyöKoodi.AutoSize = True
        Me.optTyöKoodi.Checked = True
        Me.optTyöKoodi.Location = New System.Drawing.Point(162, 60)
        Me.optTyöKoodi.Name = "optTyöKoodi"
        Me.optTyöKoodi.Size = New System.Drawing.Size(52, 17)
        Me.optTyöKoodi.TabIndex = 78
        Me.optTyöKoodi.TabStop = True
        Me.optTyöKoodi.Text = "Koodi"
        Me.optTyöKoodi.UseVisualStyleBackColor = True
        '
        'optTyöNimike
        '
        Me.optTyöNimike.AutoSize = True
        Me.optTyöNimike.Location = New System.Drawing.Point(99, 60)
        Me.optTyöNimike.Name = "optTyöNimike"
        Me.optTyöNimike.Size = New System.Drawing.Size(57, 17)
        Me.optTyöNimike.TabIndex = 77
        Me.optTyöNimike.Text = "Nimike"
        Me.optTyöNimike.UseVisualStyleBackColor = True
        '
        'btnHaeTyö
        '
        Me.btnHaeTyö.Enabled = False
        Me.btnHaeTyö.Location = New System.Drawing.Point(18, 56)
        Me.btnHaeTyö.Name = "btnHaeTyö"
        Me.btnHaeTyö.Size = New System.Drawing.Size(75, 23)
        Me.btnHaeTyö.TabIndex = 76
        Me.btnHaeTyö.Text = "Hae"
        Me.btnHaeTyö.UseVisualStyleBackColor = True
        '
        'txtTyöAlv
        '
        Me.txtTyöAlv.Enabled = False
        Me.txtTyöAlv.Location = New System.Drawing.Point(284, 56)
        Me.txtTyöAlv.Name = "txtTyöAlv"
        Me.txtTyöAlv.Size = New System.Drawing.Size(62, 20)
        Me.txtTyöAlv.TabIndex = 75
        Me.txtTyöAlv.Text = "0"
        Me.txtTyöAlv.Visible = False
        '
        'txtTyöYhteensäALV
        '
        Me.txtTyöYhteensäALV.Enabled = False
        Me.txtTyöYhteensäALV.Location = New System.Drawing.Point(769, 59)
        Me.txtTyöYhteensäALV.Name = "txtTyöYhteensäALV"
        Me.txtTyöYhteensäALV.Size = New System.Drawing.Size(62, 20)
        Me.txtTyöYhteensäALV.TabIndex = 74
        Me.txtTyöYhteensäALV.Text = "0"
        Me.txtTyöYhteensäALV.Visible = False
        '
        'cheTyöAlv
        '
        Me.cheTyöAlv.AutoSize = True
        Me.cheTyöAlv.Location = New System.Drawing.Point(769, 29)
        Me.cheTyöAlv.Name = "cheTyöAlv"
        Me.cheTyöAlv.Size = New System.Drawing.Size(95, 17)
        Me.cheTyöAlv.TabIndex = 73
        Me.cheTyöAlv.Text = "Lasku ALV 0%"
        Me.cheTyöAlv.UseVisualStyleBackColor = True
        '
        'txtLaskuYhteensä
        '
        Me.txtLaskuYhteensä.Location = New System.Drawing.Point(779, 276)
        Me.txtLaskuYhteensä.Name = "txtLaskuYhteensä"
        Me.txtLaskuYhteensä.Size = New System.Drawing.Size(71, 20)
        Me.txtLaskuYhteensä.TabIndex = 71
        Me.txtLaskuYhteensä.Text = "0"
        Me.txtLaskuYhteensä.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOsatYhteensä
        '
        Me.txtOsatYhteensä.Location = New System.Drawing.Point(779, 250)
        Me.txtOsatYhteensä.Name = "txtOsatYhteensä"
        Me.txtOsatYhteensä.Size = New System.Drawing.Size(71, 20)
        Me.txtOsatYhteensä.TabIndex = 70
        Me.txtOsatYhteensä.Text = "0"
        Me.txtOsatYhteensä.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(738, 279)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 13)
        Me.Label10.TabIndex = 67
        Me.Label10.Text = "Yht."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(738, 253)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "Osat"
        '
        'txtTyöRivi
        '
        Me.txtTyöRivi.Location = New System.Drawing.Point(681, 56)
        Me.txtTyöRivi.Name = "txtTyöRivi"
        Me.txtTyöRivi.Size = New System.Drawing.Size(60, 20)
        Me.txtTyöRivi.TabIndex = 37
        Me.txtTyöRivi.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(153, 422)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "e"
        '
        'txtLaskutuslisä
        '
        Me.txtLaskutuslisä.Location = New System.Drawing.Point(106, 419)
        Me.txtLaskutuslisä.Name = "txtLaskutuslisä"
        Me.txtLaskutuslisä.Size = New System.Drawing.Size(41, 20)
        Me.txtLaskutuslisä.TabIndex = 35
        Me.txtLaskutuslisä.Text = "0"
        Me.txtLaskutuslisä.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(541, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Yhteensä"
        '
        'txtYhteensä
        '
        Me.txtYhteensä.Enabled = False
        Me.txtYhteensä.Location = New System.Drawing.Point(544, 29)
        Me.txtYhteensä.Name = "txtYhteensä"
        Me.txtYhteensä.Size = New System.Drawing.Size(62, 20)
        Me.txtYhteensä.TabIndex = 6
        Me.txtYhteensä.Text = "0"
        '
        'txtTyöRivitYhteensä
        '
        Me.txtTyöRivitYhteensä.Location = New System.Drawing.Point(779, 224)
        Me.txtTyöRivitYhteensä.Name = "txtTyöRivitYhteensä"
        Me.txtTyöRivitYhteensä.Size = New System.Drawing.Size(71, 20)
        Me.txtTyöRivitYhteensä.TabIndex = 28
        Me.txtTyöRivitYhteensä.Text = "0"
        Me.txtTyöRivitYhteensä.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnMeneLaskutus
        '
        Me.btnMeneLaskutus.Location = New System.Drawing.Point(653, 433)
        Me.btnMeneLaskutus.Name = "btnMeneLaskutus"
        Me.btnMeneLaskutus.Size = New System.Drawing.Size(75, 23)
        Me.btnMeneLaskutus.TabIndex = 26
        Me.btnMeneLaskutus.Text = "Seuraava"
        Me.btnMeneLaskutus.UseVisualStyleBackColor = True
        '
        'btnMeneAsiakas
        '
        Me.btnMeneAsiakas.Location = New System.Drawing.Point(519, 433)
        Me.btnMeneAsiakas.Name = "btnMeneAsiakas"
        Me.btnMeneAsiakas.Size = New System.Drawing.Size(75, 23)
        Me.btnMeneAsiakas.TabIndex = 25
        Me.btnMeneAsiakas.Text = "Edellinen"
        Me.btnMeneAsiakas.UseVisualStyleBackColor = True
        '
        'btnPoista
        '
        Me.btnPoista.Location = New System.Drawing.Point(740, 125)
        Me.btnPoista.Name = "btnPoista"
        Me.btnPoista.Size = New System.Drawing.Size(91, 23)
        Me.btnPoista.TabIndex = 24
        Me.btnPoista.Text = "Poista"
        Me.btnPoista.UseVisualStyleBackColor = True
        '
        'btnMuokkaa
        '
        Me.btnMuokkaa.Location = New System.Drawing.Point(740, 96)
        Me.btnMuokkaa.Name = "btnMuokkaa"
        Me.btnMuokkaa.Size = New System.Drawing.Size(91, 23)
        Me.btnMuokkaa.TabIndex = 23
        Me.btnMuokkaa.Text = "Muokkaa"
        Me.btnMuokkaa.UseVisualStyleBackColor = True
        '
        'btnLisääTallenna
        '
        Me.btnLisääTallenna.Location = New System.Drawing.Point(637, 29)
        Me.btnLisääTallenna.Name = "btnLisääTallenna"
        Me.btnLisääTallenna.Size = New System.Drawing.Size(91, 23)
        Me.btnLisääTallenna.TabIndex = 0
        Me.btnLisääTallenna.Text = "Lisää/Tallenna"
        Me.btnLisääTallenna.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(738, 227)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Työt"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 396)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Laskuun lisätään"
        '
        'lblAlennus
        '
        Me.lblAlennus.AutoSize = True
        Me.lblAlennus.Location = New System.Drawing.Point(473, 13)
        Me.lblAlennus.Name = "lblAlennus"
        Me.lblAlennus.Size = New System.Drawing.Size(56, 13)
        Me.lblAlennus.TabIndex = 11
        Me.lblAlennus.Text = "Alennus-%"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(411, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "á veloitus"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(313, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Työtunnit"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Työnimike"
        '
        'cheLaskutuslisä
        '
        Me.cheLaskutuslisä.AutoSize = True
        Me.cheLaskutuslisä.Location = New System.Drawing.Point(16, 421)
        Me.cheLaskutuslisä.Name = "cheLaskutuslisä"
        Me.cheLaskutuslisä.Size = New System.Drawing.Size(84, 17)
        Me.cheLaskutuslisä.TabIndex = 6
        Me.cheLaskutuslisä.Text = "Laskutuslisä"
        Me.cheLaskutuslisä.UseVisualStyleBackColor = True
        '
        'txtMäärä
        '
        Me.txtMäärä.Location = New System.Drawing.Point(316, 29)
        Me.txtMäärä.Name = "txtMäärä"
        Me.txtMäärä.Size = New System.Drawing.Size(61, 20)
        Me.txtMäärä.TabIndex = 2
        Me.txtMäärä.Text = "0"
        '
        'txtYksikkö
        '
        Me.txtYksikkö.Location = New System.Drawing.Point(383, 29)
        Me.txtYksikkö.Name = "txtYksikkö"
        Me.txtYksikkö.Size = New System.Drawing.Size(21, 20)
        Me.txtYksikkö.TabIndex = 3
        Me.txtYksikkö.Text = "h"
        '
        'txtAHinta
        '
        Me.txtAHinta.Location = New System.Drawing.Point(410, 29)
        Me.txtAHinta.Name = "txtAHinta"
        Me.txtAHinta.Size = New System.Drawing.Size(60, 20)
        Me.txtAHinta.TabIndex = 4
        Me.txtAHinta.Text = "0"
        '
        'txtAlennus
        '
        Me.txtAlennus.Location = New System.Drawing.Point(476, 29)
        Me.txtAlennus.Name = "txtAlennus"
        Me.txtAlennus.Size = New System.Drawing.Size(62, 20)
        Me.txtAlennus.TabIndex = 5
        Me.txtAlennus.Text = "0"
        '
        'txtSelite
        '
        Me.txtSelite.Enabled = False
        Me.txtSelite.Location = New System.Drawing.Point(16, 29)
        Me.txtSelite.Name = "txtSelite"
        Me.txtSelite.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSelite.Size = New System.Drawing.Size(294, 20)
        Me.txtSelite.TabIndex = 1
        '
        'TyöerittelyDataGridView
        '
        Me.TyöerittelyDataGridView.AllowUserToAddRows = False
        Me.TyöerittelyDataGridView.AllowUserToDeleteRows = False
        Me.TyöerittelyDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Kuvaus, Me.Määrä, Me.Yksikkö, Me.Ahinta, Me.Alennus, Me.Yhteensä, Me.Rivi, Me.EiLaskulle})
        Me.TyöerittelyDataGridView.Location = New System.Drawing.Point(6, 96)
        Me.TyöerittelyDataGridView.MultiSelect = False
        Me.TyöerittelyDataGridView.Name = "TyöerittelyDataGridView"
        Me.TyöerittelyDataGridView.ReadOnly = True
        Me.TyöerittelyDataGridView.RowHeadersWidth = 25
        Me.TyöerittelyDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TyöerittelyDataGridView.Size = New System.Drawing.Size(712, 285)
        Me.TyöerittelyDataGridView.TabIndex = 0
        '
        'Kuvaus
        '
        Me.Kuvaus.HeaderText = "Kuvaus"
        Me.Kuvaus.Name = "Kuvaus"
        Me.Kuvaus.ReadOnly = True
        Me.Kuvaus.Width = 300
        '
        'Määrä
        '
        Me.Määrä.HeaderText = "Määrä"
        Me.Määrä.Name = "Määrä"
        Me.Määrä.ReadOnly = True
        Me.Määrä.Width = 40
        '
        'Yksikkö
        '
        Me.Yksikkö.HeaderText = "Yks."
        Me.Yksikkö.Name = "Yksikkö"
        Me.Yksikkö.ReadOnly = True
        Me.Yksikkö.Width = 50
        '
        'Ahinta
        '
        Me.Ahinta.HeaderText = "Ahinta"
        Me.Ahinta.Name = "Ahinta"
        Me.Ahinta.ReadOnly = True
        Me.Ahinta.Width = 60
        '
        'Alennus
        '
        Me.Alennus.HeaderText = "Alennus"
        Me.Alennus.Name = "Alennus"
        Me.Alennus.ReadOnly = True
        Me.Alennus.Width = 50
        '
        'Yhteensä
        '
        Me.Yhteensä.HeaderText = "Yhteensä"
        Me.Yhteensä.Name = "Yhteensä"
        Me.Yhteensä.ReadOnly = True
        Me.Yhteensä.Width = 60
        '
        'Rivi
        '
        Me.Rivi.HeaderText = "Rivi"
        Me.Rivi.Name = "Rivi"
        Me.Rivi.ReadOnly = True
        Me.Rivi.Visible = False
        '
        'EiLaskulle
        '
        Me.EiLaskulle.HeaderText = "Ei laskulle"
        Me.EiLaskulle.Name = "EiLaskulle"
        Me.EiLaskulle.ReadOnly = True
        '
        'tabOsaErittely
        '
        Me.tabOsaErittely.Controls.Add(Me.radEiHakua)
        Me.tabOsaErittely.Controls.Add(Me.cheViivakoodi2)
        Me.tabOsaErittely.Controls.Add(Me.cheViivakoodi)
        Me.tabOsaErittely.Controls.Add(Me.btnPoistaOsa)
        Me.tabOsaErittely.Controls.Add(Me.cboOsanALV)
        Me.tabOsaErittely.Controls.Add(Me.txtOsienALVyht)
        Me.tabOsaErittely.Controls.Add(Me.txtVerotonMyynti)
        Me.tabOsaErittely.Controls.Add(Me.Label4)
        Me.tabOsaErittely.Controls.Add(Me.btnAlas)
        Me.tabOsaErittely.Controls.Add(Me.btnYlös)
        Me.tabOsaErittely.Controls.Add(Me.txtVarastoRivi)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaAlv)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaYhteensäAlv)
        Me.tabOsaErittely.Controls.Add(Me.cheOsaAlv)
        Me.tabOsaErittely.Controls.Add(Me.optKoodi)
        Me.tabOsaErittely.Controls.Add(Me.optNimike)
        Me.tabOsaErittely.Controls.Add(Me.btnHaeOsa)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaRivi)
        Me.tabOsaErittely.Controls.Add(Me.Label34)
        Me.tabOsaErittely.Controls.Add(Me.txtPientarvike)
        Me.tabOsaErittely.Controls.Add(Me.Label35)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaYhteensä)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaLaskuYhteensä)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaRivitYhteensä)
        Me.tabOsaErittely.Controls.Add(Me.txtTyötYhteensä)
        Me.tabOsaErittely.Controls.Add(Me.btnOsaSeuraava)
        Me.tabOsaErittely.Controls.Add(Me.btnOsaEdellinen)
        Me.tabOsaErittely.Controls.Add(Me.btnMuutaOsa)
        Me.tabOsaErittely.Controls.Add(Me.btnLisääOsa)
        Me.tabOsaErittely.Controls.Add(Me.Label40)
        Me.tabOsaErittely.Controls.Add(Me.Label41)
        Me.tabOsaErittely.Controls.Add(Me.Label42)
        Me.tabOsaErittely.Controls.Add(Me.Label43)
        Me.tabOsaErittely.Controls.Add(Me.lblOsaAlennus)
        Me.tabOsaErittely.Controls.Add(Me.Label45)
        Me.tabOsaErittely.Controls.Add(Me.Label46)
        Me.tabOsaErittely.Controls.Add(Me.Label47)
        Me.tabOsaErittely.Controls.Add(Me.chePientarvike)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaMäärä)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaYksikkö)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaHinta)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaAle)
        Me.tabOsaErittely.Controls.Add(Me.txtOsaNimike)
        Me.tabOsaErittely.Controls.Add(Me.OsaerittelyDataGridView)
        Me.tabOsaErittely.Location = New System.Drawing.Point(4, 22)
        Me.tabOsaErittely.Name = "tabOsaErittely"
        Me.tabOsaErittely.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOsaErittely.Size = New System.Drawing.Size(874, 462)
        Me.tabOsaErittely.TabIndex = 4
        Me.tabOsaErittely.Text = "Varaosaerittely"
        Me.tabOsaErittely.UseVisualStyleBackColor = True
        '
        'radEiHakua
        '
        Me.radEiHakua.AutoSize = True
        Me.radEiHakua.Location = New System.Drawing.Point(246, 61)
        Me.radEiHakua.Name = "radEiHakua"
        Me.radEiHakua.Size = New System.Drawing.Size(67, 17)
        Me.radEiHakua.TabIndex = 89
        Me.radEiHakua.Text = "Ei hakua"
        Me.radEiHakua.UseVisualStyleBackColor = True
        '
        'cheViivakoodi2
        '
        Me.cheViivakoodi2.AutoSize = True
        Me.cheViivakoodi2.Location = New System.Drawing.Point(738, 9)
        Me.cheViivakoodi2.Name = "cheViivakoodi2"
        Me.cheViivakoodi2.Size = New System.Drawing.Size(88, 17)
        Me.cheViivakoodi2.TabIndex = 88
        Me.cheViivakoodi2.Text = "V-koodi, muu"
        Me.cheViivakoodi2.UseVisualStyleBackColor = True
        '
        'cheViivakoodi
        '
        Me.cheViivakoodi.AutoSize = True
        Me.cheViivakoodi.Location = New System.Drawing.Point(623, 9)
        Me.cheViivakoodi.Name = "cheViivakoodi"
        Me.cheViivakoodi.Size = New System.Drawing.Size(106, 17)
        Me.cheViivakoodi.TabIndex = 87
        Me.cheViivakoodi.Text = "V-koodi, omavar."
        Me.cheViivakoodi.UseVisualStyleBackColor = True
        '
        'btnPoistaOsa
        '
        Me.btnPoistaOsa.Enabled = False
        Me.btnPoistaOsa.Location = New System.Drawing.Point(741, 125)
        Me.btnPoistaOsa.Name = "btnPoistaOsa"
        Me.btnPoistaOsa.Size = New System.Drawing.Size(91, 23)
        Me.btnPoistaOsa.TabIndex = 59
        Me.btnPoistaOsa.Text = "Poista"
        Me.btnPoistaOsa.UseVisualStyleBackColor = True
        '
        'cboOsanALV
        '
        Me.cboOsanALV.Enabled = False
        Me.cboOsanALV.FormattingEnabled = True
        Me.cboOsanALV.Items.AddRange(New Object() {"0"})
        Me.cboOsanALV.Location = New System.Drawing.Point(544, 60)
        Me.cboOsanALV.Name = "cboOsanALV"
        Me.cboOsanALV.Size = New System.Drawing.Size(62, 21)
        Me.cboOsanALV.TabIndex = 86
        Me.cboOsanALV.Text = "0"
        '
        'txtOsienALVyht
        '
        Me.txtOsienALVyht.Location = New System.Drawing.Point(780, 317)
        Me.txtOsienALVyht.Name = "txtOsienALVyht"
        Me.txtOsienALVyht.Size = New System.Drawing.Size(70, 20)
        Me.txtOsienALVyht.TabIndex = 85
        Me.txtOsienALVyht.Text = "0"
        Me.txtOsienALVyht.Visible = False
        '
        'txtVerotonMyynti
        '
        Me.txtVerotonMyynti.Location = New System.Drawing.Point(780, 343)
        Me.txtVerotonMyynti.Name = "txtVerotonMyynti"
        Me.txtVerotonMyynti.Size = New System.Drawing.Size(70, 20)
        Me.txtVerotonMyynti.TabIndex = 84
        Me.txtVerotonMyynti.Text = "0"
        Me.txtVerotonMyynti.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(475, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "Osan ALV%"
        '
        'btnAlas
        '
        Me.btnAlas.Enabled = False
        Me.btnAlas.Location = New System.Drawing.Point(741, 193)
        Me.btnAlas.Name = "btnAlas"
        Me.btnAlas.Size = New System.Drawing.Size(38, 24)
        Me.btnAlas.TabIndex = 81
        Me.btnAlas.Text = "Alas"
        Me.btnAlas.UseVisualStyleBackColor = True
        '
        'btnYlös
        '
        Me.btnYlös.Enabled = False
        Me.btnYlös.Location = New System.Drawing.Point(741, 163)
        Me.btnYlös.Name = "btnYlös"
        Me.btnYlös.Size = New System.Drawing.Size(38, 24)
        Me.btnYlös.TabIndex = 80
        Me.btnYlös.Text = "Ylös"
        Me.btnYlös.UseVisualStyleBackColor = True
        '
        'txtVarastoRivi
        '
        Me.txtVarastoRivi.Location = New System.Drawing.Point(395, 59)
        Me.txtVarastoRivi.Name = "txtVarastoRivi"
        Me.txtVarastoRivi.Size = New System.Drawing.Size(37, 20)
        Me.txtVarastoRivi.TabIndex = 79
        Me.txtVarastoRivi.Text = "-1"
        Me.txtVarastoRivi.Visible = False
        '
        'txtOsaAlv
        '
        Me.txtOsaAlv.Enabled = False
        Me.txtOsaAlv.Location = New System.Drawing.Point(438, 58)
        Me.txtOsaAlv.Name = "txtOsaAlv"
        Me.txtOsaAlv.Size = New System.Drawing.Size(31, 20)
        Me.txtOsaAlv.TabIndex = 78
        Me.txtOsaAlv.Text = "0"
        Me.txtOsaAlv.Visible = False
        '
        'txtOsaYhteensäAlv
        '
        Me.txtOsaYhteensäAlv.Enabled = False
        Me.txtOsaYhteensäAlv.Location = New System.Drawing.Point(769, 59)
        Me.txtOsaYhteensäAlv.Name = "txtOsaYhteensäAlv"
        Me.txtOsaYhteensäAlv.Size = New System.Drawing.Size(62, 20)
        Me.txtOsaYhteensäAlv.TabIndex = 77
        Me.txtOsaYhteensäAlv.Text = "0"
        Me.txtOsaYhteensäAlv.Visible = False
        '
        'cheOsaAlv
        '
        Me.cheOsaAlv.AutoSize = True
        Me.cheOsaAlv.Location = New System.Drawing.Point(769, 33)
        Me.cheOsaAlv.Name = "cheOsaAlv"
        Me.cheOsaAlv.Size = New System.Drawing.Size(95, 17)
        Me.cheOsaAlv.TabIndex = 76
        Me.cheOsaAlv.Text = "Lasku ALV 0%"
        Me.cheOsaAlv.UseVisualStyleBackColor = True
        '
        'optKoodi
        '
        Me.optKoodi.AutoSize = True
        Me.optKoodi.Checked = True
        Me.optKoodi.Location = New System.Drawing.Point(183, 61)
        Me.optKoodi.Name = "optKoodi"
        Me.optKoodi.Size = New System.Drawing.Size(52, 17)
        Me.optKoodi.TabIndex = 74
        Me.optKoodi.TabStop = True
        Me.optKoodi.Text = "Koodi"
        Me.optKoodi.UseVisualStyleBackColor = True
        '
        'optNimike
        '
        Me.optNimike.AutoSize = True
        Me.optNimike.Location = New System.Drawing.Point(115, 61)
        Me.optNimike.Name = "optNimike"
        Me.optNimike.Size = New System.Drawing.Size(57, 17)
        Me.optNimike.TabIndex = 73
        Me.optNimike.Text = "Nimike"
        Me.optNimike.UseVisualStyleBackColor = True
        '
        'btnHaeOsa
        '
        Me.btnHaeOsa.Enabled = False
        Me.btnHaeOsa.Location = New System.Drawing.Point(16, 56)
        Me.btnHaeOsa.Name = "btnHaeOsa"
        Me.btnHaeOsa.Size = New System.Drawing.Size(75, 23)
        Me.btnHaeOsa.TabIndex = 72
        Me.btnHaeOsa.Text = "Hae"
        Me.btnHaeOsa.UseVisualStyleBackColor = True
        '
        'txtOsaRivi
        '
        Me.txtOsaRivi.Location = New System.Drawing.Point(688, 58)
        Me.txtOsaRivi.Name = "txtOsaRivi"
        Me.txtOsaRivi.Size = New System.Drawing.Size(60, 20)
        Me.txtOsaRivi.TabIndex = 71
        Me.txtOsaRivi.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(153, 422)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 70
        Me.Label34.Text = "e"
        '
        'txtPientarvike
        '
        Me.txtPientarvike.Location = New System.Drawing.Point(106, 419)
        Me.txtPientarvike.Name = "txtPientarvike"
        Me.txtPientarvike.Size = New System.Drawing.Size(41, 20)
        Me.txtPientarvike.TabIndex = 69
        Me.txtPientarvike.Text = "0"
        Me.txtPientarvike.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(541, 13)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(52, 13)
        Me.Label35.TabIndex = 68
        Me.Label35.Text = "Yhteensä"
        '
        'txtOsaYhteensä
        '
        Me.txtOsaYhteensä.Enabled = False
        Me.txtOsaYhteensä.Location = New System.Drawing.Point(544, 29)
        Me.txtOsaYhteensä.Name = "txtOsaYhteensä"
        Me.txtOsaYhteensä.Size = New System.Drawing.Size(62, 20)
        Me.txtOsaYhteensä.TabIndex = 67
        Me.txtOsaYhteensä.Text = "0"
        '
        'txtOsaLaskuYhteensä
        '
        Me.txtOsaLaskuYhteensä.Location = New System.Drawing.Point(780, 276)
        Me.txtOsaLaskuYhteensä.Name = "txtOsaLaskuYhteensä"
        Me.txtOsaLaskuYhteensä.Size = New System.Drawing.Size(70, 20)
        Me.txtOsaLaskuYhteensä.TabIndex = 65
        Me.txtOsaLaskuYhteensä.Text = "0"
        Me.txtOsaLaskuYhteensä.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOsaRivitYhteensä
        '
        Me.txtOsaRivitYhteensä.Location = New System.Drawing.Point(780, 250)
        Me.txtOsaRivitYhteensä.Name = "txtOsaRivitYhteensä"
        Me.txtOsaRivitYhteensä.Size = New System.Drawing.Size(70, 20)
        Me.txtOsaRivitYhteensä.TabIndex = 63
        Me.txtOsaRivitYhteensä.Text = "0"
        Me.txtOsaRivitYhteensä.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTyötYhteensä
        '
        Me.txtTyötYhteensä.Location = New System.Drawing.Point(780, 224)
        Me.txtTyötYhteensä.Name = "txtTyötYhteensä"
        Me.txtTyötYhteensä.Size = New System.Drawing.Size(70, 20)
        Me.txtTyötYhteensä.TabIndex = 62
        Me.txtTyötYhteensä.Text = "0"
        Me.txtTyötYhteensä.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnOsaSeuraava
        '
        Me.btnOsaSeuraava.Location = New System.Drawing.Point(653, 433)
        Me.btnOsaSeuraava.Name = "btnOsaSeuraava"
        Me.btnOsaSeuraava.Size = New System.Drawing.Size(75, 23)
        Me.btnOsaSeuraava.TabIndex = 61
        Me.btnOsaSeuraava.Text = "Seuraava"
        Me.btnOsaSeuraava.UseVisualStyleBackColor = True
        '
        'btnOsaEdellinen
        '
        Me.btnOsaEdellinen.Location = New System.Drawing.Point(519, 433)
        Me.btnOsaEdellinen.Name = "btnOsaEdellinen"
        Me.btnOsaEdellinen.Size = New System.Drawing.Size(75, 23)
        Me.btnOsaEdellinen.TabIndex = 60
        Me.btnOsaEdellinen.Text = "Edellinen"
        Me.btnOsaEdellinen.UseVisualStyleBackColor = True
        '
        'btnMuutaOsa
        '
        Me.btnMuutaOsa.Enabled = False
        Me.btnMuutaOsa.Location = New System.Drawing.Point(741, 96)
        Me.btnMuutaOsa.Name = "btnMuutaOsa"
        Me.btnMuutaOsa.Size = New System.Drawing.Size(91, 23)
        Me.btnMuutaOsa.TabIndex = 58
        Me.btnMuutaOsa.Text = "Muokkaa"
        Me.btnMuutaOsa.UseVisualStyleBackColor = True
        '
        'btnLisääOsa
        '
        Me.btnLisääOsa.Location = New System.Drawing.Point(637, 29)
        Me.btnLisääOsa.Name = "btnLisääOsa"
        Me.btnLisääOsa.Size = New System.Drawing.Size(91, 23)
        Me.btnLisääOsa.TabIndex = 0
        Me.btnLisääOsa.Text = "Lisää/Tallenna"
        Me.btnLisääOsa.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(738, 279)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(26, 13)
        Me.Label40.TabIndex = 53
        Me.Label40.Text = "Yht."
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(738, 253)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(29, 13)
        Me.Label41.TabIndex = 52
        Me.Label41.Text = "Osat"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(738, 227)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(28, 13)
        Me.Label42.TabIndex = 51
        Me.Label42.Text = "Työt"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(13, 396)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 13)
        Me.Label43.TabIndex = 50
        Me.Label43.Text = "Laskuun lisätään"
        '
        'lblOsaAlennus
        '
        Me.lblOsaAlennus.AutoSize = True
        Me.lblOsaAlennus.Location = New System.Drawing.Point(473, 13)
        Me.lblOsaAlennus.Name = "lblOsaAlennus"
        Me.lblOsaAlennus.Size = New System.Drawing.Size(56, 13)
        Me.lblOsaAlennus.TabIndex = 49
        Me.lblOsaAlennus.Text = "Alennus-%"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(407, 13)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 13)
        Me.Label45.TabIndex = 48
        Me.Label45.Text = "á veloitus"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(313, 13)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(37, 13)
        Me.Label46.TabIndex = 47
        Me.Label46.Text = "Määrä"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(13, 13)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(39, 13)
        Me.Label47.TabIndex = 46
        Me.Label47.Text = "Nimike"
        '
        'chePientarvike
        '
        Me.chePientarvike.AutoSize = True
        Me.chePientarvike.Location = New System.Drawing.Point(16, 421)
        Me.chePientarvike.Name = "chePientarvike"
        Me.chePientarvike.Size = New System.Drawing.Size(94, 17)
        Me.chePientarvike.TabIndex = 44
        Me.chePientarvike.Text = "Pientarvikelisä"
        Me.chePientarvike.UseVisualStyleBackColor = True
        '
        'txtOsaMäärä
        '
        Me.txtOsaMäärä.Enabled = False
        Me.txtOsaMäärä.Location = New System.Drawing.Point(316, 29)
        Me.txtOsaMäärä.Name = "txtOsaMäärä"
        Me.txtOsaMäärä.Size = New System.Drawing.Size(61, 20)
        Me.txtOsaMäärä.TabIndex = 1
        Me.txtOsaMäärä.Text = "0"
        '
        'txtOsaYksikkö
        '
        Me.txtOsaYksikkö.Enabled = False
        Me.txtOsaYksikkö.Location = New System.Drawing.Point(383, 29)
        Me.txtOsaYksikkö.Name = "txtOsaYksikkö"
        Me.txtOsaYksikkö.Size = New System.Drawing.Size(21, 20)
        Me.txtOsaYksikkö.TabIndex = 2
        Me.txtOsaYksikkö.Text = "kpl"
        '
        'txtOsaHinta
        '
        Me.txtOsaHinta.Enabled = False
        Me.txtOsaHinta.Location = New System.Drawing.Point(410, 29)
        Me.txtOsaHinta.Name = "txtOsaHinta"
        Me.txtOsaHinta.Size = New System.Drawing.Size(60, 20)
        Me.txtOsaHinta.TabIndex = 3
        Me.txtOsaHinta.Text = "0"
        '
        'txtOsaAle
        '
        Me.txtOsaAle.Enabled = False
        Me.txtOsaAle.Location = New System.Drawing.Point(476, 29)
        Me.txtOsaAle.Name = "txtOsaAle"
        Me.txtOsaAle.Size = New System.Drawing.Size(62, 20)
        Me.txtOsaAle.TabIndex = 4
        Me.txtOsaAle.Text = "0"
        '
        'txtOsaNimike
        '
        Me.txtOsaNimike.Enabled = False
        Me.txtOsaNimike.Location = New System.Drawing.Point(16, 29)
        Me.txtOsaNimike.Name = "txtOsaNimike"
        Me.txtOsaNimike.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOsaNimike.Size = New System.Drawing.Size(294, 20)
        Me.txtOsaNimike.TabIndex = 0
        '
        'OsaerittelyDataGridView
        '
        Me.OsaerittelyDataGridView.AllowUserToAddRows = False
        Me.OsaerittelyDataGridView.AllowUserToDeleteRows = False
        Me.OsaerittelyDataGridView.AllowUserToOrderColumns = True
        Me.OsaerittelyDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.YhteensäALV, Me.ALV, Me.AlvPro})
        Me.OsaerittelyDataGridView.Location = New System.Drawing.Point(16, 96)
        Me.OsaerittelyDataGridView.MultiSelect = False
        Me.OsaerittelyDataGridView.Name = "OsaerittelyDataGridView"
        Me.OsaerittelyDataGridView.RowHeadersWidth = 25
        Me.OsaerittelyDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OsaerittelyDataGridView.Size = New System.Drawing.Size(712, 283)
        Me.OsaerittelyDataGridView.TabIndex = 38
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Kuvaus"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 300
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Määrä"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 40
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Yks."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 40
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Ahinta"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Alennus"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Yhteensä"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Rivi"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'YhteensäALV
        '
        Me.YhteensäALV.HeaderText = "YhteensäALV"
        Me.YhteensäALV.Name = "YhteensäALV"
        Me.YhteensäALV.Visible = False
        '
        'ALV
        '
        Me.ALV.HeaderText = "ALV"
        Me.ALV.Name = "ALV"
        Me.ALV.Visible = False
        '
        'AlvPro
        '
        Me.AlvPro.HeaderText = "ALV%"
        Me.AlvPro.Name = "AlvPro"
        Me.AlvPro.Width = 50
        '
        'tabLaskutus
        '
        Me.tabLaskutus.AutoScroll = True
        Me.tabLaskutus.Controls.Add(Me.btnKustannusarvio)
        Me.tabLaskutus.Controls.Add(Me.btnSMS)
        Me.tabLaskutus.Controls.Add(Me.cheMaksuhuomautus)
        Me.tabLaskutus.Controls.Add(Me.cheLuoXml)
        Me.tabLaskutus.Controls.Add(Me.txtLaskunAlvPro)
        Me.tabLaskutus.Controls.Add(Me.Label7)
        Me.tabLaskutus.Controls.Add(Me.txtViivakoodi)
        Me.tabLaskutus.Controls.Add(Me.btnTulostaLisatiedot)
        Me.tabLaskutus.Controls.Add(Me.btnMailPdf)
        Me.tabLaskutus.Controls.Add(Me.lblLisätiedot)
        Me.tabLaskutus.Controls.Add(Me.txtLisätiedot)
        Me.tabLaskutus.Controls.Add(Me.cboMaksutapa)
        Me.tabLaskutus.Controls.Add(Me.cboAsentaja)
        Me.tabLaskutus.Controls.Add(Me.cheALV0)
        Me.tabLaskutus.Controls.Add(Me.btnTyömääräys)
        Me.tabLaskutus.Controls.Add(AsentajaTunnusLabel)
        Me.tabLaskutus.Controls.Add(ALV_eurLabel)
        Me.tabLaskutus.Controls.Add(Me.txtALV)
        Me.tabLaskutus.Controls.Add(Yhteensä_eurLabel)
        Me.tabLaskutus.Controls.Add(Me.txtYhteensä_eur)
        Me.tabLaskutus.Controls.Add(OsatYhteensä_eurLabel)
        Me.tabLaskutus.Controls.Add(Me.txtOsatYhteensä_eur)
        Me.tabLaskutus.Controls.Add(TyötYhteensä_eurLabel)
        Me.tabLaskutus.Controls.Add(Me.txtTyötYhteensä_eur)
        Me.tabLaskutus.Controls.Add(Label33)
        Me.tabLaskutus.Controls.Add(Me.btnMuutaPvm)
        Me.tabLaskutus.Controls.Add(EräpvmLabel)
        Me.tabLaskutus.Controls.Add(Me.txtEräpäivä)
        Me.tabLaskutus.Controls.Add(Me.txtLaskunPäivä)
        Me.tabLaskutus.Controls.Add(Me.btnTallennaLasku)
        Me.tabLaskutus.Controls.Add(Me.Button5)
        Me.tabLaskutus.Controls.Add(Me.btnMeneErittely)
        Me.tabLaskutus.Controls.Add(Me.btnTulosta)
        Me.tabLaskutus.Controls.Add(LaskunumeroLabel)
        Me.tabLaskutus.Controls.Add(Me.txtLaskunumero)
        Me.tabLaskutus.Controls.Add(Me.cheValmisLaskutettavaksi)
        Me.tabLaskutus.Controls.Add(LaskunPäiväLabel)
        Me.tabLaskutus.Controls.Add(ViitenroLabel)
        Me.tabLaskutus.Controls.Add(Me.txtViitenro)
        Me.tabLaskutus.Controls.Add(AsiakasviiteLabel)
        Me.tabLaskutus.Controls.Add(Me.txtAsiakasviite)
        Me.tabLaskutus.Location = New System.Drawing.Point(4, 22)
        Me.tabLaskutus.Name = "tabLaskutus"
        Me.tabLaskutus.Padding = New System.Windows.Forms.Padding(3)
        Me.tabLaskutus.Size = New System.Drawing.Size(874, 462)
        Me.tabLaskutus.TabIndex = 2
        Me.tabLaskutus.Text = "Laskutus"
        Me.tabLaskutus.UseVisualStyleBackColor = True
        '
        'btnKustannusarvio
        '
        Me.btnKustannusarvio.Location = New System.Drawing.Point(728, 277)
        Me.btnKustannusarvio.Name = "btnKustannusarvio"
        Me.btnKustannusarvio.Size = New System.Drawing.Size(119, 35)
        Me.btnKustannusarvio.TabIndex = 61
        Me.btnKustannusarvio.Text = "Tulosta kustannusarvio"
        Me.btnKustannusarvio.UseVisualStyleBackColor = True
        '
        'btnSMS
        '
        Me.btnSMS.Location = New System.Drawing.Point(600, 392)
        Me.btnSMS.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSMS.Name = "btnSMS"
        Me.btnSMS.Size = New System.Drawing.Size(74, 20)
        Me.btnSMS.TabIndex = 59
        Me.btnSMS.Text = "SMS"
        Me.btnSMS.UseVisualStyleBackColor = True
        '
        'cheMaksuhuomautus
        '
        Me.cheMaksuhuomautus.AutoSize = True
        Me.cheMaksuhuomautus.Location = New System.Drawing.Point(601, 368)
        Me.cheMaksuhuomautus.Name = "cheMaksuhuomautus"
        Me.cheMaksuhuomautus.Size = New System.Drawing.Size(110, 17)
        Me.cheMaksuhuomautus.TabIndex = 58
        Me.cheMaksuhuomautus.Text = "Maksuhuomautus"
        Me.cheMaksuhuomautus.UseVisualStyleBackColor = True
        '
        'cheLuoXml
        '
        Me.cheLuoXml.AutoSize = True
        Me.cheLuoXml.Location = New System.Drawing.Point(601, 352)
        Me.cheLuoXml.Name = "cheLuoXml"
        Me.cheLuoXml.Size = New System.Drawing.Size(127, 17)
        Me.cheLuoXml.TabIndex = 57
        Me.cheLuoXml.Text = "Luo Finvoice tiedosto"
        Me.cheLuoXml.UseVisualStyleBackColor = True
        '
        'txtLaskunAlvPro
        '
        Me.txtLaskunAlvPro.Enabled = False
        Me.txtLaskunAlvPro.Location = New System.Drawing.Point(120, 221)
        Me.txtLaskunAlvPro.Name = "txtLaskunAlvPro"
        Me.txtLaskunAlvPro.Size = New System.Drawing.Size(60, 20)
        Me.txtLaskunAlvPro.TabIndex = 54
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(41, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "Laskun ALV%"
        '
        'txtViivakoodi
        '
        Me.txtViivakoodi.Location = New System.Drawing.Point(37, 388)
        Me.txtViivakoodi.Name = "txtViivakoodi"
        Me.txtViivakoodi.Size = New System.Drawing.Size(544, 20)
        Me.txtViivakoodi.TabIndex = 52
        Me.txtViivakoodi.Visible = False
        '
        'btnTulostaLisatiedot
        '
        Me.btnTulostaLisatiedot.Location = New System.Drawing.Point(396, 350)
        Me.btnTulostaLisatiedot.Name = "btnTulostaLisatiedot"
        Me.btnTulostaLisatiedot.Size = New System.Drawing.Size(118, 21)
        Me.btnTulostaLisatiedot.TabIndex = 51
        Me.btnTulostaLisatiedot.Text = "Tulosta Lisätiedot"
        Me.btnTulostaLisatiedot.UseVisualStyleBackColor = True
        '
        'btnMailPdf
        '
        Me.btnMailPdf.Location = New System.Drawing.Point(684, 391)
        Me.btnMailPdf.Name = "btnMailPdf"
        Me.btnMailPdf.Size = New System.Drawing.Size(163, 23)
        Me.btnMailPdf.TabIndex = 49
        Me.btnMailPdf.Text = "Lähetä lasku sähköpostilla"
        Me.btnMailPdf.UseVisualStyleBackColor = True
        '
        'lblLisätiedot
        '
        Me.lblLisätiedot.AutoSize = True
        Me.lblLisätiedot.Location = New System.Drawing.Point(259, 229)
        Me.lblLisätiedot.Name = "lblLisätiedot"
        Me.lblLisätiedot.Size = New System.Drawing.Size(154, 13)
        Me.lblLisätiedot.TabIndex = 48
        Me.lblLisätiedot.Text = "Lisätiedot (Ctrl+Enter = uusi rivi)"
        '
        'txtLisätiedot
        '
        Me.txtLisätiedot.Location = New System.Drawing.Point(259, 248)
        Me.txtLisätiedot.Multiline = True
        Me.txtLisätiedot.Name = "txtLisätiedot"
        Me.txtLisätiedot.Size = New System.Drawing.Size(457, 92)
        Me.txtLisätiedot.TabIndex = 47
        '
        'cboMaksutapa
        '
        Me.cboMaksutapa.FormattingEnabled = True
        Me.cboMaksutapa.Location = New System.Drawing.Point(596, 94)
        Me.cboMaksutapa.Name = "cboMaksutapa"
        Me.cboMaksutapa.Size = New System.Drawing.Size(121, 21)
        Me.cboMaksutapa.TabIndex = 46
        Me.cboMaksutapa.Text = "Valitse"
        '
        'cboAsentaja
        '
        Me.cboAsentaja.FormattingEnabled = True
        Me.cboAsentaja.Location = New System.Drawing.Point(596, 182)
        Me.cboAsentaja.Name = "cboAsentaja"
        Me.cboAsentaja.Size = New System.Drawing.Size(121, 21)
        Me.cboAsentaja.TabIndex = 45
        Me.cboAsentaja.Text = "Valitse"
        '
        'cheALV0
        '
        Me.cheALV0.AutoSize = True
        Me.cheALV0.Location = New System.Drawing.Point(259, 358)
        Me.cheALV0.Name = "cheALV0"
        Me.cheALV0.Size = New System.Drawing.Size(95, 17)
        Me.cheALV0.TabIndex = 44
        Me.cheALV0.Text = "Lasku ALV 0%"
        Me.cheALV0.UseVisualStyleBackColor = True
        '
        'btnTyömääräys
        '
        Me.btnTyömääräys.Location = New System.Drawing.Point(728, 318)
        Me.btnTyömääräys.Name = "btnTyömääräys"
        Me.btnTyömääräys.Size = New System.Drawing.Size(119, 23)
        Me.btnTyömääräys.TabIndex = 43
        Me.btnTyömääräys.Text = "Tulosta työmääräys"
        Me.btnTyömääräys.UseVisualStyleBackColor = True
        '
        'txtALV
        '
        Me.txtALV.Location = New System.Drawing.Point(141, 355)
        Me.txtALV.Name = "txtALV"
        Me.txtALV.Size = New System.Drawing.Size(100, 20)
        Me.txtALV.TabIndex = 41
        Me.txtALV.Text = "0"
        Me.txtALV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYhteensä_eur
        '
        Me.txtYhteensä_eur.Location = New System.Drawing.Point(141, 319)
        Me.txtYhteensä_eur.Name = "txtYhteensä_eur"
        Me.txtYhteensä_eur.Size = New System.Drawing.Size(100, 20)
        Me.txtYhteensä_eur.TabIndex = 40
        Me.txtYhteensä_eur.Text = "0"
        Me.txtYhteensä_eur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOsatYhteensä_eur
        '
        Me.txtOsatYhteensä_eur.Location = New System.Drawing.Point(141, 283)
        Me.txtOsatYhteensä_eur.Name = "txtOsatYhteensä_eur"
        Me.txtOsatYhteensä_eur.Size = New System.Drawing.Size(100, 20)
        Me.txtOsatYhteensä_eur.TabIndex = 39
        Me.txtOsatYhteensä_eur.Text = "0"
        Me.txtOsatYhteensä_eur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTyötYhteensä_eur
        '
        Me.txtTyötYhteensä_eur.Location = New System.Drawing.Point(141, 248)
        Me.txtTyötYhteensä_eur.Name = "txtTyötYhteensä_eur"
        Me.txtTyötYhteensä_eur.Size = New System.Drawing.Size(100, 20)
        Me.txtTyötYhteensä_eur.TabIndex = 38
        Me.txtTyötYhteensä_eur.Text = "0"
        Me.txtTyötYhteensä_eur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnMuutaPvm
        '
        Me.btnMuutaPvm.Location = New System.Drawing.Point(305, 122)
        Me.btnMuutaPvm.Name = "btnMuutaPvm"
        Me.btnMuutaPvm.Size = New System.Drawing.Size(276, 23)
        Me.btnMuutaPvm.TabIndex = 36
        Me.btnMuutaPvm.Text = "Muuta pvm"
        Me.btnMuutaPvm.UseVisualStyleBackColor = True
        '
        'txtEräpäivä
        '
        Me.txtEräpäivä.Enabled = False
        Me.txtEräpäivä.Location = New System.Drawing.Point(457, 95)
        Me.txtEräpäivä.Name = "txtEräpäivä"
        Me.txtEräpäivä.Size = New System.Drawing.Size(124, 20)
        Me.txtEräpäivä.TabIndex = 35
        '
        'txtLaskunPäivä
        '
        Me.txtLaskunPäivä.Enabled = False
        Me.txtLaskunPäivä.Location = New System.Drawing.Point(305, 95)
        Me.txtLaskunPäivä.Name = "txtLaskunPäivä"
        Me.txtLaskunPäivä.Size = New System.Drawing.Size(146, 20)
        Me.txtLaskunPäivä.TabIndex = 34
        '
        'btnTallennaLasku
        '
        Me.btnTallennaLasku.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTallennaLasku.Location = New System.Drawing.Point(728, 218)
        Me.btnTallennaLasku.Name = "btnTallennaLasku"
        Me.btnTallennaLasku.Size = New System.Drawing.Size(119, 53)
        Me.btnTallennaLasku.TabIndex = 33
        Me.btnTallennaLasku.Text = "Tallenna"
        Me.btnTallennaLasku.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(653, 433)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 32
        Me.Button5.Text = "Seuraava"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'btnMeneErittely
        '
        Me.btnMeneErittely.Location = New System.Drawing.Point(519, 433)
        Me.btnMeneErittely.Name = "btnMeneErittely"
        Me.btnMeneErittely.Size = New System.Drawing.Size(75, 23)
        Me.btnMeneErittely.TabIndex = 31
        Me.btnMeneErittely.Text = "Edellinen"
        Me.btnMeneErittely.UseVisualStyleBackColor = True
        '
        'btnTulosta
        '
        Me.btnTulosta.Location = New System.Drawing.Point(728, 348)
        Me.btnTulosta.Name = "btnTulosta"
        Me.btnTulosta.Size = New System.Drawing.Size(119, 37)
        Me.btnTulosta.TabIndex = 30
        Me.btnTulosta.Text = "Tulosta lasku"
        Me.btnTulosta.UseVisualStyleBackColor = True
        '
        'txtLaskunumero
        '
        Me.txtLaskunumero.Enabled = False
        Me.txtLaskunumero.Location = New System.Drawing.Point(38, 95)
        Me.txtLaskunumero.Name = "txtLaskunumero"
        Me.txtLaskunumero.Size = New System.Drawing.Size(105, 20)
        Me.txtLaskunumero.TabIndex = 1
        '
        'cheValmisLaskutettavaksi
        '
        Me.cheValmisLaskutettavaksi.Location = New System.Drawing.Point(37, 41)
        Me.cheValmisLaskutettavaksi.Name = "cheValmisLaskutettavaksi"
        Me.cheValmisLaskutettavaksi.Size = New System.Drawing.Size(200, 24)
        Me.cheValmisLaskutettavaksi.TabIndex = 5
        Me.cheValmisLaskutettavaksi.Text = "Valmis laskutettavaksi"
        '
        'txtViitenro
        '
        Me.txtViitenro.Enabled = False
        Me.txtViitenro.Location = New System.Drawing.Point(149, 95)
        Me.txtViitenro.Name = "txtViitenro"
        Me.txtViitenro.Size = New System.Drawing.Size(150, 20)
        Me.txtViitenro.TabIndex = 9
        '
        'txtAsiakasviite
        '
        Me.txtAsiakasviite.Location = New System.Drawing.Point(37, 183)
        Me.txtAsiakasviite.Name = "txtAsiakasviite"
        Me.txtAsiakasviite.Size = New System.Drawing.Size(544, 20)
        Me.txtAsiakasviite.TabIndex = 17
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'TblMaksutavatBindingSource
        '
        Me.TblMaksutavatBindingSource.DataMember = "tblMaksutavat"
        Me.TblMaksutavatBindingSource.DataSource = Me.ValraZoDataSet
        '
        'TblMaksutavatTableAdapter
        '
        Me.TblMaksutavatTableAdapter.ClearBeforeFill = True
        '
        'tblAsiakkaatTableAdapter
        '
        Me.tblAsiakkaatTableAdapter.ClearBeforeFill = True
        '
        'tblLaskutTableAdapter
        '
        Me.tblLaskutTableAdapter.ClearBeforeFill = True
        '
        'tblYritysTableAdapter
        '
        Me.tblYritysTableAdapter.ClearBeforeFill = True
        '
        'tblAutotTableAdapter
        '
        Me.tblAutotTableAdapter.ClearBeforeFill = True
        '
        'tblOsaerittelyTableAdapter
        '
        Me.tblOsaerittelyTableAdapter.ClearBeforeFill = True
        '
        'tblLaskunbAsiakkaatTableAdapter
        '
        Me.tblLaskunbAsiakkaatTableAdapter.ClearBeforeFill = True
        '
        'tblLaskunAutotTableAdapter
        '
        Me.tblLaskunAutotTableAdapter.ClearBeforeFill = True
        '
        'qryLaskuntiedotRaportilleTableAdapter
        '
        Me.qryLaskuntiedotRaportilleTableAdapter.ClearBeforeFill = True
        '
        'FrmMDIpää
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 539)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMDIpää"
        Me.Text = "Lastu"
        CType(Me.tblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblTyöerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblAutotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblOsaerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskunbAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskunAutotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qryLaskuntiedotRaportilleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tabAuto.ResumeLayout(False)
        Me.tabAuto.PerformLayout()
        Me.tabAsiakas.ResumeLayout(False)
        Me.tabAsiakas.PerformLayout()
        Me.tabTyoErittely.ResumeLayout(False)
        Me.tabTyoErittely.PerformLayout()
        CType(Me.TyöerittelyDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOsaErittely.ResumeLayout(False)
        Me.tabOsaErittely.PerformLayout()
        CType(Me.OsaerittelyDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabLaskutus.ResumeLayout(False)
        Me.tabLaskutus.PerformLayout()
        CType(Me.TblMaksutavatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
