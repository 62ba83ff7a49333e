'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ValraZoDataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ValraZoDataSet1
    Inherits Global.System.Data.DataSet
    
    Private tabletblAjanvaraus As tblAjanvarausDataTable
    
    Private tabletblAsentajat As tblAsentajatDataTable
    
    Private tabletblAsiakkaat As tblAsiakkaatDataTable
    
    Private tabletblAutot As tblAutotDataTable
    
    Private tabletblHinnastot As tblHinnastotDataTable
    
    Private tabletblLaskunAutot As tblLaskunAutotDataTable
    
    Private tabletblLaskunbAsiakkaat As tblLaskunbAsiakkaatDataTable
    
    Private tabletblLaskut As tblLaskutDataTable
    
    Private tabletblMaksutavat As tblMaksutavatDataTable
    
    Private tabletblOmatTyöt As tblOmatTyötDataTable
    
    Private tabletblOmienTöidenOsat As tblOmienTöidenOsatDataTable
    
    Private tabletblOsaerittely As tblOsaerittelyDataTable
    
    Private tabletblOsienTyöt As tblOsienTyötDataTable
    
    Private tabletblPostinumerot As tblPostinumerotDataTable
    
    Private tabletblTyöerittely As tblTyöerittelyDataTable
    
    Private tabletblVaraosaVarasto As tblVaraosaVarastoDataTable
    
    Private tabletblYritys As tblYritysDataTable
    
    Private relationFK_tblLaskunAutot_tblLaskut As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskunbAsiakkaat_tblLaskut As Global.System.Data.DataRelation
    
    Private relationFK_tblLaskut_tblAsentajat As Global.System.Data.DataRelation
    
    Private relationFK_tblOsaerittely_tblLaskut As Global.System.Data.DataRelation
    
    Private relationFK_tblTyöerittely_tblLaskut As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("tblAjanvaraus")) Is Nothing) Then
                MyBase.Tables.Add(New tblAjanvarausDataTable(ds.Tables("tblAjanvaraus")))
            End If
            If (Not (ds.Tables("tblAsentajat")) Is Nothing) Then
                MyBase.Tables.Add(New tblAsentajatDataTable(ds.Tables("tblAsentajat")))
            End If
            If (Not (ds.Tables("tblAsiakkaat")) Is Nothing) Then
                MyBase.Tables.Add(New tblAsiakkaatDataTable(ds.Tables("tblAsiakkaat")))
            End If
            If (Not (ds.Tables("tblAutot")) Is Nothing) Then
                MyBase.Tables.Add(New tblAutotDataTable(ds.Tables("tblAutot")))
            End If
            If (Not (ds.Tables("tblHinnastot")) Is Nothing) Then
                MyBase.Tables.Add(New tblHinnastotDataTable(ds.Tables("tblHinnastot")))
            End If
            If (Not (ds.Tables("tblLaskunAutot")) Is Nothing) Then
                MyBase.Tables.Add(New tblLaskunAutotDataTable(ds.Tables("tblLaskunAutot")))
            End If
            If (Not (ds.Tables("tblLaskunbAsiakkaat")) Is Nothing) Then
                MyBase.Tables.Add(New tblLaskunbAsiakkaatDataTable(ds.Tables("tblLaskunbAsiakkaat")))
            End If
            If (Not (ds.Tables("tblLaskut")) Is Nothing) Then
                MyBase.Tables.Add(New tblLaskutDataTable(ds.Tables("tblLaskut")))
            End If
            If (Not (ds.Tables("tblMaksutavat")) Is Nothing) Then
                MyBase.Tables.Add(New tblMaksutavatDataTable(ds.Tables("tblMaksutavat")))
            End If
            If (Not (ds.Tables("tblOmatTyöt")) Is Nothing) Then
                MyBase.Tables.Add(New tblOmatTyötDataTable(ds.Tables("tblOmatTyöt")))
            End If
            If (Not (ds.Tables("tblOmienTöidenOsat")) Is Nothing) Then
                MyBase.Tables.Add(New tblOmienTöidenOsatDataTable(ds.Tables("tblOmienTöidenOsat")))
            End If
            If (Not (ds.Tables("tblOsaerittely")) Is Nothing) Then
                MyBase.Tables.Add(New tblOsaerittelyDataTable(ds.Tables("tblOsaerittely")))
            End If
            If (Not (ds.Tables("tblOsienTyöt")) Is Nothing) Then
                MyBase.Tables.Add(New tblOsienTyötDataTable(ds.Tables("tblOsienTyöt")))
            End If
            If (Not (ds.Tables("tblPostinumerot")) Is Nothing) Then
                MyBase.Tables.Add(New tblPostinumerotDataTable(ds.Tables("tblPostinumerot")))
            End If
            If (Not (ds.Tables("tblTyöerittely")) Is Nothing) Then
                MyBase.Tables.Add(New tblTyöerittelyDataTable(ds.Tables("tblTyöerittely")))
            End If
            If (Not (ds.Tables("tblVaraosaVarasto")) Is Nothing) Then
                MyBase.Tables.Add(New tblVaraosaVarastoDataTable(ds.Tables("tblVaraosaVarasto")))
            End If
            If (Not (ds.Tables("tblYritys")) Is Nothing) Then
                MyBase.Tables.Add(New tblYritysDataTable(ds.Tables("tblYritys")))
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
    Public ReadOnly Property tblAjanvaraus() As tblAjanvarausDataTable
        Get
            Return Me.tabletblAjanvaraus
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
    Public ReadOnly Property tblAsiakkaat() As tblAsiakkaatDataTable
        Get
            Return Me.tabletblAsiakkaat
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
    Public ReadOnly Property tblHinnastot() As tblHinnastotDataTable
        Get
            Return Me.tabletblHinnastot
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
    Public ReadOnly Property tblLaskunbAsiakkaat() As tblLaskunbAsiakkaatDataTable
        Get
            Return Me.tabletblLaskunbAsiakkaat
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
    Public ReadOnly Property tblMaksutavat() As tblMaksutavatDataTable
        Get
            Return Me.tabletblMaksutavat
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
    Public ReadOnly Property tblOmienTöidenOsat() As tblOmienTöidenOsatDataTable
        Get
            Return Me.tabletblOmienTöidenOsat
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
    Public ReadOnly Property tblOsienTyöt() As tblOsienTyötDataTable
        Get
            Return Me.tabletblOsienTyöt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tblPostinumerot() As tblPostinumerotDataTable
        Get
            Return Me.tabletblPostinumerot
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
    Public ReadOnly Property tblVaraosaVarasto() As tblVaraosaVarastoDataTable
        Get
            Return Me.tabletblVaraosaVarasto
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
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
        Dim cln As ValraZoDataSet1 = CType(MyBase.Clone,ValraZoDataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tblAjanvaraus")) Is Nothing) Then
                MyBase.Tables.Add(New tblAjanvarausDataTable(ds.Tables("tblAjanvaraus")))
            End If
            If (Not (ds.Tables("tblAsentajat")) Is Nothing) Then
                MyBase.Tables.Add(New tblAsentajatDataTable(ds.Tables("tblAsentajat")))
            End If
            If (Not (ds.Tables("tblAsiakkaat")) Is Nothing) Then
                MyBase.Tables.Add(New tblAsiakkaatDataTable(ds.Tables("tblAsiakkaat")))
            End If
            If (Not (ds.Tables("tblAutot")) Is Nothing) Then
                MyBase.Tables.Add(New tblAutotDataTable(ds.Tables("tblAutot")))
            End If
            If (Not (ds.Tables("tblHinnastot")) Is Nothing) Then
                MyBase.Tables.Add(New tblHinnastotDataTable(ds.Tables("tblHinnastot")))
            End If
            If (Not (ds.Tables("tblLaskunAutot")) Is Nothing) Then
                MyBase.Tables.Add(New tblLaskunAutotDataTable(ds.Tables("tblLaskunAutot")))
            End If
            If (Not (ds.Tables("tblLaskunbAsiakkaat")) Is Nothing) Then
                MyBase.Tables.Add(New tblLaskunbAsiakkaatDataTable(ds.Tables("tblLaskunbAsiakkaat")))
            End If
            If (Not (ds.Tables("tblLaskut")) Is Nothing) Then
                MyBase.Tables.Add(New tblLaskutDataTable(ds.Tables("tblLaskut")))
            End If
            If (Not (ds.Tables("tblMaksutavat")) Is Nothing) Then
                MyBase.Tables.Add(New tblMaksutavatDataTable(ds.Tables("tblMaksutavat")))
            End If
            If (Not (ds.Tables("tblOmatTyöt")) Is Nothing) Then
                MyBase.Tables.Add(New tblOmatTyötDataTable(ds.Tables("tblOmatTyöt")))
            End If
            If (Not (ds.Tables("tblOmienTöidenOsat")) Is Nothing) Then
                MyBase.Tables.Add(New tblOmienTöidenOsatDataTable(ds.Tables("tblOmienTöidenOsat")))
            End If
            If (Not (ds.Tables("tblOsaerittely")) Is Nothing) Then
                MyBase.Tables.Add(New tblOsaerittelyDataTable(ds.Tables("tblOsaerittely")))
            End If
            If (Not (ds.Tables("tblOsienTyöt")) Is Nothing) Then
                MyBase.Tables.Add(New tblOsienTyötDataTable(ds.Tables("tblOsienTyöt")))
            End If
            If (Not (ds.Tables("tblPostinumerot")) Is Nothing) Then
                MyBase.Tables.Add(New tblPostinumerotDataTable(ds.Tables("tblPostinumerot")))
            End If
            If (Not (ds.Tables("tblTyöerittely")) Is Nothing) Then
                MyBase.Tables.Add(New tblTyöerittelyDataTable(ds.Tables("tblTyöerittely")))
            End If
            If (Not (ds.Tables("tblVaraosaVarasto")) Is Nothing) Then
                MyBase.Tables.Add(New tblVaraosaVarastoDataTable(ds.Tables("tblVaraosaVarasto")))
            End If
            If (Not (ds.Tables("tblYritys")) Is Nothing) Then
                MyBase.Tables.Add(New tblYritysDataTable(ds.Tables("tblYritys")))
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletblAjanvaraus = CType(MyBase.Tables("tblAjanvaraus"),tblAjanvarausDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAjanvaraus) Is Nothing) Then
                Me.tabletblAjanvaraus.InitVars
            End If
        End If
        Me.tabletblAsentajat = CType(MyBase.Tables("tblAsentajat"),tblAsentajatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAsentajat) Is Nothing) Then
                Me.tabletblAsentajat.InitVars
            End If
        End If
        Me.tabletblAsiakkaat = CType(MyBase.Tables("tblAsiakkaat"),tblAsiakkaatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAsiakkaat) Is Nothing) Then
                Me.tabletblAsiakkaat.InitVars
            End If
        End If
        Me.tabletblAutot = CType(MyBase.Tables("tblAutot"),tblAutotDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAutot) Is Nothing) Then
                Me.tabletblAutot.InitVars
            End If
        End If
        Me.tabletblHinnastot = CType(MyBase.Tables("tblHinnastot"),tblHinnastotDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblHinnastot) Is Nothing) Then
                Me.tabletblHinnastot.InitVars
            End If
        End If
        Me.tabletblLaskunAutot = CType(MyBase.Tables("tblLaskunAutot"),tblLaskunAutotDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLaskunAutot) Is Nothing) Then
                Me.tabletblLaskunAutot.InitVars
            End If
        End If
        Me.tabletblLaskunbAsiakkaat = CType(MyBase.Tables("tblLaskunbAsiakkaat"),tblLaskunbAsiakkaatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLaskunbAsiakkaat) Is Nothing) Then
                Me.tabletblLaskunbAsiakkaat.InitVars
            End If
        End If
        Me.tabletblLaskut = CType(MyBase.Tables("tblLaskut"),tblLaskutDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLaskut) Is Nothing) Then
                Me.tabletblLaskut.InitVars
            End If
        End If
        Me.tabletblMaksutavat = CType(MyBase.Tables("tblMaksutavat"),tblMaksutavatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblMaksutavat) Is Nothing) Then
                Me.tabletblMaksutavat.InitVars
            End If
        End If
        Me.tabletblOmatTyöt = CType(MyBase.Tables("tblOmatTyöt"),tblOmatTyötDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblOmatTyöt) Is Nothing) Then
                Me.tabletblOmatTyöt.InitVars
            End If
        End If
        Me.tabletblOmienTöidenOsat = CType(MyBase.Tables("tblOmienTöidenOsat"),tblOmienTöidenOsatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblOmienTöidenOsat) Is Nothing) Then
                Me.tabletblOmienTöidenOsat.InitVars
            End If
        End If
        Me.tabletblOsaerittely = CType(MyBase.Tables("tblOsaerittely"),tblOsaerittelyDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblOsaerittely) Is Nothing) Then
                Me.tabletblOsaerittely.InitVars
            End If
        End If
        Me.tabletblOsienTyöt = CType(MyBase.Tables("tblOsienTyöt"),tblOsienTyötDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblOsienTyöt) Is Nothing) Then
                Me.tabletblOsienTyöt.InitVars
            End If
        End If
        Me.tabletblPostinumerot = CType(MyBase.Tables("tblPostinumerot"),tblPostinumerotDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblPostinumerot) Is Nothing) Then
                Me.tabletblPostinumerot.InitVars
            End If
        End If
        Me.tabletblTyöerittely = CType(MyBase.Tables("tblTyöerittely"),tblTyöerittelyDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblTyöerittely) Is Nothing) Then
                Me.tabletblTyöerittely.InitVars
            End If
        End If
        Me.tabletblVaraosaVarasto = CType(MyBase.Tables("tblVaraosaVarasto"),tblVaraosaVarastoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblVaraosaVarasto) Is Nothing) Then
                Me.tabletblVaraosaVarasto.InitVars
            End If
        End If
        Me.tabletblYritys = CType(MyBase.Tables("tblYritys"),tblYritysDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblYritys) Is Nothing) Then
                Me.tabletblYritys.InitVars
            End If
        End If
        Me.relationFK_tblLaskunAutot_tblLaskut = Me.Relations("FK_tblLaskunAutot_tblLaskut")
        Me.relationFK_tblLaskunbAsiakkaat_tblLaskut = Me.Relations("FK_tblLaskunbAsiakkaat_tblLaskut")
        Me.relationFK_tblLaskut_tblAsentajat = Me.Relations("FK_tblLaskut_tblAsentajat")
        Me.relationFK_tblOsaerittely_tblLaskut = Me.Relations("FK_tblOsaerittely_tblLaskut")
        Me.relationFK_tblTyöerittely_tblLaskut = Me.Relations("FK_tblTyöerittely_tblLaskut")
    End Sub
    
End Class
