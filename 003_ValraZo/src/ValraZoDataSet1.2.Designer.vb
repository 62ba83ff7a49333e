Option Strict Off
Option Explicit On

Partial Public Class ValraZoDataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblLaskutDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblLaskutRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnValmis As Global.System.Data.DataColumn
        
        Private columnLaskunpvm As Global.System.Data.DataColumn
        
        Private columnViitenumero As Global.System.Data.DataColumn
        
        Private columnEräpvm As Global.System.Data.DataColumn
        
        Private columnYhteensä_eur As Global.System.Data.DataColumn
        
        Private columnTyötYhteensä_eur As Global.System.Data.DataColumn
        
        Private columnOsatYhteensä_eur As Global.System.Data.DataColumn
        
        Private columnALV_eur As Global.System.Data.DataColumn
        
        Private columnAsiakasviite As Global.System.Data.DataColumn
        
        Private columnLaskutuslisä As Global.System.Data.DataColumn
        
        Private columnALV_nolla As Global.System.Data.DataColumn
        
        Private columnMaksettu As Global.System.Data.DataColumn
        
        Private columnLaskunumero As Global.System.Data.DataColumn
        
        Private columnAutorivi As Global.System.Data.DataColumn
        
        Private columnMaksutapa As Global.System.Data.DataColumn
        
        Private columnkm As Global.System.Data.DataColumn
        
        Private columnLisätiedot As Global.System.Data.DataColumn
        
        Private columnAsentajaTunnus As Global.System.Data.DataColumn
        
        Private columnOmRivi As Global.System.Data.DataColumn
        
        Private columnHaRivi As Global.System.Data.DataColumn
        
        Private columnMaRivi As Global.System.Data.DataColumn
        
        Private columnPientarvike As Global.System.Data.DataColumn
        
        Private columnMaksaja As Global.System.Data.DataColumn
        
        Private columnVerotonMyynti As Global.System.Data.DataColumn
        
        Private columnViivakoodi As Global.System.Data.DataColumn
        
        Private columnAlvPro As Global.System.Data.DataColumn
        
        Private columnVirtuaaliViivakoodi As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblLaskutRowChanging As tblLaskutRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblLaskutRowChanged As tblLaskutRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblLaskutRowDeleting As tblLaskutRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event tblLaskutRowDeleted As tblLaskutRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property HaRiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MaRiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PientarvikeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPientarvike
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property MaksajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaksaja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VerotonMyyntiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVerotonMyynti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property ViivakoodiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnViivakoodi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AlvProColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlvPro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property VirtuaaliViivakoodiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVirtuaaliViivakoodi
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblLaskutRow
            Get
                Return CType(Me.Rows(index),tblLaskutRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddtblLaskutRow(ByVal row As tblLaskutRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddtblLaskutRow( _
                    ByVal Valmis As Boolean,  _
                    ByVal Laskunpvm As Date,  _
                    ByVal Viitenumero As String,  _
                    ByVal Eräpvm As Date,  _
                    ByVal Yhteensä_eur As Decimal,  _
                    ByVal TyötYhteensä_eur As Decimal,  _
                    ByVal OsatYhteensä_eur As Decimal,  _
                    ByVal ALV_eur As Decimal,  _
                    ByVal Asiakasviite As String,  _
                    ByVal Laskutuslisä As Decimal,  _
                    ByVal ALV_nolla As Boolean,  _
                    ByVal Maksettu As Boolean,  _
                    ByVal Laskunumero As Long,  _
                    ByVal Autorivi As Long,  _
                    ByVal Maksutapa As String,  _
                    ByVal km As String,  _
                    ByVal Lisätiedot As String,  _
                    ByVal parenttblAsentajatRowByFK_tblLaskut_tblAsentajat As tblAsentajatRow,  _
                    ByVal OmRivi As Long,  _
                    ByVal HaRivi As Long,  _
                    ByVal MaRivi As Long,  _
                    ByVal Pientarvike As String,  _
                    ByVal Maksaja As String,  _
                    ByVal VerotonMyynti As Decimal,  _
                    ByVal Viivakoodi As String,  _
                    ByVal AlvPro As Decimal,  _
                    ByVal VirtuaaliViivakoodi As String) As tblLaskutRow
            Dim rowtblLaskutRow As tblLaskutRow = CType(Me.NewRow,tblLaskutRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Valmis, Laskunpvm, Viitenumero, Eräpvm, Yhteensä_eur, TyötYhteensä_eur, OsatYhteensä_eur, ALV_eur, Asiakasviite, Laskutuslisä, ALV_nolla, Maksettu, Laskunumero, Autorivi, Maksutapa, km, Lisätiedot, Nothing, OmRivi, HaRivi, MaRivi, Pientarvike, Maksaja, VerotonMyynti, Viivakoodi, AlvPro, VirtuaaliViivakoodi}
            If (Not (parenttblAsentajatRowByFK_tblLaskut_tblAsentajat) Is Nothing) Then
                columnValuesArray(18) = parenttblAsentajatRowByFK_tblLaskut_tblAsentajat(0)
            End If
            rowtblLaskutRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblLaskutRow)
            Return rowtblLaskutRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByRivi(ByVal Rivi As Long) As tblLaskutRow
            Return CType(Me.Rows.Find(New Object() {Rivi}),tblLaskutRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblLaskutDataTable = CType(MyBase.Clone,tblLaskutDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblLaskutDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnValmis = MyBase.Columns("Valmis")
            Me.columnLaskunpvm = MyBase.Columns("Laskunpvm")
            Me.columnViitenumero = MyBase.Columns("Viitenumero")
            Me.columnEräpvm = MyBase.Columns("Eräpvm")
            Me.columnYhteensä_eur = MyBase.Columns("Yhteensä_eur")
            Me.columnTyötYhteensä_eur = MyBase.Columns("TyötYhteensä_eur")
            Me.columnOsatYhteensä_eur = MyBase.Columns("OsatYhteensä_eur")
            Me.columnALV_eur = MyBase.Columns("ALV_eur")
            Me.columnAsiakasviite = MyBase.Columns("Asiakasviite")
            Me.columnLaskutuslisä = MyBase.Columns("Laskutuslisä")
            Me.columnALV_nolla = MyBase.Columns("ALV_nolla")
            Me.columnMaksettu = MyBase.Columns("Maksettu")
            Me.columnLaskunumero = MyBase.Columns("Laskunumero")
            Me.columnAutorivi = MyBase.Columns("Autorivi")
            Me.columnMaksutapa = MyBase.Columns("Maksutapa")
            Me.columnkm = MyBase.Columns("km")
            Me.columnLisätiedot = MyBase.Columns("Lisätiedot")
            Me.columnAsentajaTunnus = MyBase.Columns("AsentajaTunnus")
            Me.columnOmRivi = MyBase.Columns("OmRivi")
            Me.columnHaRivi = MyBase.Columns("HaRivi")
            Me.columnMaRivi = MyBase.Columns("MaRivi")
            Me.columnPientarvike = MyBase.Columns("Pientarvike")
            Me.columnMaksaja = MyBase.Columns("Maksaja")
            Me.columnVerotonMyynti = MyBase.Columns("VerotonMyynti")
            Me.columnViivakoodi = MyBase.Columns("Viivakoodi")
            Me.columnAlvPro = MyBase.Columns("AlvPro")
            Me.columnVirtuaaliViivakoodi = MyBase.Columns("VirtuaaliViivakoodi")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnValmis = New Global.System.Data.DataColumn("Valmis", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValmis)
            Me.columnLaskunpvm = New Global.System.Data.DataColumn("Laskunpvm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskunpvm)
            Me.columnViitenumero = New Global.System.Data.DataColumn("Viitenumero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViitenumero)
            Me.columnEräpvm = New Global.System.Data.DataColumn("Eräpvm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEräpvm)
            Me.columnYhteensä_eur = New Global.System.Data.DataColumn("Yhteensä_eur", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYhteensä_eur)
            Me.columnTyötYhteensä_eur = New Global.System.Data.DataColumn("TyötYhteensä_eur", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTyötYhteensä_eur)
            Me.columnOsatYhteensä_eur = New Global.System.Data.DataColumn("OsatYhteensä_eur", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOsatYhteensä_eur)
            Me.columnALV_eur = New Global.System.Data.DataColumn("ALV_eur", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALV_eur)
            Me.columnAsiakasviite = New Global.System.Data.DataColumn("Asiakasviite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsiakasviite)
            Me.columnLaskutuslisä = New Global.System.Data.DataColumn("Laskutuslisä", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskutuslisä)
            Me.columnALV_nolla = New Global.System.Data.DataColumn("ALV_nolla", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALV_nolla)
            Me.columnMaksettu = New Global.System.Data.DataColumn("Maksettu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaksettu)
            Me.columnLaskunumero = New Global.System.Data.DataColumn("Laskunumero", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskunumero)
            Me.columnAutorivi = New Global.System.Data.DataColumn("Autorivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutorivi)
            Me.columnMaksutapa = New Global.System.Data.DataColumn("Maksutapa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaksutapa)
            Me.columnkm = New Global.System.Data.DataColumn("km", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkm)
            Me.columnLisätiedot = New Global.System.Data.DataColumn("Lisätiedot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLisätiedot)
            Me.columnAsentajaTunnus = New Global.System.Data.DataColumn("AsentajaTunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsentajaTunnus)
            Me.columnOmRivi = New Global.System.Data.DataColumn("OmRivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOmRivi)
            Me.columnHaRivi = New Global.System.Data.DataColumn("HaRivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaRivi)
            Me.columnMaRivi = New Global.System.Data.DataColumn("MaRivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaRivi)
            Me.columnPientarvike = New Global.System.Data.DataColumn("Pientarvike", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPientarvike)
            Me.columnMaksaja = New Global.System.Data.DataColumn("Maksaja", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaksaja)
            Me.columnVerotonMyynti = New Global.System.Data.DataColumn("VerotonMyynti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerotonMyynti)
            Me.columnViivakoodi = New Global.System.Data.DataColumn("Viivakoodi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViivakoodi)
            Me.columnAlvPro = New Global.System.Data.DataColumn("AlvPro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlvPro)
            Me.columnVirtuaaliViivakoodi = New Global.System.Data.DataColumn("VirtuaaliViivakoodi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVirtuaaliViivakoodi)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRivi}, true))
            Me.columnRivi.AutoIncrement = true
            Me.columnRivi.AutoIncrementSeed = -1
            Me.columnRivi.AutoIncrementStep = -1
            Me.columnRivi.AllowDBNull = false
            Me.columnRivi.ReadOnly = true
            Me.columnRivi.Unique = true
            Me.columnValmis.AllowDBNull = false
            Me.columnViitenumero.MaxLength = 50
            Me.columnAsiakasviite.MaxLength = 2147483647
            Me.columnALV_nolla.AllowDBNull = false
            Me.columnMaksettu.AllowDBNull = false
            Me.columnMaksutapa.MaxLength = 50
            Me.columnkm.MaxLength = 50
            Me.columnLisätiedot.MaxLength = 2147483647
            Me.columnAsentajaTunnus.MaxLength = 130
            Me.columnPientarvike.MaxLength = 80
            Me.columnMaksaja.MaxLength = 3
            Me.columnViivakoodi.MaxLength = 2147483647
            Me.columnVirtuaaliViivakoodi.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewtblLaskutRow() As tblLaskutRow
            Return CType(Me.NewRow,tblLaskutRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblLaskutRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblLaskutRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblLaskutRowChangedEvent) Is Nothing) Then
                RaiseEvent tblLaskutRowChanged(Me, New tblLaskutRowChangeEvent(CType(e.Row,tblLaskutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblLaskutRowChangingEvent) Is Nothing) Then
                RaiseEvent tblLaskutRowChanging(Me, New tblLaskutRowChangeEvent(CType(e.Row,tblLaskutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblLaskutRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblLaskutRowDeleted(Me, New tblLaskutRowChangeEvent(CType(e.Row,tblLaskutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblLaskutRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblLaskutRowDeleting(Me, New tblLaskutRowChangeEvent(CType(e.Row,tblLaskutRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemovetblLaskutRow(ByVal row As tblLaskutRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ValraZoDataSet1 = New ValraZoDataSet1()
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
            attribute2.FixedValue = "tblLaskutDataTable"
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
    Partial Public Class tblMaksutavatDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblMaksutavatRow)
        
        Private columnTapa As Global.System.Data.DataColumn
        
    End Class
    
End Class
