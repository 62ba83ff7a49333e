Partial Public Class ValraZoDataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblAsiakkaatDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblAsiakkaatRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnAsiakkaanNimi As Global.System.Data.DataColumn
        
        Private columnLaskutusosoite As Global.System.Data.DataColumn
        
        Private columnPostinumero As Global.System.Data.DataColumn
        
        Private columnPostitoimipaikka As Global.System.Data.DataColumn
        
        Private columnPuhelin As Global.System.Data.DataColumn
        
        Private columnGSM As Global.System.Data.DataColumn
        
        Private columnSähköposti As Global.System.Data.DataColumn
        
        Private columnYtunnus As Global.System.Data.DataColumn
        
        Private columnRekisteritunnus As Global.System.Data.DataColumn
        
        Private columnFinvoiceID As Global.System.Data.DataColumn
        
        Private columnFinvoiceMediator As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblAsiakkaat"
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
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnAsiakkaanNimi = MyBase.Columns("AsiakkaanNimi")
            Me.columnLaskutusosoite = MyBase.Columns("Laskutusosoite")
            Me.columnPostinumero = MyBase.Columns("Postinumero")
            Me.columnPostitoimipaikka = MyBase.Columns("Postitoimipaikka")
            Me.columnPuhelin = MyBase.Columns("Puhelin")
            Me.columnGSM = MyBase.Columns("GSM")
            Me.columnSähköposti = MyBase.Columns("Sähköposti")
            Me.columnYtunnus = MyBase.Columns("Ytunnus")
            Me.columnRekisteritunnus = MyBase.Columns("Rekisteritunnus")
            Me.columnFinvoiceID = MyBase.Columns("FinvoiceID")
            Me.columnFinvoiceMediator = MyBase.Columns("FinvoiceMediator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnAsiakkaanNimi = New Global.System.Data.DataColumn("AsiakkaanNimi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsiakkaanNimi)
            Me.columnLaskutusosoite = New Global.System.Data.DataColumn("Laskutusosoite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskutusosoite)
            Me.columnPostinumero = New Global.System.Data.DataColumn("Postinumero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostinumero)
            Me.columnPostitoimipaikka = New Global.System.Data.DataColumn("Postitoimipaikka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostitoimipaikka)
            Me.columnPuhelin = New Global.System.Data.DataColumn("Puhelin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuhelin)
            Me.columnGSM = New Global.System.Data.DataColumn("GSM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSM)
            Me.columnSähköposti = New Global.System.Data.DataColumn("Sähköposti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSähköposti)
            Me.columnYtunnus = New Global.System.Data.DataColumn("Ytunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYtunnus)
            Me.columnRekisteritunnus = New Global.System.Data.DataColumn("Rekisteritunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRekisteritunnus)
            Me.columnFinvoiceID = New Global.System.Data.DataColumn("FinvoiceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinvoiceID)
            Me.columnFinvoiceMediator = New Global.System.Data.DataColumn("FinvoiceMediator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinvoiceMediator)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRivi}, true))
            Me.columnRivi.AutoIncrement = true
            Me.columnRivi.AutoIncrementSeed = -1
            Me.columnRivi.AutoIncrementStep = -1
            Me.columnRivi.AllowDBNull = false
            Me.columnRivi.ReadOnly = true
            Me.columnRivi.Unique = true
            Me.columnAsiakkaanNimi.MaxLength = 2147483647
            Me.columnLaskutusosoite.MaxLength = 2147483647
            Me.columnPostinumero.MaxLength = 5
            Me.columnPostitoimipaikka.MaxLength = 50
            Me.columnPuhelin.MaxLength = 50
            Me.columnGSM.MaxLength = 50
            Me.columnSähköposti.MaxLength = 50
            Me.columnYtunnus.MaxLength = 10
            Me.columnRekisteritunnus.MaxLength = 10
            Me.columnFinvoiceID.MaxLength = 20
            Me.columnFinvoiceMediator.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblAsiakkaatRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblAsiakkaatRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblTyöerittelyDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblTyöerittelyRow)
        
        Private columnLaskurivi As Global.System.Data.DataColumn
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnKuvaus As Global.System.Data.DataColumn
        
        Private columnMäärä As Global.System.Data.DataColumn
        
        Private columnYksikkö As Global.System.Data.DataColumn
        
        Private columnVeloitus As Global.System.Data.DataColumn
        
        Private columnAleProsentti As Global.System.Data.DataColumn
        
        Private columnYhteensä As Global.System.Data.DataColumn
        
        Private columnYhteensäALV As Global.System.Data.DataColumn
        
        Private columnALV As Global.System.Data.DataColumn
        
        Private columnYhtEiAlv As Global.System.Data.DataColumn
        
        Private columnEiLaskulle As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblTyöerittely"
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
        Public ReadOnly Property LaskuriviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaskurivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLaskurivi = MyBase.Columns("Laskurivi")
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnKuvaus = MyBase.Columns("Kuvaus")
            Me.columnMäärä = MyBase.Columns("Määrä")
            Me.columnYksikkö = MyBase.Columns("Yksikkö")
            Me.columnVeloitus = MyBase.Columns("Veloitus")
            Me.columnAleProsentti = MyBase.Columns("AleProsentti")
            Me.columnYhteensä = MyBase.Columns("Yhteensä")
            Me.columnYhteensäALV = MyBase.Columns("YhteensäALV")
            Me.columnALV = MyBase.Columns("ALV")
            Me.columnYhtEiAlv = MyBase.Columns("YhtEiAlv")
            Me.columnEiLaskulle = MyBase.Columns("EiLaskulle")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLaskurivi = New Global.System.Data.DataColumn("Laskurivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskurivi)
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnKuvaus = New Global.System.Data.DataColumn("Kuvaus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKuvaus)
            Me.columnMäärä = New Global.System.Data.DataColumn("Määrä", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMäärä)
            Me.columnYksikkö = New Global.System.Data.DataColumn("Yksikkö", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYksikkö)
            Me.columnVeloitus = New Global.System.Data.DataColumn("Veloitus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVeloitus)
            Me.columnAleProsentti = New Global.System.Data.DataColumn("AleProsentti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAleProsentti)
            Me.columnYhteensä = New Global.System.Data.DataColumn("Yhteensä", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYhteensä)
            Me.columnYhteensäALV = New Global.System.Data.DataColumn("YhteensäALV", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYhteensäALV)
            Me.columnALV = New Global.System.Data.DataColumn("ALV", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALV)
            Me.columnYhtEiAlv = New Global.System.Data.DataColumn("YhtEiAlv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYhtEiAlv)
            Me.columnEiLaskulle = New Global.System.Data.DataColumn("EiLaskulle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEiLaskulle)
            Me.columnKuvaus.MaxLength = 2147483647
            Me.columnYksikkö.MaxLength = 50
            Me.columnEiLaskulle.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblTyöerittelyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblTyöerittelyRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblAsentajatDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblAsentajatRow)
        
        Private columnTunnus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblAsentajat"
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
        Public ReadOnly Property TunnusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTunnus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTunnus = MyBase.Columns("Tunnus")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTunnus = New Global.System.Data.DataColumn("Tunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTunnus)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTunnus}, true))
            Me.columnTunnus.AllowDBNull = false
            Me.columnTunnus.Unique = true
            Me.columnTunnus.MaxLength = 130
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblAsentajatRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblAsentajatRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblAutotDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblAutotRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnRekisteritunnus As Global.System.Data.DataColumn
        
        Private columnMerkki As Global.System.Data.DataColumn
        
        Private columnMalli As Global.System.Data.DataColumn
        
        Private columnVuosimalli As Global.System.Data.DataColumn
        
        Private columnHuom As Global.System.Data.DataColumn
        
        Private columnkm As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblAutot"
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
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnRekisteritunnus = MyBase.Columns("Rekisteritunnus")
            Me.columnMerkki = MyBase.Columns("Merkki")
            Me.columnMalli = MyBase.Columns("Malli")
            Me.columnVuosimalli = MyBase.Columns("Vuosimalli")
            Me.columnHuom = MyBase.Columns("Huom")
            Me.columnkm = MyBase.Columns("km")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnRekisteritunnus = New Global.System.Data.DataColumn("Rekisteritunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRekisteritunnus)
            Me.columnMerkki = New Global.System.Data.DataColumn("Merkki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMerkki)
            Me.columnMalli = New Global.System.Data.DataColumn("Malli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMalli)
            Me.columnVuosimalli = New Global.System.Data.DataColumn("Vuosimalli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVuosimalli)
            Me.columnHuom = New Global.System.Data.DataColumn("Huom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHuom)
            Me.columnkm = New Global.System.Data.DataColumn("km", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkm)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRivi}, true))
            Me.columnRivi.AutoIncrement = true
            Me.columnRivi.AutoIncrementSeed = -1
            Me.columnRivi.AutoIncrementStep = -1
            Me.columnRivi.AllowDBNull = false
            Me.columnRivi.ReadOnly = true
            Me.columnRivi.Unique = true
            Me.columnRekisteritunnus.MaxLength = 10
            Me.columnMerkki.MaxLength = 50
            Me.columnMalli.MaxLength = 50
            Me.columnVuosimalli.MaxLength = 50
            Me.columnHuom.MaxLength = 2147483647
            Me.columnkm.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblAutotRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblAutotRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblLaskunbAsiakkaatDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblLaskunbAsiakkaatRow)
        
        Private columnLaskuRivi As Global.System.Data.DataColumn
        
        Private columnAsiakasRivi As Global.System.Data.DataColumn
        
        Private columnRooli As Global.System.Data.DataColumn
        
        Private columnAsiakkaanNimi As Global.System.Data.DataColumn
        
        Private columnLaskutusosoite As Global.System.Data.DataColumn
        
        Private columnPostinumero As Global.System.Data.DataColumn
        
        Private columnPostitoimipaikka As Global.System.Data.DataColumn
        
        Private columnPuhelin As Global.System.Data.DataColumn
        
        Private columnGSM As Global.System.Data.DataColumn
        
        Private columnSähköposti As Global.System.Data.DataColumn
        
        Private columnYtunnus As Global.System.Data.DataColumn
        
        Private columnFinvoiceID As Global.System.Data.DataColumn
        
        Private columnFinvoiceMediator As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblLaskunbAsiakkaat"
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
        Public ReadOnly Property AsiakasRiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAsiakasRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLaskuRivi = MyBase.Columns("LaskuRivi")
            Me.columnAsiakasRivi = MyBase.Columns("AsiakasRivi")
            Me.columnRooli = MyBase.Columns("Rooli")
            Me.columnAsiakkaanNimi = MyBase.Columns("AsiakkaanNimi")
            Me.columnLaskutusosoite = MyBase.Columns("Laskutusosoite")
            Me.columnPostinumero = MyBase.Columns("Postinumero")
            Me.columnPostitoimipaikka = MyBase.Columns("Postitoimipaikka")
            Me.columnPuhelin = MyBase.Columns("Puhelin")
            Me.columnGSM = MyBase.Columns("GSM")
            Me.columnSähköposti = MyBase.Columns("Sähköposti")
            Me.columnYtunnus = MyBase.Columns("Ytunnus")
            Me.columnFinvoiceID = MyBase.Columns("FinvoiceID")
            Me.columnFinvoiceMediator = MyBase.Columns("FinvoiceMediator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLaskuRivi = New Global.System.Data.DataColumn("LaskuRivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskuRivi)
            Me.columnAsiakasRivi = New Global.System.Data.DataColumn("AsiakasRivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsiakasRivi)
            Me.columnRooli = New Global.System.Data.DataColumn("Rooli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRooli)
            Me.columnAsiakkaanNimi = New Global.System.Data.DataColumn("AsiakkaanNimi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsiakkaanNimi)
            Me.columnLaskutusosoite = New Global.System.Data.DataColumn("Laskutusosoite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskutusosoite)
            Me.columnPostinumero = New Global.System.Data.DataColumn("Postinumero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostinumero)
            Me.columnPostitoimipaikka = New Global.System.Data.DataColumn("Postitoimipaikka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostitoimipaikka)
            Me.columnPuhelin = New Global.System.Data.DataColumn("Puhelin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuhelin)
            Me.columnGSM = New Global.System.Data.DataColumn("GSM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSM)
            Me.columnSähköposti = New Global.System.Data.DataColumn("Sähköposti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSähköposti)
            Me.columnYtunnus = New Global.System.Data.DataColumn("Ytunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYtunnus)
            Me.columnFinvoiceID = New Global.System.Data.DataColumn("FinvoiceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinvoiceID)
            Me.columnFinvoiceMediator = New Global.System.Data.DataColumn("FinvoiceMediator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinvoiceMediator)
            Me.columnRooli.MaxLength = 5
            Me.columnAsiakkaanNimi.MaxLength = 2147483647
            Me.columnLaskutusosoite.MaxLength = 2147483647
            Me.columnPostinumero.MaxLength = 5
            Me.columnPostitoimipaikka.MaxLength = 50
            Me.columnPuhelin.MaxLength = 50
            Me.columnGSM.MaxLength = 50
            Me.columnSähköposti.MaxLength = 50
            Me.columnYtunnus.MaxLength = 10
            Me.columnFinvoiceID.MaxLength = 20
            Me.columnFinvoiceMediator.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblLaskunbAsiakkaatRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblLaskunbAsiakkaatRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblOsaerittelyDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblOsaerittelyRow)
        
        Private columnLaskurivi As Global.System.Data.DataColumn
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnKuvaus As Global.System.Data.DataColumn
        
        Private columnMäärä As Global.System.Data.DataColumn
        
        Private columnYksikkö As Global.System.Data.DataColumn
        
        Private columnVeloitus As Global.System.Data.DataColumn
        
        Private columnAleProsentti As Global.System.Data.DataColumn
        
        Private columnYhteensä As Global.System.Data.DataColumn
        
        Private columnYhteensäALV As Global.System.Data.DataColumn
        
        Private columnALV As Global.System.Data.DataColumn
        
        Private columnYhtEiAlv As Global.System.Data.DataColumn
        
        Private columnAlvPro As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblOsaerittely"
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
        Public ReadOnly Property LaskuriviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaskurivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLaskurivi = MyBase.Columns("Laskurivi")
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnKuvaus = MyBase.Columns("Kuvaus")
            Me.columnMäärä = MyBase.Columns("Määrä")
            Me.columnYksikkö = MyBase.Columns("Yksikkö")
            Me.columnVeloitus = MyBase.Columns("Veloitus")
            Me.columnAleProsentti = MyBase.Columns("AleProsentti")
            Me.columnYhteensä = MyBase.Columns("Yhteensä")
            Me.columnYhteensäALV = MyBase.Columns("YhteensäALV")
            Me.columnALV = MyBase.Columns("ALV")
            Me.columnYhtEiAlv = MyBase.Columns("YhtEiAlv")
            Me.columnAlvPro = MyBase.Columns("AlvPro")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLaskurivi = New Global.System.Data.DataColumn("Laskurivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskurivi)
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnKuvaus = New Global.System.Data.DataColumn("Kuvaus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKuvaus)
            Me.columnMäärä = New Global.System.Data.DataColumn("Määrä", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMäärä)
            Me.columnYksikkö = New Global.System.Data.DataColumn("Yksikkö", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYksikkö)
            Me.columnVeloitus = New Global.System.Data.DataColumn("Veloitus", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVeloitus)
            Me.columnAleProsentti = New Global.System.Data.DataColumn("AleProsentti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAleProsentti)
            Me.columnYhteensä = New Global.System.Data.DataColumn("Yhteensä", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYhteensä)
            Me.columnYhteensäALV = New Global.System.Data.DataColumn("YhteensäALV", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYhteensäALV)
            Me.columnALV = New Global.System.Data.DataColumn("ALV", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALV)
            Me.columnYhtEiAlv = New Global.System.Data.DataColumn("YhtEiAlv", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYhtEiAlv)
            Me.columnAlvPro = New Global.System.Data.DataColumn("AlvPro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlvPro)
            Me.columnKuvaus.MaxLength = 2147483647
            Me.columnYksikkö.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblOsaerittelyRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblOsaerittelyRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblVaraosaVarastoDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblVaraosaVarastoRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnKoodi As Global.System.Data.DataColumn
        
        Private columnVaraosanimike As Global.System.Data.DataColumn
        
        Private columnYksikköhinta As Global.System.Data.DataColumn
        
        Private columnYksikkö As Global.System.Data.DataColumn
        
        Private columnToimittaja As Global.System.Data.DataColumn
        
        Private columnMäärä As Global.System.Data.DataColumn
        
        Private columnNetto As Global.System.Data.DataColumn
        
        Private columnKuvaPolku As Global.System.Data.DataColumn
        
        Private columnHälytysraja As Global.System.Data.DataColumn
        
        Private columnTuoteryhmä As Global.System.Data.DataColumn
        
        Private columnHylly As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblVaraosaVarasto"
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
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnKoodi = MyBase.Columns("Koodi")
            Me.columnVaraosanimike = MyBase.Columns("Varaosanimike")
            Me.columnYksikköhinta = MyBase.Columns("Yksikköhinta")
            Me.columnYksikkö = MyBase.Columns("Yksikkö")
            Me.columnToimittaja = MyBase.Columns("Toimittaja")
            Me.columnMäärä = MyBase.Columns("Määrä")
            Me.columnNetto = MyBase.Columns("Netto")
            Me.columnKuvaPolku = MyBase.Columns("KuvaPolku")
            Me.columnHälytysraja = MyBase.Columns("Hälytysraja")
            Me.columnTuoteryhmä = MyBase.Columns("Tuoteryhmä")
            Me.columnHylly = MyBase.Columns("Hylly")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnKoodi = New Global.System.Data.DataColumn("Koodi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoodi)
            Me.columnVaraosanimike = New Global.System.Data.DataColumn("Varaosanimike", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVaraosanimike)
            Me.columnYksikköhinta = New Global.System.Data.DataColumn("Yksikköhinta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYksikköhinta)
            Me.columnYksikkö = New Global.System.Data.DataColumn("Yksikkö", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYksikkö)
            Me.columnToimittaja = New Global.System.Data.DataColumn("Toimittaja", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToimittaja)
            Me.columnMäärä = New Global.System.Data.DataColumn("Määrä", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMäärä)
            Me.columnNetto = New Global.System.Data.DataColumn("Netto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetto)
            Me.columnKuvaPolku = New Global.System.Data.DataColumn("KuvaPolku", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKuvaPolku)
            Me.columnHälytysraja = New Global.System.Data.DataColumn("Hälytysraja", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHälytysraja)
            Me.columnTuoteryhmä = New Global.System.Data.DataColumn("Tuoteryhmä", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTuoteryhmä)
            Me.columnHylly = New Global.System.Data.DataColumn("Hylly", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHylly)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRivi}, true))
            Me.columnRivi.AutoIncrement = true
            Me.columnRivi.AutoIncrementSeed = -1
            Me.columnRivi.AutoIncrementStep = -1
            Me.columnRivi.AllowDBNull = false
            Me.columnRivi.ReadOnly = true
            Me.columnRivi.Unique = true
            Me.columnKoodi.MaxLength = 2147483647
            Me.columnVaraosanimike.MaxLength = 2147483647
            Me.columnYksikköhinta.MaxLength = 2147483647
            Me.columnYksikkö.MaxLength = 2147483647
            Me.columnToimittaja.MaxLength = 2147483647
            Me.columnMäärä.MaxLength = 2147483647
            Me.columnNetto.MaxLength = 2147483647
            Me.columnKuvaPolku.MaxLength = 2147483647
            Me.columnHälytysraja.MaxLength = 2147483647
            Me.columnTuoteryhmä.MaxLength = 200
            Me.columnHylly.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblVaraosaVarastoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblVaraosaVarastoRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblMaksutavatDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblMaksutavatRow)
        
        Private columnTapa As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblMaksutavat"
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
        Friend Sub InitVars()
            Me.columnTapa = MyBase.Columns("Tapa")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTapa = New Global.System.Data.DataColumn("Tapa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTapa)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTapa}, true))
            Me.columnTapa.AllowDBNull = false
            Me.columnTapa.Unique = true
            Me.columnTapa.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblMaksutavatRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblMaksutavatRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class qryMyyntiraporttiDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryMyyntiraporttiRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnLaskunumero As Global.System.Data.DataColumn
        
        Private columnLaskunpvm As Global.System.Data.DataColumn
        
        Private columnEräpvm As Global.System.Data.DataColumn
        
        Private columnAsiakkaanNimi As Global.System.Data.DataColumn
        
        Private columnRekisteritunnus As Global.System.Data.DataColumn
        
        Private columnTyötYhteensä_eur As Global.System.Data.DataColumn
        
        Private columnOsatYhteensä_eur As Global.System.Data.DataColumn
        
        Private columnVerotonMyynti As Global.System.Data.DataColumn
        
        Private columnALV_eur As Global.System.Data.DataColumn
        
        Private columnYhteensä_eur As Global.System.Data.DataColumn
        
        Private columnMaksutapa As Global.System.Data.DataColumn
        
        Private columnMaksettu As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryMyyntiraportti"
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
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnLaskunumero = MyBase.Columns("Laskunumero")
            Me.columnLaskunpvm = MyBase.Columns("Laskunpvm")
            Me.columnEräpvm = MyBase.Columns("Eräpvm")
            Me.columnAsiakkaanNimi = MyBase.Columns("AsiakkaanNimi")
            Me.columnRekisteritunnus = MyBase.Columns("Rekisteritunnus")
            Me.columnTyötYhteensä_eur = MyBase.Columns("TyötYhteensä_eur")
            Me.columnOsatYhteensä_eur = MyBase.Columns("OsatYhteensä_eur")
            Me.columnVerotonMyynti = MyBase.Columns("VerotonMyynti")
            Me.columnALV_eur = MyBase.Columns("ALV_eur")
            Me.columnYhteensä_eur = MyBase.Columns("Yhteensä_eur")
            Me.columnMaksutapa = MyBase.Columns("Maksutapa")
            Me.columnMaksettu = MyBase.Columns("Maksettu")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnLaskunumero = New Global.System.Data.DataColumn("Laskunumero", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskunumero)
            Me.columnLaskunpvm = New Global.System.Data.DataColumn("Laskunpvm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskunpvm)
            Me.columnEräpvm = New Global.System.Data.DataColumn("Eräpvm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEräpvm)
            Me.columnAsiakkaanNimi = New Global.System.Data.DataColumn("AsiakkaanNimi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsiakkaanNimi)
            Me.columnRekisteritunnus = New Global.System.Data.DataColumn("Rekisteritunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRekisteritunnus)
            Me.columnTyötYhteensä_eur = New Global.System.Data.DataColumn("TyötYhteensä_eur", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTyötYhteensä_eur)
            Me.columnOsatYhteensä_eur = New Global.System.Data.DataColumn("OsatYhteensä_eur", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOsatYhteensä_eur)
            Me.columnVerotonMyynti = New Global.System.Data.DataColumn("VerotonMyynti", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerotonMyynti)
            Me.columnALV_eur = New Global.System.Data.DataColumn("ALV_eur", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALV_eur)
            Me.columnYhteensä_eur = New Global.System.Data.DataColumn("Yhteensä_eur", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYhteensä_eur)
            Me.columnMaksutapa = New Global.System.Data.DataColumn("Maksutapa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaksutapa)
            Me.columnMaksettu = New Global.System.Data.DataColumn("Maksettu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaksettu)
            Me.columnAsiakkaanNimi.MaxLength = 2147483647
            Me.columnRekisteritunnus.MaxLength = 10
            Me.columnMaksutapa.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryMyyntiraporttiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryMyyntiraporttiRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class qryAsiakkaanTyötDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryAsiakkaanTyötRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryAsiakkaanTyöt"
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
        Public ReadOnly Property RiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryAsiakkaanTyötRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryAsiakkaanTyötRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class qryAutonTyötDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryAutonTyötRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryAutonTyöt"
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
        Public ReadOnly Property RiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryAutonTyötRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryAutonTyötRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class qryAsiakkaanOsatDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryAsiakkaanOsatRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryAsiakkaanOsat"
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
        Public ReadOnly Property RiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryAsiakkaanOsatRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryAsiakkaanOsatRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class qryAutomOsatDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryAutomOsatRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryAutomOsat"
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
        Public ReadOnly Property RiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryAutomOsatRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryAutomOsatRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class AsentajanTunnitDataTable
        Inherits Global.System.Data.TypedTableBase(Of AsentajanTunnitRow)
        
        Private columnAsentajaTunnus As Global.System.Data.DataColumn
        
        Private columnLaskunumero As Global.System.Data.DataColumn
        
        Private columnLaskunpvm As Global.System.Data.DataColumn
        
        Private columnRekisteritunnus As Global.System.Data.DataColumn
        
        Private columnTunnit As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AsentajanTunnit"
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
        Public ReadOnly Property AsentajaTunnusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAsentajaTunnus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAsentajaTunnus = MyBase.Columns("AsentajaTunnus")
            Me.columnLaskunumero = MyBase.Columns("Laskunumero")
            Me.columnLaskunpvm = MyBase.Columns("Laskunpvm")
            Me.columnRekisteritunnus = MyBase.Columns("Rekisteritunnus")
            Me.columnTunnit = MyBase.Columns("Tunnit")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAsentajaTunnus = New Global.System.Data.DataColumn("AsentajaTunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsentajaTunnus)
            Me.columnLaskunumero = New Global.System.Data.DataColumn("Laskunumero", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskunumero)
            Me.columnLaskunpvm = New Global.System.Data.DataColumn("Laskunpvm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskunpvm)
            Me.columnRekisteritunnus = New Global.System.Data.DataColumn("Rekisteritunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRekisteritunnus)
            Me.columnTunnit = New Global.System.Data.DataColumn("Tunnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTunnit)
            Me.columnAsentajaTunnus.MaxLength = 130
            Me.columnRekisteritunnus.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AsentajanTunnitRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AsentajanTunnitRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblLaskunAutotDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblLaskunAutotRow)
        
        Private columnLaskuRivi As Global.System.Data.DataColumn
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnRekisteritunnus As Global.System.Data.DataColumn
        
        Private columnMerkki As Global.System.Data.DataColumn
        
        Private columnMalli As Global.System.Data.DataColumn
        
        Private columnVuosimalli As Global.System.Data.DataColumn
        
        Private columnHuom As Global.System.Data.DataColumn
        
        Private columnkm As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblLaskunAutot"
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
        Friend Sub InitVars()
            Me.columnLaskuRivi = MyBase.Columns("LaskuRivi")
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnRekisteritunnus = MyBase.Columns("Rekisteritunnus")
            Me.columnMerkki = MyBase.Columns("Merkki")
            Me.columnMalli = MyBase.Columns("Malli")
            Me.columnVuosimalli = MyBase.Columns("Vuosimalli")
            Me.columnHuom = MyBase.Columns("Huom")
            Me.columnkm = MyBase.Columns("km")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLaskuRivi = New Global.System.Data.DataColumn("LaskuRivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskuRivi)
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnRekisteritunnus = New Global.System.Data.DataColumn("Rekisteritunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRekisteritunnus)
            Me.columnMerkki = New Global.System.Data.DataColumn("Merkki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMerkki)
            Me.columnMalli = New Global.System.Data.DataColumn("Malli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMalli)
            Me.columnVuosimalli = New Global.System.Data.DataColumn("Vuosimalli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVuosimalli)
            Me.columnHuom = New Global.System.Data.DataColumn("Huom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHuom)
            Me.columnkm = New Global.System.Data.DataColumn("km", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkm)
            Me.columnRekisteritunnus.MaxLength = 10
            Me.columnMerkki.MaxLength = 50
            Me.columnMalli.MaxLength = 50
            Me.columnVuosimalli.MaxLength = 50
            Me.columnHuom.MaxLength = 2147483647
            Me.columnkm.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblLaskunAutotRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblLaskunAutotRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblAjanvarausDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblAjanvarausRow)
        
        Private columnAika1 As Global.System.Data.DataColumn
        
        Private columnMaanatai As Global.System.Data.DataColumn
        
        Private columnTiistai As Global.System.Data.DataColumn
        
        Private columnKeskiviikko As Global.System.Data.DataColumn
        
        Private columnTorstai As Global.System.Data.DataColumn
        
        Private columnPerjantai As Global.System.Data.DataColumn
        
        Private columnLauantai As Global.System.Data.DataColumn
        
        Private columnSunnuntai As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblAjanvaraus"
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
        Friend Sub InitVars()
            Me.columnAika1 = MyBase.Columns("Aika1")
            Me.columnMaanatai = MyBase.Columns("Maanatai")
            Me.columnTiistai = MyBase.Columns("Tiistai")
            Me.columnKeskiviikko = MyBase.Columns("Keskiviikko")
            Me.columnTorstai = MyBase.Columns("Torstai")
            Me.columnPerjantai = MyBase.Columns("Perjantai")
            Me.columnLauantai = MyBase.Columns("Lauantai")
            Me.columnSunnuntai = MyBase.Columns("Sunnuntai")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAika1 = New Global.System.Data.DataColumn("Aika1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAika1)
            Me.columnMaanatai = New Global.System.Data.DataColumn("Maanatai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaanatai)
            Me.columnTiistai = New Global.System.Data.DataColumn("Tiistai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTiistai)
            Me.columnKeskiviikko = New Global.System.Data.DataColumn("Keskiviikko", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeskiviikko)
            Me.columnTorstai = New Global.System.Data.DataColumn("Torstai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTorstai)
            Me.columnPerjantai = New Global.System.Data.DataColumn("Perjantai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPerjantai)
            Me.columnLauantai = New Global.System.Data.DataColumn("Lauantai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLauantai)
            Me.columnSunnuntai = New Global.System.Data.DataColumn("Sunnuntai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSunnuntai)
            Me.columnAika1.MaxLength = 5
            Me.columnMaanatai.MaxLength = 2147483647
            Me.columnTiistai.MaxLength = 2147483647
            Me.columnKeskiviikko.MaxLength = 2147483647
            Me.columnTorstai.MaxLength = 2147483647
            Me.columnPerjantai.MaxLength = 2147483647
            Me.columnLauantai.MaxLength = 2147483647
            Me.columnSunnuntai.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblAjanvarausRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblAjanvarausRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblHinnastotDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblHinnastotRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnKoodi As Global.System.Data.DataColumn
        
        Private columnVaraosanimike As Global.System.Data.DataColumn
        
        Private columnYksikköhinta As Global.System.Data.DataColumn
        
        Private columnYksikkö As Global.System.Data.DataColumn
        
        Private columnToimittaja As Global.System.Data.DataColumn
        
        Private columnMäärä As Global.System.Data.DataColumn
        
        Private columnNetto As Global.System.Data.DataColumn
        
        Private columnKuvaPolku As Global.System.Data.DataColumn
        
        Private columnViivakoodi As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblHinnastot"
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
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnKoodi = MyBase.Columns("Koodi")
            Me.columnVaraosanimike = MyBase.Columns("Varaosanimike")
            Me.columnYksikköhinta = MyBase.Columns("Yksikköhinta")
            Me.columnYksikkö = MyBase.Columns("Yksikkö")
            Me.columnToimittaja = MyBase.Columns("Toimittaja")
            Me.columnMäärä = MyBase.Columns("Määrä")
            Me.columnNetto = MyBase.Columns("Netto")
            Me.columnKuvaPolku = MyBase.Columns("KuvaPolku")
            Me.columnViivakoodi = MyBase.Columns("Viivakoodi")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnKoodi = New Global.System.Data.DataColumn("Koodi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoodi)
            Me.columnVaraosanimike = New Global.System.Data.DataColumn("Varaosanimike", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVaraosanimike)
            Me.columnYksikköhinta = New Global.System.Data.DataColumn("Yksikköhinta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYksikköhinta)
            Me.columnYksikkö = New Global.System.Data.DataColumn("Yksikkö", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYksikkö)
            Me.columnToimittaja = New Global.System.Data.DataColumn("Toimittaja", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToimittaja)
            Me.columnMäärä = New Global.System.Data.DataColumn("Määrä", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMäärä)
            Me.columnNetto = New Global.System.Data.DataColumn("Netto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetto)
            Me.columnKuvaPolku = New Global.System.Data.DataColumn("KuvaPolku", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKuvaPolku)
            Me.columnViivakoodi = New Global.System.Data.DataColumn("Viivakoodi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViivakoodi)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRivi}, true))
            Me.columnRivi.AutoIncrement = true
            Me.columnRivi.AutoIncrementSeed = -1
            Me.columnRivi.AutoIncrementStep = -1
            Me.columnRivi.AllowDBNull = false
            Me.columnRivi.ReadOnly = true
            Me.columnRivi.Unique = true
            Me.columnKoodi.MaxLength = 2147483647
            Me.columnVaraosanimike.MaxLength = 2147483647
            Me.columnYksikköhinta.MaxLength = 2147483647
            Me.columnYksikkö.MaxLength = 2147483647
            Me.columnToimittaja.MaxLength = 2147483647
            Me.columnMäärä.MaxLength = 2147483647
            Me.columnNetto.MaxLength = 2147483647
            Me.columnKuvaPolku.MaxLength = 2147483647
            Me.columnViivakoodi.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblHinnastotRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblHinnastotRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblOmatTyötDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblOmatTyötRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnKoodi As Global.System.Data.DataColumn
        
        Private columnTyönimike As Global.System.Data.DataColumn
        
        Private columnTuntihinta As Global.System.Data.DataColumn
        
        Private columnYksikkö As Global.System.Data.DataColumn
        
        Private columnAhinta As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblOmatTyöt"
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
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnKoodi = MyBase.Columns("Koodi")
            Me.columnTyönimike = MyBase.Columns("Työnimike")
            Me.columnTuntihinta = MyBase.Columns("Tuntihinta")
            Me.columnYksikkö = MyBase.Columns("Yksikkö")
            Me.columnAhinta = MyBase.Columns("Ahinta")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnKoodi = New Global.System.Data.DataColumn("Koodi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoodi)
            Me.columnTyönimike = New Global.System.Data.DataColumn("Työnimike", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTyönimike)
            Me.columnTuntihinta = New Global.System.Data.DataColumn("Tuntihinta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTuntihinta)
            Me.columnYksikkö = New Global.System.Data.DataColumn("Yksikkö", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYksikkö)
            Me.columnAhinta = New Global.System.Data.DataColumn("Ahinta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAhinta)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRivi}, true))
            Me.columnRivi.AutoIncrement = true
            Me.columnRivi.AutoIncrementSeed = -1
            Me.columnRivi.AutoIncrementStep = -1
            Me.columnRivi.AllowDBNull = false
            Me.columnRivi.ReadOnly = true
            Me.columnRivi.Unique = true
            Me.columnKoodi.MaxLength = 2147483647
            Me.columnTyönimike.MaxLength = 2147483647
            Me.columnTuntihinta.MaxLength = 2147483647
            Me.columnYksikkö.MaxLength = 200
            Me.columnAhinta.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblOmatTyötRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblOmatTyötRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class qryTietosuojaDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryTietosuojaRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnAsiakkaanNimi As Global.System.Data.DataColumn
        
        Private columnLaskutusosoite As Global.System.Data.DataColumn
        
        Private columnPostinumero As Global.System.Data.DataColumn
        
        Private columnPostitoimipaikka As Global.System.Data.DataColumn
        
        Private columnPuhelin As Global.System.Data.DataColumn
        
        Private columnGSM As Global.System.Data.DataColumn
        
        Private columnSähköposti As Global.System.Data.DataColumn
        
        Private columnYtunnus As Global.System.Data.DataColumn
        
        Private columnRekisteritunnus As Global.System.Data.DataColumn
        
        Private columnFinvoiceID As Global.System.Data.DataColumn
        
        Private columnFinvoiceMediator As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryTietosuoja"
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
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnAsiakkaanNimi = MyBase.Columns("AsiakkaanNimi")
            Me.columnLaskutusosoite = MyBase.Columns("Laskutusosoite")
            Me.columnPostinumero = MyBase.Columns("Postinumero")
            Me.columnPostitoimipaikka = MyBase.Columns("Postitoimipaikka")
            Me.columnPuhelin = MyBase.Columns("Puhelin")
            Me.columnGSM = MyBase.Columns("GSM")
            Me.columnSähköposti = MyBase.Columns("Sähköposti")
            Me.columnYtunnus = MyBase.Columns("Ytunnus")
            Me.columnRekisteritunnus = MyBase.Columns("Rekisteritunnus")
            Me.columnFinvoiceID = MyBase.Columns("FinvoiceID")
            Me.columnFinvoiceMediator = MyBase.Columns("FinvoiceMediator")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnAsiakkaanNimi = New Global.System.Data.DataColumn("AsiakkaanNimi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsiakkaanNimi)
            Me.columnLaskutusosoite = New Global.System.Data.DataColumn("Laskutusosoite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskutusosoite)
            Me.columnPostinumero = New Global.System.Data.DataColumn("Postinumero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostinumero)
            Me.columnPostitoimipaikka = New Global.System.Data.DataColumn("Postitoimipaikka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostitoimipaikka)
            Me.columnPuhelin = New Global.System.Data.DataColumn("Puhelin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuhelin)
            Me.columnGSM = New Global.System.Data.DataColumn("GSM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSM)
            Me.columnSähköposti = New Global.System.Data.DataColumn("Sähköposti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSähköposti)
            Me.columnYtunnus = New Global.System.Data.DataColumn("Ytunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYtunnus)
            Me.columnRekisteritunnus = New Global.System.Data.DataColumn("Rekisteritunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRekisteritunnus)
            Me.columnFinvoiceID = New Global.System.Data.DataColumn("FinvoiceID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinvoiceID)
            Me.columnFinvoiceMediator = New Global.System.Data.DataColumn("FinvoiceMediator", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinvoiceMediator)
            Me.columnAsiakkaanNimi.MaxLength = 2147483647
            Me.columnLaskutusosoite.MaxLength = 2147483647
            Me.columnPostinumero.MaxLength = 5
            Me.columnPostitoimipaikka.MaxLength = 50
            Me.columnPuhelin.MaxLength = 50
            Me.columnGSM.MaxLength = 50
            Me.columnSähköposti.MaxLength = 50
            Me.columnYtunnus.MaxLength = 10
            Me.columnRekisteritunnus.MaxLength = 10
            Me.columnFinvoiceID.MaxLength = 20
            Me.columnFinvoiceMediator.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryTietosuojaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryTietosuojaRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class qryKaikkienAsentajienTunnitDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryKaikkienAsentajienTunnitRow)
        
        Private columnAsentajaTunnus As Global.System.Data.DataColumn
        
        Private columnLaskunumero As Global.System.Data.DataColumn
        
        Private columnLaskunpvm As Global.System.Data.DataColumn
        
        Private columnRekisteritunnus As Global.System.Data.DataColumn
        
        Private columnTunnit As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qryKaikkienAsentajienTunnit"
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
        Public ReadOnly Property AsentajaTunnusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAsentajaTunnus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAsentajaTunnus = MyBase.Columns("AsentajaTunnus")
            Me.columnLaskunumero = MyBase.Columns("Laskunumero")
            Me.columnLaskunpvm = MyBase.Columns("Laskunpvm")
            Me.columnRekisteritunnus = MyBase.Columns("Rekisteritunnus")
            Me.columnTunnit = MyBase.Columns("Tunnit")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAsentajaTunnus = New Global.System.Data.DataColumn("AsentajaTunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsentajaTunnus)
            Me.columnLaskunumero = New Global.System.Data.DataColumn("Laskunumero", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskunumero)
            Me.columnLaskunpvm = New Global.System.Data.DataColumn("Laskunpvm", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskunpvm)
            Me.columnRekisteritunnus = New Global.System.Data.DataColumn("Rekisteritunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRekisteritunnus)
            Me.columnTunnit = New Global.System.Data.DataColumn("Tunnit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTunnit)
            Me.columnAsentajaTunnus.MaxLength = 130
            Me.columnRekisteritunnus.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qryKaikkienAsentajienTunnitRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qryKaikkienAsentajienTunnitRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class tblAsiakasrekisteriDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblAsiakasrekisteriRow)
        
        Private columnRivi As Global.System.Data.DataColumn
        
        Private columnAsiakkaanNimi As Global.System.Data.DataColumn
        
        Private columnLaskutusosoite As Global.System.Data.DataColumn
        
        Private columnPostinumero As Global.System.Data.DataColumn
        
        Private columnPostitoimipaikka As Global.System.Data.DataColumn
        
        Private columnPuhelin As Global.System.Data.DataColumn
        
        Private columnGSM As Global.System.Data.DataColumn
        
        Private columnSähköposti As Global.System.Data.DataColumn
        
        Private columnYtunnus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblAsiakasrekisteri"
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
        Friend Sub InitVars()
            Me.columnRivi = MyBase.Columns("Rivi")
            Me.columnAsiakkaanNimi = MyBase.Columns("AsiakkaanNimi")
            Me.columnLaskutusosoite = MyBase.Columns("Laskutusosoite")
            Me.columnPostinumero = MyBase.Columns("Postinumero")
            Me.columnPostitoimipaikka = MyBase.Columns("Postitoimipaikka")
            Me.columnPuhelin = MyBase.Columns("Puhelin")
            Me.columnGSM = MyBase.Columns("GSM")
            Me.columnSähköposti = MyBase.Columns("Sähköposti")
            Me.columnYtunnus = MyBase.Columns("Ytunnus")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnAsiakkaanNimi = New Global.System.Data.DataColumn("AsiakkaanNimi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsiakkaanNimi)
            Me.columnLaskutusosoite = New Global.System.Data.DataColumn("Laskutusosoite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskutusosoite)
            Me.columnPostinumero = New Global.System.Data.DataColumn("Postinumero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostinumero)
            Me.columnPostitoimipaikka = New Global.System.Data.DataColumn("Postitoimipaikka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostitoimipaikka)
            Me.columnPuhelin = New Global.System.Data.DataColumn("Puhelin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPuhelin)
            Me.columnGSM = New Global.System.Data.DataColumn("GSM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSM)
            Me.columnSähköposti = New Global.System.Data.DataColumn("Sähköposti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSähköposti)
            Me.columnYtunnus = New Global.System.Data.DataColumn("Ytunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYtunnus)
            Me.columnAsiakkaanNimi.MaxLength = 2147483647
            Me.columnLaskutusosoite.MaxLength = 2147483647
            Me.columnPostinumero.MaxLength = 5
            Me.columnPostitoimipaikka.MaxLength = 50
            Me.columnPuhelin.MaxLength = 50
            Me.columnGSM.MaxLength = 50
            Me.columnSähköposti.MaxLength = 50
            Me.columnYtunnus.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblAsiakasrekisteriRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblAsiakasrekisteriRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblAsiakkaatRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblAsiakkaat As tblAsiakkaatDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblAsiakkaat = CType(Me.Table,tblAsiakkaatDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblTyöerittelyRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblTyöerittely As tblTyöerittelyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblTyöerittely = CType(Me.Table,tblTyöerittelyDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblAsentajatRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblAsentajat As tblAsentajatDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblAsentajat = CType(Me.Table,tblAsentajatDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblAutotRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblAutot As tblAutotDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblAutot = CType(Me.Table,tblAutotDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblLaskunbAsiakkaatRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblLaskunbAsiakkaat As tblLaskunbAsiakkaatDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblLaskunbAsiakkaat = CType(Me.Table,tblLaskunbAsiakkaatDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblOsaerittelyRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblOsaerittely As tblOsaerittelyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblOsaerittely = CType(Me.Table,tblOsaerittelyDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblVaraosaVarastoRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblVaraosaVarasto As tblVaraosaVarastoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblVaraosaVarasto = CType(Me.Table,tblVaraosaVarastoDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblMaksutavatRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblMaksutavat As tblMaksutavatDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblMaksutavat = CType(Me.Table,tblMaksutavatDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qryMyyntiraporttiRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryMyyntiraportti As qryMyyntiraporttiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryMyyntiraportti = CType(Me.Table,qryMyyntiraporttiDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qryAsiakkaanTyötRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryAsiakkaanTyöt As qryAsiakkaanTyötDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryAsiakkaanTyöt = CType(Me.Table,qryAsiakkaanTyötDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qryAutonTyötRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryAutonTyöt As qryAutonTyötDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryAutonTyöt = CType(Me.Table,qryAutonTyötDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qryAsiakkaanOsatRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryAsiakkaanOsat As qryAsiakkaanOsatDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryAsiakkaanOsat = CType(Me.Table,qryAsiakkaanOsatDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qryAutomOsatRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryAutomOsat As qryAutomOsatDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryAutomOsat = CType(Me.Table,qryAutomOsatDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AsentajanTunnitRow
        Inherits Global.System.Data.DataRow
        
        Private tableAsentajanTunnit As AsentajanTunnitDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAsentajanTunnit = CType(Me.Table,AsentajanTunnitDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblLaskunAutotRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblLaskunAutot As tblLaskunAutotDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblLaskunAutot = CType(Me.Table,tblLaskunAutotDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblAjanvarausRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblAjanvaraus As tblAjanvarausDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblAjanvaraus = CType(Me.Table,tblAjanvarausDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblHinnastotRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblHinnastot As tblHinnastotDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblHinnastot = CType(Me.Table,tblHinnastotDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblOmatTyötRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblOmatTyöt As tblOmatTyötDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblOmatTyöt = CType(Me.Table,tblOmatTyötDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qryTietosuojaRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryTietosuoja As qryTietosuojaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryTietosuoja = CType(Me.Table,qryTietosuojaDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class qryKaikkienAsentajienTunnitRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryKaikkienAsentajienTunnit As qryKaikkienAsentajienTunnitDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqryKaikkienAsentajienTunnit = CType(Me.Table,qryKaikkienAsentajienTunnitDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tblAsiakasrekisteriRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblAsiakasrekisteri As tblAsiakasrekisteriDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblAsiakasrekisteri = CType(Me.Table,tblAsiakasrekisteriDataTable)
        End Sub
    End Class
End Class
