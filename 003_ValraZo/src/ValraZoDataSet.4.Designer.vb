Partial Public Class ValraZoDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qryLaskuntiedotRaportilleDataTable
        Inherits Global.System.Data.TypedTableBase(Of qryLaskuntiedotRaportilleRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property HuomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHuom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Expr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Expr3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property AsiakasRiviColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAsiakasRivi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property RooliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRooli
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
        Public ReadOnly Property LaskutusosoiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaskutusosoite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PostinumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostinumero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PostitoimipaikkaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostitoimipaikka
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PuhelinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPuhelin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GSMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGSM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property SähköpostiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSähköposti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property YtunnusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYtunnus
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As qryLaskuntiedotRaportilleRow
            Get
                Return CType(Me.Rows(index),qryLaskuntiedotRaportilleRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event qryLaskuntiedotRaportilleRowChanging As qryLaskuntiedotRaportilleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event qryLaskuntiedotRaportilleRowChanged As qryLaskuntiedotRaportilleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event qryLaskuntiedotRaportilleRowDeleting As qryLaskuntiedotRaportilleRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Event qryLaskuntiedotRaportilleRowDeleted As qryLaskuntiedotRaportilleRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Sub AddqryLaskuntiedotRaportilleRow(ByVal row As qryLaskuntiedotRaportilleRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddqryLaskuntiedotRaportilleRow( _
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
                    ByVal AsentajaTunnus As String,  _
                    ByVal OmRivi As Long,  _
                    ByVal HaRivi As Long,  _
                    ByVal MaRivi As Long,  _
                    ByVal Pientarvike As String,  _
                    ByVal Maksaja As String,  _
                    ByVal VerotonMyynti As Decimal,  _
                    ByVal Viivakoodi As String,  _
                    ByVal AlvPro As Decimal,  _
                    ByVal VirtuaaliViivakoodi As String,  _
                    ByVal LaskuRivi As Long,  _
                    ByVal Expr1 As Long,  _
                    ByVal Rekisteritunnus As String,  _
                    ByVal Merkki As String,  _
                    ByVal Malli As String,  _
                    ByVal Vuosimalli As String,  _
                    ByVal Huom As String,  _
                    ByVal Expr2 As String,  _
                    ByVal Expr3 As Long,  _
                    ByVal AsiakasRivi As Long,  _
                    ByVal Rooli As String,  _
                    ByVal AsiakkaanNimi As String,  _
                    ByVal Laskutusosoite As String,  _
                    ByVal Postinumero As String,  _
                    ByVal Postitoimipaikka As String,  _
                    ByVal Puhelin As String,  _
                    ByVal GSM As String,  _
                    ByVal Sähköposti As String,  _
                    ByVal Ytunnus As String) As qryLaskuntiedotRaportilleRow
            Dim qryLaskuntiedotRaportilleRowResult As qryLaskuntiedotRaportilleRow = CType(Me.NewRow,qryLaskuntiedotRaportilleRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Valmis, Laskunpvm, Viitenumero, Eräpvm, Yhteensä_eur, TyötYhteensä_eur, OsatYhteensä_eur, ALV_eur, Asiakasviite, Laskutuslisä, ALV_nolla, Maksettu, Laskunumero, Autorivi, Maksutapa, km, Lisätiedot, AsentajaTunnus, OmRivi, HaRivi, MaRivi, Pientarvike, Maksaja, VerotonMyynti, Viivakoodi, AlvPro, VirtuaaliViivakoodi, LaskuRivi, Expr1, Rekisteritunnus, Merkki, Malli, Vuosimalli, Huom, Expr2, Expr3, AsiakasRivi, Rooli, AsiakkaanNimi, Laskutusosoite, Postinumero, Postitoimipaikka, Puhelin, GSM, Sähköposti, Ytunnus}
            qryLaskuntiedotRaportilleRowResult.ItemArray = columnValuesArray
            Me.Rows.Add(qryLaskuntiedotRaportilleRowResult)
            Return qryLaskuntiedotRaportilleRowResult
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByRivi(ByVal Rivi As Long) As qryLaskuntiedotRaportilleRow
            Return CType(Me.Rows.Find(New Object() {Rivi}),qryLaskuntiedotRaportilleRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qryLaskuntiedotRaportilleDataTable = CType(MyBase.Clone,qryLaskuntiedotRaportilleDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qryLaskuntiedotRaportilleDataTable()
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
            Me.columnLaskuRivi = MyBase.Columns("LaskuRivi")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnRekisteritunnus = MyBase.Columns("Rekisteritunnus")
            Me.columnMerkki = MyBase.Columns("Merkki")
            Me.columnMalli = MyBase.Columns("Malli")
            Me.columnVuosimalli = MyBase.Columns("Vuosimalli")
            Me.columnHuom = MyBase.Columns("Huom")
            Me.columnExpr2 = MyBase.Columns("Expr2")
            Me.columnExpr3 = MyBase.Columns("Expr3")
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
            Me.columnLaskuRivi = New Global.System.Data.DataColumn("LaskuRivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaskuRivi)
            Me.columnExpr1 = New Global.System.Data.DataColumn("Expr1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1)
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
            Me.columnExpr2 = New Global.System.Data.DataColumn("Expr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr2)
            Me.columnExpr3 = New Global.System.Data.DataColumn("Expr3", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr3)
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
            Me.columnRekisteritunnus.MaxLength = 10
            Me.columnMerkki.MaxLength = 50
            Me.columnMalli.MaxLength = 50
            Me.columnVuosimalli.MaxLength = 50
            Me.columnHuom.MaxLength = 2147483647
            Me.columnExpr2.MaxLength = 50
            Me.columnRooli.MaxLength = 5
            Me.columnAsiakkaanNimi.MaxLength = 2147483647
            Me.columnLaskutusosoite.MaxLength = 2147483647
            Me.columnPostinumero.MaxLength = 5
            Me.columnPostitoimipaikka.MaxLength = 50
            Me.columnPuhelin.MaxLength = 50
            Me.columnGSM.MaxLength = 50
            Me.columnSähköposti.MaxLength = 50
            Me.columnYtunnus.MaxLength = 10
        End Sub
        
    End Class
    
End Class
