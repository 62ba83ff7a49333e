'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ValraZoDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ValraZoDataSet
    
    Private tabletblAsiakkaat As tblAsiakkaatDataTable
    
    Private tabletblLaskut As tblLaskutDataTable
    
    Private tabletblPostinumerot As tblPostinumerotDataTable
    
    Private tabletblTyöerittely As tblTyöerittelyDataTable
    
    Private tabletblYritys As tblYritysDataTable
    
    Private tabletaHallinta As taHallintaDataTable
    
    Private tabletblAsentajat As tblAsentajatDataTable
    
    Private tabletblAutot As tblAutotDataTable
    
    Private tabletblLaskunbAsiakkaat As tblLaskunbAsiakkaatDataTable
    
    Private tabletblOsaerittely As tblOsaerittelyDataTable
    
    Private tabletblVaraosaVarasto As tblVaraosaVarastoDataTable
    
    Private tabletblMaksutavat As tblMaksutavatDataTable
    
    Private tableqryMyyntiraportti As qryMyyntiraporttiDataTable
    
    Private tableqryAsiakkaanTyöt As qryAsiakkaanTyötDataTable
    
    Private tableqryAutonTyöt As qryAutonTyötDataTable
    
    Private tableqryAsiakkaanOsat As qryAsiakkaanOsatDataTable
    
    Private tableqryAutomOsat As qryAutomOsatDataTable
    
    Private tableAsentajanTunnit As AsentajanTunnitDataTable
    
    Private tabletblLaskunAutot As tblLaskunAutotDataTable
    
    Private tabletblAjanvaraus As tblAjanvarausDataTable
    
    Private tabletblHinnastot As tblHinnastotDataTable
    
    Private tabletblOmatTyöt As tblOmatTyötDataTable
    
    Private tableqryLaskuntiedotRaportille As qryLaskuntiedotRaportilleDataTable
    
    Private tableqryTietosuoja As qryTietosuojaDataTable
    
    Private tableqryKaikkienAsentajienTunnit As qryKaikkienAsentajienTunnitDataTable
    
    Private tabletblAsiakasrekisteri As tblAsiakasrekisteriDataTable
    
    Private relationFK_tblTyöerittely_tblLaskut As Global.System.Data.DataRelation
    
    Private relationFK_tblOsaerittely_tblLaskut As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskut_tblAsentajat As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskunbAsiakkaat_tblAsiakkaat1 As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskunbAsiakkaat_tblAsiakkaat2 As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskunbAsiakkaat_tblAsiakkaat3 As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskunbAsiakkaat_tblAsiakkaat4 As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskut_tblAsentajat1 As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskunbAsiakkaat_tblAsiakkaat5 As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskut_tblAsentajat2 As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tblAsiakkaat")) Is Nothing) Then
                MyBase.Tables.Add(New tblAsiakkaatDataTable(ds.Tables("tblAsiakkaat")))
            End If
            If (Not (ds.Tables("tblLaskut")) Is Nothing) Then
                MyBase.Tables.Add(New tblLaskutDataTable(ds.Tables("tblLaskut")))
            End If
            If (Not (ds.Tables("tblPostinumerot")) Is Nothing) Then
                MyBase.Tables.Add(New tblPostinumerotDataTable(ds.Tables("tblPostinumerot")))
            End If
            If (Not (ds.Tables("tblTyöerittely")) Is Nothing) Then
                MyBase.Tables.Add(New tblTyöerittelyDataTable(ds.Tables("tblTyöerittely")))
            End If
            If (Not (ds.Tables("tblYritys")) Is Nothing) Then
                MyBase.Tables.Add(New tblYritysDataTable(ds.Tables("tblYritys")))
            End If
            If (Not (ds.Tables("taHallinta")) Is Nothing) Then
                MyBase.Tables.Add(New taHallintaDataTable(ds.Tables("taHallinta")))
            End If
            If (Not (ds.Tables("tblAsentajat")) Is Nothing) Then
                MyBase.Tables.Add(New tblAsentajatDataTable(ds.Tables("tblAsentajat")))
            End If
            If (Not (ds.Tables("tblAutot")) Is Nothing) Then
                MyBase.Tables.Add(New tblAutotDataTable(ds.Tables("tblAutot")))
            End If
            If (Not (ds.Tables("tblLaskunbAsiakkaat")) Is Nothing) Then
                MyBase.Tables.Add(New tblLaskunbAsiakkaatDataTable(ds.Tables("tblLaskunbAsiakkaat")))
            End If
            If (Not (ds.Tables("tblOsaerittely")) Is Nothing) Then
                MyBase.Tables.Add(New tblOsaerittelyDataTable(ds.Tables("tblOsaerittely")))
            End If
            If (Not (ds.Tables("tblVaraosaVarasto")) Is Nothing) Then
                MyBase.Tables.Add(New tblVaraosaVarastoDataTable(ds.Tables("tblVaraosaVarasto")))
            End If
            If (Not (ds.Tables("tblMaksutavat")) Is Nothing) Then
                MyBase.Tables.Add(New tblMaksutavatDataTable(ds.Tables("tblMaksutavat")))
            End If
            If (Not (ds.Tables("qryMyyntiraportti")) Is Nothing) Then
                MyBase.Tables.Add(New qryMyyntiraporttiDataTable(ds.Tables("qryMyyntiraportti")))
            End If
            If (Not (ds.Tables("qryAsiakkaanTyöt")) Is Nothing) Then
                MyBase.Tables.Add(New qryAsiakkaanTyötDataTable(ds.Tables("qryAsiakkaanTyöt")))
            End If
            If (Not (ds.Tables("qryAutonTyöt")) Is Nothing) Then
                MyBase.Tables.Add(New qryAutonTyötDataTable(ds.Tables("qryAutonTyöt")))
            End If
            If (Not (ds.Tables("qryAsiakkaanOsat")) Is Nothing) Then
                MyBase.Tables.Add(New qryAsiakkaanOsatDataTable(ds.Tables("qryAsiakkaanOsat")))
            End If
            If (Not (ds.Tables("qryAutomOsat")) Is Nothing) Then
                MyBase.Tables.Add(New qryAutomOsatDataTable(ds.Tables("qryAutomOsat")))
            End If
            If (Not (ds.Tables("AsentajanTunnit")) Is Nothing) Then
                MyBase.Tables.Add(New AsentajanTunnitDataTable(ds.Tables("AsentajanTunnit")))
            End If
            If (Not (ds.Tables("tblLaskunAutot")) Is Nothing) Then
                MyBase.Tables.Add(New tblLaskunAutotDataTable(ds.Tables("tblLaskunAutot")))
            End If
            If (Not (ds.Tables("tblAjanvaraus")) Is Nothing) Then
                MyBase.Tables.Add(New tblAjanvarausDataTable(ds.Tables("tblAjanvaraus")))
            End If
            If (Not (ds.Tables("tblHinnastot")) Is Nothing) Then
                MyBase.Tables.Add(New tblHinnastotDataTable(ds.Tables("tblHinnastot")))
            End If
            If (Not (ds.Tables("tblOmatTyöt")) Is Nothing) Then
                MyBase.Tables.Add(New tblOmatTyötDataTable(ds.Tables("tblOmatTyöt")))
            End If
            If (Not (ds.Tables("qryLaskuntiedotRaportille")) Is Nothing) Then
                MyBase.Tables.Add(New qryLaskuntiedotRaportilleDataTable(ds.Tables("qryLaskuntiedotRaportille")))
            End If
            If (Not (ds.Tables("qryTietosuoja")) Is Nothing) Then
                MyBase.Tables.Add(New qryTietosuojaDataTable(ds.Tables("qryTietosuoja")))
            End If
            If (Not (ds.Tables("qryKaikkienAsentajienTunnit")) Is Nothing) Then
                MyBase.Tables.Add(New qryKaikkienAsentajienTunnitDataTable(ds.Tables("qryKaikkienAsentajienTunnit")))
            End If
            If (Not (ds.Tables("tblAsiakasrekisteri")) Is Nothing) Then
                MyBase.Tables.Add(New tblAsiakasrekisteriDataTable(ds.Tables("tblAsiakasrekisteri")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblAsiakkaat() As tblAsiakkaatDataTable
        Get
            Return Me.tabletblAsiakkaat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblLaskut() As tblLaskutDataTable
        Get
            Return Me.tabletblLaskut
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblTyöerittely() As tblTyöerittelyDataTable
        Get
            Return Me.tabletblTyöerittely
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblYritys() As tblYritysDataTable
        Get
            Return Me.tabletblYritys
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property taHallinta() As taHallintaDataTable
        Get
            Return Me.tabletaHallinta
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblAsentajat() As tblAsentajatDataTable
        Get
            Return Me.tabletblAsentajat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblAutot() As tblAutotDataTable
        Get
            Return Me.tabletblAutot
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblLaskunbAsiakkaat() As tblLaskunbAsiakkaatDataTable
        Get
            Return Me.tabletblLaskunbAsiakkaat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblOsaerittely() As tblOsaerittelyDataTable
        Get
            Return Me.tabletblOsaerittely
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblVaraosaVarasto() As tblVaraosaVarastoDataTable
        Get
            Return Me.tabletblVaraosaVarasto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblMaksutavat() As tblMaksutavatDataTable
        Get
            Return Me.tabletblMaksutavat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qryMyyntiraportti() As qryMyyntiraporttiDataTable
        Get
            Return Me.tableqryMyyntiraportti
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AsentajanTunnit() As AsentajanTunnitDataTable
        Get
            Return Me.tableAsentajanTunnit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblLaskunAutot() As tblLaskunAutotDataTable
        Get
            Return Me.tabletblLaskunAutot
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblAjanvaraus() As tblAjanvarausDataTable
        Get
            Return Me.tabletblAjanvaraus
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblHinnastot() As tblHinnastotDataTable
        Get
            Return Me.tabletblHinnastot
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblOmatTyöt() As tblOmatTyötDataTable
        Get
            Return Me.tabletblOmatTyöt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qryLaskuntiedotRaportille() As qryLaskuntiedotRaportilleDataTable
        Get
            Return Me.tableqryLaskuntiedotRaportille
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qryTietosuoja() As qryTietosuojaDataTable
        Get
            Return Me.tableqryTietosuoja
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property qryKaikkienAsentajienTunnit() As qryKaikkienAsentajienTunnitDataTable
        Get
            Return Me.tableqryKaikkienAsentajienTunnit
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblAsiakasrekisteri() As tblAsiakasrekisteriDataTable
        Get
            Return Me.tabletblAsiakasrekisteri
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ValraZoDataSet = CType(MyBase.Clone,ValraZoDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
End Class
