Partial Public Class ValraZoDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
        Me.tabletblAsiakkaat = CType(MyBase.Tables("tblAsiakkaat"),tblAsiakkaatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAsiakkaat) Is Nothing) Then
                Me.tabletblAsiakkaat.InitVars
            End If
        End If
        Me.tabletblLaskut = CType(MyBase.Tables("tblLaskut"),tblLaskutDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLaskut) Is Nothing) Then
                Me.tabletblLaskut.InitVars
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
        Me.tabletblYritys = CType(MyBase.Tables("tblYritys"),tblYritysDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblYritys) Is Nothing) Then
                Me.tabletblYritys.InitVars
            End If
        End If
        Me.tabletaHallinta = CType(MyBase.Tables("taHallinta"),taHallintaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletaHallinta) Is Nothing) Then
                Me.tabletaHallinta.InitVars
            End If
        End If
        Me.tabletblAsentajat = CType(MyBase.Tables("tblAsentajat"),tblAsentajatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAsentajat) Is Nothing) Then
                Me.tabletblAsentajat.InitVars
            End If
        End If
        Me.tabletblAutot = CType(MyBase.Tables("tblAutot"),tblAutotDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAutot) Is Nothing) Then
                Me.tabletblAutot.InitVars
            End If
        End If
        Me.tabletblLaskunbAsiakkaat = CType(MyBase.Tables("tblLaskunbAsiakkaat"),tblLaskunbAsiakkaatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLaskunbAsiakkaat) Is Nothing) Then
                Me.tabletblLaskunbAsiakkaat.InitVars
            End If
        End If
        Me.tabletblOsaerittely = CType(MyBase.Tables("tblOsaerittely"),tblOsaerittelyDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblOsaerittely) Is Nothing) Then
                Me.tabletblOsaerittely.InitVars
            End If
        End If
        Me.tabletblVaraosaVarasto = CType(MyBase.Tables("tblVaraosaVarasto"),tblVaraosaVarastoDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblVaraosaVarasto) Is Nothing) Then
                Me.tabletblVaraosaVarasto.InitVars
            End If
        End If
        Me.tabletblMaksutavat = CType(MyBase.Tables("tblMaksutavat"),tblMaksutavatDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblMaksutavat) Is Nothing) Then
                Me.tabletblMaksutavat.InitVars
            End If
        End If
        Me.tableqryMyyntiraportti = CType(MyBase.Tables("qryMyyntiraportti"),qryMyyntiraporttiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryMyyntiraportti) Is Nothing) Then
                Me.tableqryMyyntiraportti.InitVars
            End If
        End If
        Me.tableqryAsiakkaanTyöt = CType(MyBase.Tables("qryAsiakkaanTyöt"),qryAsiakkaanTyötDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryAsiakkaanTyöt) Is Nothing) Then
                Me.tableqryAsiakkaanTyöt.InitVars
            End If
        End If
        Me.tableqryAutonTyöt = CType(MyBase.Tables("qryAutonTyöt"),qryAutonTyötDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryAutonTyöt) Is Nothing) Then
                Me.tableqryAutonTyöt.InitVars
            End If
        End If
        Me.tableqryAsiakkaanOsat = CType(MyBase.Tables("qryAsiakkaanOsat"),qryAsiakkaanOsatDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryAsiakkaanOsat) Is Nothing) Then
                Me.tableqryAsiakkaanOsat.InitVars
            End If
        End If
        Me.tableqryAutomOsat = CType(MyBase.Tables("qryAutomOsat"),qryAutomOsatDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryAutomOsat) Is Nothing) Then
                Me.tableqryAutomOsat.InitVars
            End If
        End If
        Me.tableAsentajanTunnit = CType(MyBase.Tables("AsentajanTunnit"),AsentajanTunnitDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAsentajanTunnit) Is Nothing) Then
                Me.tableAsentajanTunnit.InitVars
            End If
        End If
        Me.tabletblLaskunAutot = CType(MyBase.Tables("tblLaskunAutot"),tblLaskunAutotDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblLaskunAutot) Is Nothing) Then
                Me.tabletblLaskunAutot.InitVars
            End If
        End If
        Me.tabletblAjanvaraus = CType(MyBase.Tables("tblAjanvaraus"),tblAjanvarausDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAjanvaraus) Is Nothing) Then
                Me.tabletblAjanvaraus.InitVars
            End If
        End If
        Me.tabletblHinnastot = CType(MyBase.Tables("tblHinnastot"),tblHinnastotDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblHinnastot) Is Nothing) Then
                Me.tabletblHinnastot.InitVars
            End If
        End If
        Me.tabletblOmatTyöt = CType(MyBase.Tables("tblOmatTyöt"),tblOmatTyötDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblOmatTyöt) Is Nothing) Then
                Me.tabletblOmatTyöt.InitVars
            End If
        End If
        Me.tableqryLaskuntiedotRaportille = CType(MyBase.Tables("qryLaskuntiedotRaportille"),qryLaskuntiedotRaportilleDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryLaskuntiedotRaportille) Is Nothing) Then
                Me.tableqryLaskuntiedotRaportille.InitVars
            End If
        End If
        Me.tableqryTietosuoja = CType(MyBase.Tables("qryTietosuoja"),qryTietosuojaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryTietosuoja) Is Nothing) Then
                Me.tableqryTietosuoja.InitVars
            End If
        End If
        Me.tableqryKaikkienAsentajienTunnit = CType(MyBase.Tables("qryKaikkienAsentajienTunnit"),qryKaikkienAsentajienTunnitDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqryKaikkienAsentajienTunnit) Is Nothing) Then
                Me.tableqryKaikkienAsentajienTunnit.InitVars
            End If
        End If
        Me.tabletblAsiakasrekisteri = CType(MyBase.Tables("tblAsiakasrekisteri"),tblAsiakasrekisteriDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletblAsiakasrekisteri) Is Nothing) Then
                Me.tabletblAsiakasrekisteri.InitVars
            End If
        End If
        Me.relationFK_tblTyöerittely_tblLaskut = Me.Relations("FK_tblTyöerittely_tblLaskut")
        Me.relationFK_tblOsaerittely_tblLaskut = Me.Relations("FK_tblOsaerittely_tblLaskut")
        Me.relationFK_tblLaskut_tblAsentajat = Me.Relations("FK_tblLaskut_tblAsentajat")
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat1 = Me.Relations("FK_tblLaskunbAsiakkaat_tblAsiakkaat1")
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat2 = Me.Relations("FK_tblLaskunbAsiakkaat_tblAsiakkaat2")
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat3 = Me.Relations("FK_tblLaskunbAsiakkaat_tblAsiakkaat3")
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat4 = Me.Relations("FK_tblLaskunbAsiakkaat_tblAsiakkaat4")
        Me.relationFK_tblLaskut_tblAsentajat1 = Me.Relations("FK_tblLaskut_tblAsentajat1")
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat5 = Me.Relations("FK_tblLaskunbAsiakkaat_tblAsiakkaat5")
        Me.relationFK_tblLaskut_tblAsentajat2 = Me.Relations("FK_tblLaskut_tblAsentajat2")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "ValraZoDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ValraZoDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletblAsiakkaat = New tblAsiakkaatDataTable()
        MyBase.Tables.Add(Me.tabletblAsiakkaat)
        Me.tabletblLaskut = New tblLaskutDataTable()
        MyBase.Tables.Add(Me.tabletblLaskut)
        Me.tabletblPostinumerot = New tblPostinumerotDataTable()
        MyBase.Tables.Add(Me.tabletblPostinumerot)
        Me.tabletblTyöerittely = New tblTyöerittelyDataTable()
        MyBase.Tables.Add(Me.tabletblTyöerittely)
        Me.tabletblYritys = New tblYritysDataTable()
        MyBase.Tables.Add(Me.tabletblYritys)
        Me.tabletaHallinta = New taHallintaDataTable()
        MyBase.Tables.Add(Me.tabletaHallinta)
        Me.tabletblAsentajat = New tblAsentajatDataTable()
        MyBase.Tables.Add(Me.tabletblAsentajat)
        Me.tabletblAutot = New tblAutotDataTable()
        MyBase.Tables.Add(Me.tabletblAutot)
        Me.tabletblLaskunbAsiakkaat = New tblLaskunbAsiakkaatDataTable()
        MyBase.Tables.Add(Me.tabletblLaskunbAsiakkaat)
        Me.tabletblOsaerittely = New tblOsaerittelyDataTable()
        MyBase.Tables.Add(Me.tabletblOsaerittely)
        Me.tabletblVaraosaVarasto = New tblVaraosaVarastoDataTable()
        MyBase.Tables.Add(Me.tabletblVaraosaVarasto)
        Me.tabletblMaksutavat = New tblMaksutavatDataTable()
        MyBase.Tables.Add(Me.tabletblMaksutavat)
        Me.tableqryMyyntiraportti = New qryMyyntiraporttiDataTable()
        MyBase.Tables.Add(Me.tableqryMyyntiraportti)
        Me.tableqryAsiakkaanTyöt = New qryAsiakkaanTyötDataTable()
        MyBase.Tables.Add(Me.tableqryAsiakkaanTyöt)
        Me.tableqryAutonTyöt = New qryAutonTyötDataTable()
        MyBase.Tables.Add(Me.tableqryAutonTyöt)
        Me.tableqryAsiakkaanOsat = New qryAsiakkaanOsatDataTable()
        MyBase.Tables.Add(Me.tableqryAsiakkaanOsat)
        Me.tableqryAutomOsat = New qryAutomOsatDataTable()
        MyBase.Tables.Add(Me.tableqryAutomOsat)
        Me.tableAsentajanTunnit = New AsentajanTunnitDataTable()
        MyBase.Tables.Add(Me.tableAsentajanTunnit)
        Me.tabletblLaskunAutot = New tblLaskunAutotDataTable()
        MyBase.Tables.Add(Me.tabletblLaskunAutot)
        Me.tabletblAjanvaraus = New tblAjanvarausDataTable()
        MyBase.Tables.Add(Me.tabletblAjanvaraus)
        Me.tabletblHinnastot = New tblHinnastotDataTable()
        MyBase.Tables.Add(Me.tabletblHinnastot)
        Me.tabletblOmatTyöt = New tblOmatTyötDataTable()
        MyBase.Tables.Add(Me.tabletblOmatTyöt)
        Me.tableqryLaskuntiedotRaportille = New qryLaskuntiedotRaportilleDataTable()
        MyBase.Tables.Add(Me.tableqryLaskuntiedotRaportille)
        Me.tableqryTietosuoja = New qryTietosuojaDataTable()
        MyBase.Tables.Add(Me.tableqryTietosuoja)
        Me.tableqryKaikkienAsentajienTunnit = New qryKaikkienAsentajienTunnitDataTable()
        MyBase.Tables.Add(Me.tableqryKaikkienAsentajienTunnit)
        Me.tabletblAsiakasrekisteri = New tblAsiakasrekisteriDataTable()
        MyBase.Tables.Add(Me.tabletblAsiakasrekisteri)
        Me.relationFK_tblTyöerittely_tblLaskut = New Global.System.Data.DataRelation("FK_tblTyöerittely_tblLaskut", New Global.System.Data.DataColumn() {Me.tabletblLaskut.RiviColumn}, New Global.System.Data.DataColumn() {Me.tabletblTyöerittely.LaskuriviColumn}, false)
        Me.Relations.Add(Me.relationFK_tblTyöerittely_tblLaskut)
        Me.relationFK_tblOsaerittely_tblLaskut = New Global.System.Data.DataRelation("FK_tblOsaerittely_tblLaskut", New Global.System.Data.DataColumn() {Me.tabletblLaskut.RiviColumn}, New Global.System.Data.DataColumn() {Me.tabletblOsaerittely.LaskuriviColumn}, false)
        Me.Relations.Add(Me.relationFK_tblOsaerittely_tblLaskut)
        Me.relationFK_tblLaskut_tblAsentajat = New Global.System.Data.DataRelation("FK_tblLaskut_tblAsentajat", New Global.System.Data.DataColumn() {Me.tabletblAsentajat.TunnusColumn}, New Global.System.Data.DataColumn() {Me.tabletblLaskut.AsentajaTunnusColumn}, false)
        Me.Relations.Add(Me.relationFK_tblLaskut_tblAsentajat)
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat1 = New Global.System.Data.DataRelation("FK_tblLaskunbAsiakkaat_tblAsiakkaat1", New Global.System.Data.DataColumn() {Me.tableqryAsiakkaanTyöt.RiviColumn}, New Global.System.Data.DataColumn() {Me.tabletblLaskunbAsiakkaat.AsiakasRiviColumn}, false)
        Me.Relations.Add(Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat1)
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat2 = New Global.System.Data.DataRelation("FK_tblLaskunbAsiakkaat_tblAsiakkaat2", New Global.System.Data.DataColumn() {Me.tableqryAutonTyöt.RiviColumn}, New Global.System.Data.DataColumn() {Me.tabletblLaskunbAsiakkaat.AsiakasRiviColumn}, false)
        Me.Relations.Add(Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat2)
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat3 = New Global.System.Data.DataRelation("FK_tblLaskunbAsiakkaat_tblAsiakkaat3", New Global.System.Data.DataColumn() {Me.tableqryAsiakkaanOsat.RiviColumn}, New Global.System.Data.DataColumn() {Me.tabletblLaskunbAsiakkaat.AsiakasRiviColumn}, false)
        Me.Relations.Add(Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat3)
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat4 = New Global.System.Data.DataRelation("FK_tblLaskunbAsiakkaat_tblAsiakkaat4", New Global.System.Data.DataColumn() {Me.tableqryAutomOsat.RiviColumn}, New Global.System.Data.DataColumn() {Me.tabletblLaskunbAsiakkaat.AsiakasRiviColumn}, false)
        Me.Relations.Add(Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat4)
        Me.relationFK_tblLaskut_tblAsentajat1 = New Global.System.Data.DataRelation("FK_tblLaskut_tblAsentajat1", New Global.System.Data.DataColumn() {Me.tabletblAsentajat.TunnusColumn}, New Global.System.Data.DataColumn() {Me.tableAsentajanTunnit.AsentajaTunnusColumn}, false)
        Me.Relations.Add(Me.relationFK_tblLaskut_tblAsentajat1)
        Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat5 = New Global.System.Data.DataRelation("FK_tblLaskunbAsiakkaat_tblAsiakkaat5", New Global.System.Data.DataColumn() {Me.tabletaHallinta.RiviColumn}, New Global.System.Data.DataColumn() {Me.tabletblLaskunbAsiakkaat.AsiakasRiviColumn}, false)
        Me.Relations.Add(Me.relationFK_tblLaskunbAsiakkaat_tblAsiakkaat5)
        Me.relationFK_tblLaskut_tblAsentajat2 = New Global.System.Data.DataRelation("FK_tblLaskut_tblAsentajat2", New Global.System.Data.DataColumn() {Me.tabletblAsentajat.TunnusColumn}, New Global.System.Data.DataColumn() {Me.tableqryKaikkienAsentajienTunnit.AsentajaTunnusColumn}, false)
        Me.Relations.Add(Me.relationFK_tblLaskut_tblAsentajat2)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblAsiakkaat() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblLaskut() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblPostinumerot() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblTyöerittely() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblYritys() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetaHallinta() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblAsentajat() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblAutot() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblLaskunbAsiakkaat() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblOsaerittely() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblVaraosaVarasto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblMaksutavat() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeqryMyyntiraportti() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeqryAsiakkaanTyöt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeqryAutonTyöt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeqryAsiakkaanOsat() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeqryAutomOsat() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializeAsentajanTunnit() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblLaskunAutot() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblAjanvaraus() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Function ShouldSerializetblHinnastot() As Boolean
        Return false
    End Function
    
End Class
