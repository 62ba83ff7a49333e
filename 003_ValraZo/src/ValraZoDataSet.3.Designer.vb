Partial Public Class ValraZoDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblYritysDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblYritysRow)
        
        Private columnNimi As Global.System.Data.DataColumn
        
        Private columnOsoite As Global.System.Data.DataColumn
        
        Private columnPostinumero As Global.System.Data.DataColumn
        
        Private columnPostitoimipaikka As Global.System.Data.DataColumn
        
        Private columnPuhelin As Global.System.Data.DataColumn
        
        Private columnFaxi As Global.System.Data.DataColumn
        
        Private columnYtunnus As Global.System.Data.DataColumn
        
        Private columnTuntiveloitus As Global.System.Data.DataColumn
        
        Private columnALVpros As Global.System.Data.DataColumn
        
        Private columnPankki As Global.System.Data.DataColumn
        
        Private columnPankkitili1 As Global.System.Data.DataColumn
        
        Private columnPankkitili2 As Global.System.Data.DataColumn
        
        Private columnKotipaikka As Global.System.Data.DataColumn
        
        Private columnMaksuehto As Global.System.Data.DataColumn
        
        Private columnHuomautusaika As Global.System.Data.DataColumn
        
        Private columnViivästykorko As Global.System.Data.DataColumn
        
        Private columnMaksukehoitus As Global.System.Data.DataColumn
        
        Private columnTulosteita As Global.System.Data.DataColumn
        
        Private columnLaskutuslisä As Global.System.Data.DataColumn
        
        Private columnDemopvm As Global.System.Data.DataColumn
        
        Private columnTunnus As Global.System.Data.DataColumn
        
        Private columnLisenssi As Global.System.Data.DataColumn
        
        Private columnSähköposti As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnSeuraavanro As Global.System.Data.DataColumn
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnAllekirjoituspaikka As Global.System.Data.DataColumn
        
        Private columnPientarvike As Global.System.Data.DataColumn
        
        Private columnIBAN As Global.System.Data.DataColumn
        
        Private columnBIC As Global.System.Data.DataColumn
        
        Private columnTekstitIsolla As Global.System.Data.DataColumn
        
        Private columnAleSarake As Global.System.Data.DataColumn
        
        Private columnSMTP As Global.System.Data.DataColumn
        
        Private columnTiedote As Global.System.Data.DataColumn
        
        Private columnVastuuhenkilö As Global.System.Data.DataColumn
        
        Private columnFinvoiceID As Global.System.Data.DataColumn
        
        Private columnFinvoiceMediator As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblYritysRowChanging As tblYritysRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblYritysRowChanged As tblYritysRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblYritysRowDeleting As tblYritysRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblYritysRowDeleted As tblYritysRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddtblYritysRow( _
                    ByVal Nimi As String,  _
                    ByVal Osoite As String,  _
                    ByVal Postinumero As String,  _
                    ByVal Postitoimipaikka As String,  _
                    ByVal Puhelin As String,  _
                    ByVal Faxi As String,  _
                    ByVal Ytunnus As String,  _
                    ByVal Tuntiveloitus As Decimal,  _
                    ByVal ALVpros As Decimal,  _
                    ByVal Pankki As String,  _
                    ByVal Pankkitili1 As String,  _
                    ByVal Pankkitili2 As String,  _
                    ByVal Kotipaikka As String,  _
                    ByVal Maksuehto As Byte,  _
                    ByVal Huomautusaika As Byte,  _
                    ByVal Viivästykorko As Decimal,  _
                    ByVal Maksukehoitus As Decimal,  _
                    ByVal Tulosteita As Byte,  _
                    ByVal Laskutuslisä As Decimal,  _
                    ByVal Demopvm As Date,  _
                    ByVal Tunnus As String,  _
                    ByVal Lisenssi As String,  _
                    ByVal Sähköposti As String,  _
                    ByVal Logo As String,  _
                    ByVal Seuraavanro As Long,  _
                    ByVal Allekirjoituspaikka As String,  _
                    ByVal Pientarvike As String,  _
                    ByVal IBAN As String,  _
                    ByVal BIC As String,  _
                    ByVal TekstitIsolla As Integer,  _
                    ByVal AleSarake As Boolean,  _
                    ByVal SMTP As String,  _
                    ByVal Tiedote As String,  _
                    ByVal Vastuuhenkilö As String,  _
                    ByVal FinvoiceID As String,  _
                    ByVal FinvoiceMediator As String) As tblYritysRow
            Dim rowtblYritysRow As tblYritysRow = CType(Me.NewRow,tblYritysRow)
            Dim columnValuesArray() As Object = New Object() {Nimi, Osoite, Postinumero, Postitoimipaikka, Puhelin, Faxi, Ytunnus, Tuntiveloitus, ALVpros, Pankki, Pankkitili1, Pankkitili2, Kotipaikka, Maksuehto, Huomautusaika, Viivästykorko, Maksukehoitus, Tulosteita, Laskutuslisä, Demopvm, Tunnus, Lisenssi, Sähköposti, Logo, Seuraavanro, Nothing, Allekirjoituspaikka, Pientarvike, IBAN, BIC, TekstitIsolla, AleSarake, SMTP, Tiedote, Vastuuhenkilö, FinvoiceID, FinvoiceMediator}
            rowtblYritysRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblYritysRow)
            Return rowtblYritysRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByRivi(ByVal Rivi As Long) As tblYritysRow
            Return CType(Me.Rows.Find(New Object() {Rivi}),tblYritysRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblYritysDataTable = CType(MyBase.Clone,tblYritysDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblYritysDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNimi = MyBase.Columns("Nimi")
            Me.columnOsoite = MyBase.Columns("Osoite")
            Me.columnPostinumero = MyBase.Columns("Postinumero")
            Me.columnPostitoimipaikka = MyBase.Columns("Postitoimipaikka")
            Me.columnPuhelin = MyBase.Columns("Puhelin")
            Me.columnFaxi = MyBase.Columns("Faxi")
            Me.columnYtunnus = MyBase.Columns("Ytunnus")
            Me.columnTuntiveloitus = MyBase.Columns("Tuntiveloitus")
            Me.columnALVpros = MyBase.Columns("ALVpros")
            Me.columnPankki = MyBase.Columns("Pankki")
            Me.columnPankkitili1 = MyBase.Columns("Pankkitili1")
            Me.columnPankkitili2 = MyBase.Columns("Pankkitili2")
            Me.columnKotipaikka = MyBase.Columns("Kotipaikka")
            Me.columnMaksuehto = MyBase.Columns("Maksuehto")
            Me.columnHuomautusaika = MyBase.Columns("Huomautusaika")
            Me.columnViivästykorko = MyBase.Columns("Viivästykorko")
            Me.columnMaksukehoitus = MyBase.Columns("Maksukehoitus")
            Me.columnTulosteita = MyBase.Columns("Tulosteita")
            Me.columnLaskutuslisä = MyBase.Columns("Laskutuslisä")
            Me.columnDemopvm = MyBase.Columns("Demopvm")
            Me.columnTunnus = MyBase.Columns("Tunnus")
            Me.columnLisenssi = MyBase.Columns("Lisenssi")
            Me.columnSähköposti = MyBase.Columns("Sähköposti")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnSeuraavanro = MyBase.Columns("Seuraavanro")
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnAllekirjoituspaikka = MyBase.Columns("Allekirjoituspaikka")
            Me.columnPientarvike = MyBase.Columns("Pientarvike")
            Me.columnIBAN = MyBase.Columns("IBAN")
            Me.columnBIC = MyBase.Columns("BIC")
            Me.columnTekstitIsolla = MyBase.Columns("TekstitIsolla")
            Me.columnAleSarake = MyBase.Columns("AleSarake")
            Me.columnSMTP = MyBase.Columns("SMTP")
            Me.columnTiedote = MyBase.Columns("Tiedote")
            Me.columnVastuuhenkilö = MyBase.Columns("Vastuuhenkilö")
            Me.columnFinvoiceID = MyBase.Columns("FinvoiceID")
            Me.columnFinvoiceMediator = MyBase.Columns("FinvoiceMediator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNimi = New Global.System.Data.DataColumn("Nimi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNimi)
            Me.columnOsoite = New Global.System.Data.DataColumn("Osoite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOsoite)
            Me.columnPostinumero = New Global.System.Data.DataColumn("Postinumero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostinumero)
            Me.columnPostitoimipaikka = New Global.System.Data.DataColumn("Postitoimipaikka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostitoimipaikka)
            Me.columnPuhelin = New Global.System.Data.DataColumn("Puhelin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuhelin)
            Me.columnFaxi = New Global.System.Data.DataColumn("Faxi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFaxi)
            Me.columnYtunnus = New Global.System.Data.DataColumn("Ytunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYtunnus)
            Me.columnTuntiveloitus = New Global.System.Data.DataColumn("Tuntiveloitus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTuntiveloitus)
            Me.columnALVpros = New Global.System.Data.DataColumn("ALVpros", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALVpros)
            Me.columnPankki = New Global.System.Data.DataColumn("Pankki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPankki)
            Me.columnPankkitili1 = New Global.System.Data.DataColumn("Pankkitili1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPankkitili1)
            Me.columnPankkitili2 = New Global.System.Data.DataColumn("Pankkitili2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPankkitili2)
            Me.columnKotipaikka = New Global.System.Data.DataColumn("Kotipaikka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKotipaikka)
            Me.columnMaksuehto = New Global.System.Data.DataColumn("Maksuehto", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaksuehto)
            Me.columnHuomautusaika = New Global.System.Data.DataColumn("Huomautusaika", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHuomautusaika)
            Me.columnViivästykorko = New Global.System.Data.DataColumn("Viivästykorko", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViivästykorko)
            Me.columnMaksukehoitus = New Global.System.Data.DataColumn("Maksukehoitus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaksukehoitus)
            Me.columnTulosteita = New Global.System.Data.DataColumn("Tulosteita", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTulosteita)
            Me.columnLaskutuslisä = New Global.System.Data.DataColumn("Laskutuslisä", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskutuslisä)
            Me.columnDemopvm = New Global.System.Data.DataColumn("Demopvm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemopvm)
            Me.columnTunnus = New Global.System.Data.DataColumn("Tunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTunnus)
            Me.columnLisenssi = New Global.System.Data.DataColumn("Lisenssi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLisenssi)
            Me.columnSähköposti = New Global.System.Data.DataColumn("Sähköposti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSähköposti)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnSeuraavanro = New Global.System.Data.DataColumn("Seuraavanro", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeuraavanro)
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnAllekirjoituspaikka = New Global.System.Data.DataColumn("Allekirjoituspaikka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllekirjoituspaikka)
            Me.columnPientarvike = New Global.System.Data.DataColumn("Pientarvike", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPientarvike)
            Me.columnIBAN = New Global.System.Data.DataColumn("IBAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBAN)
            Me.columnBIC = New Global.System.Data.DataColumn("BIC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBIC)
            Me.columnTekstitIsolla = New Global.System.Data.DataColumn("TekstitIsolla", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTekstitIsolla)
            Me.columnAleSarake = New Global.System.Data.DataColumn("AleSarake", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAleSarake)
            Me.columnSMTP = New Global.System.Data.DataColumn("SMTP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMTP)
            Me.columnTiedote = New Global.System.Data.DataColumn("Tiedote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTiedote)
            Me.columnVastuuhenkilö = New Global.System.Data.DataColumn("Vastuuhenkilö", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVastuuhenkilö)
            Me.columnFinvoiceID = New Global.System.Data.DataColumn("FinvoiceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinvoiceID)
            Me.columnFinvoiceMediator = New Global.System.Data.DataColumn("FinvoiceMediator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinvoiceMediator)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRivi}, true))
            Me.columnNimi.MaxLength = 2147483647
            Me.columnOsoite.MaxLength = 50
            Me.columnPostinumero.MaxLength = 5
            Me.columnPostitoimipaikka.MaxLength = 50
            Me.columnPuhelin.MaxLength = 50
            Me.columnFaxi.MaxLength = 50
            Me.columnYtunnus.MaxLength = 10
            Me.columnPankki.MaxLength = 50
            Me.columnPankkitili1.MaxLength = 50
            Me.columnPankkitili2.MaxLength = 50
            Me.columnKotipaikka.MaxLength = 50
            Me.columnTunnus.MaxLength = 2147483647
            Me.columnLisenssi.MaxLength = 2147483647
            Me.columnSähköposti.MaxLength = 2147483647
            Me.columnLogo.MaxLength = 2147483647
            Me.columnRivi.AutoIncrement = true
            Me.columnRivi.AllowDBNull = false
            Me.columnRivi.ReadOnly = true
            Me.columnRivi.Unique = true
            Me.columnAllekirjoituspaikka.MaxLength = 80
            Me.columnPientarvike.MaxLength = 80
            Me.columnIBAN.MaxLength = 80
            Me.columnBIC.MaxLength = 80
            Me.columnSMTP.MaxLength = 200
            Me.columnTiedote.MaxLength = 200
            Me.columnVastuuhenkilö.MaxLength = 200
            Me.columnFinvoiceID.MaxLength = 20
            Me.columnFinvoiceMediator.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewtblYritysRow() As tblYritysRow
            Return CType(Me.NewRow,tblYritysRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblYritysRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblYritysRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblYritysRowChangedEvent) Is Nothing) Then
                RaiseEvent tblYritysRowChanged(Me, New tblYritysRowChangeEvent(CType(e.Row,tblYritysRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblYritysRowChangingEvent) Is Nothing) Then
                RaiseEvent tblYritysRowChanging(Me, New tblYritysRowChangeEvent(CType(e.Row,tblYritysRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblYritysRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblYritysRowDeleted(Me, New tblYritysRowChangeEvent(CType(e.Row,tblYritysRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblYritysRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblYritysRowDeleting(Me, New tblYritysRowChangeEvent(CType(e.Row,tblYritysRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovetblYritysRow(ByVal row As tblYritysRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ValraZoDataSet = New ValraZoDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblYritysDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class taHallintaDataTable
        Inherits Global.System.Data.TypedTableBase(Of taHallintaRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnLaskunumero As Global.System.Data.DataColumn
        
        Private columnAsiakkaanNimi As Global.System.Data.DataColumn
        
        Private columnLaskunpvm As Global.System.Data.DataColumn
        
        Private columnViitenumero As Global.System.Data.DataColumn
        
        Private columnYhteensä_eur As Global.System.Data.DataColumn
        
        Private columnEräpvm As Global.System.Data.DataColumn
        
        Private columnMaksettu As Global.System.Data.DataColumn
        
        Private columnRekisteritunnus As Global.System.Data.DataColumn
        
        Private columnOmRivi As Global.System.Data.DataColumn
        
        Private columnMaksutapa As Global.System.Data.DataColumn
        
        Private columnMerkki As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "taHallinta"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property RiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LaskunumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaskunumero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AsiakkaanNimiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAsiakkaanNimi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property LaskunpvmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaskunpvm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ViitenumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnViitenumero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Yhteensä_eurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYhteensä_eur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property EräpvmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEräpvm
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MaksettuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaksettu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property RekisteritunnusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRekisteritunnus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OmRiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOmRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MaksutapaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaksutapa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MerkkiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMerkki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As taHallintaRow
            Get
                Return CType(Me.Rows(index),taHallintaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event taHallintaRowChanging As taHallintaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event taHallintaRowChanged As taHallintaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event taHallintaRowDeleting As taHallintaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event taHallintaRowDeleted As taHallintaRowChangeEventHandler
        
    End Class
    
End Class
