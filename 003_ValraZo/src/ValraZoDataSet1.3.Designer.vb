Partial Public Class ValraZoDataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblYritysDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblYritysRow)
        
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
            Me.columnAllekirjoituspaikka = New Global.System.Data.DataColumn("Allekirjoituspaikka", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllekirjoituspaikka)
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
            Me.columnPientarvike = New Global.System.Data.DataColumn("Pientarvike", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPientarvike)
            Me.columnIBAN = New Global.System.Data.DataColumn("IBAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBAN)
            Me.columnBIC = New Global.System.Data.DataColumn("BIC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBIC)
            Me.columnTekstitIsolla = New Global.System.Data.DataColumn("TekstitIsolla", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTekstitIsolla)
            Me.columnRivi = New Global.System.Data.DataColumn("Rivi", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRivi)
            Me.columnAleSarake = New Global.System.Data.DataColumn("AleSarake", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAleSarake)
            Me.columnSMTP = New Global.System.Data.DataColumn("SMTP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMTP)
            Me.columnDemopvm2 = New Global.System.Data.DataColumn("Demopvm2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemopvm2)
            Me.columnTiedote = New Global.System.Data.DataColumn("Tiedote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTiedote)
            Me.columnSalaus = New Global.System.Data.DataColumn("Salaus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalaus)
            Me.columnPortti = New Global.System.Data.DataColumn("Portti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPortti)
            Me.columnMailTunnus = New Global.System.Data.DataColumn("MailTunnus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMailTunnus)
            Me.columnSalasana = New Global.System.Data.DataColumn("Salasana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalasana)
            Me.columnAllekirjoitus = New Global.System.Data.DataColumn("Allekirjoitus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllekirjoitus)
            Me.columnVastuuhenkilö = New Global.System.Data.DataColumn("Vastuuhenkilö", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVastuuhenkilö)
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
            Me.columnAllekirjoituspaikka.MaxLength = 80
            Me.columnTunnus.MaxLength = 30
            Me.columnLisenssi.MaxLength = 2147483647
            Me.columnSähköposti.MaxLength = 2147483647
            Me.columnLogo.MaxLength = 2147483647
            Me.columnPientarvike.MaxLength = 80
            Me.columnIBAN.MaxLength = 80
            Me.columnBIC.MaxLength = 80
            Me.columnRivi.AutoIncrement = true
            Me.columnRivi.AutoIncrementSeed = -1
            Me.columnRivi.AutoIncrementStep = -1
            Me.columnRivi.AllowDBNull = false
            Me.columnRivi.ReadOnly = true
            Me.columnRivi.Unique = true
            Me.columnSMTP.MaxLength = 200
            Me.columnDemopvm2.MaxLength = 2147483647
            Me.columnTiedote.MaxLength = 200
            Me.columnSalaus.MaxLength = 20
            Me.columnPortti.MaxLength = 5
            Me.columnMailTunnus.MaxLength = 200
            Me.columnSalasana.MaxLength = 200
            Me.columnAllekirjoitus.MaxLength = 2147483647
            Me.columnVastuuhenkilö.MaxLength = 200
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
            RaiseEvent tblYritysRowChanged(Me, New tblYritysRowChangeEvent(CType(e.Row,tblYritysRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tblYritysRowChanging(Me, New tblYritysRowChangeEvent(CType(e.Row,tblYritysRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tblYritysRowDeleted(Me, New tblYritysRowChangeEvent(CType(e.Row,tblYritysRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tblYritysRowDeleting(Me, New tblYritysRowChangeEvent(CType(e.Row,tblYritysRow), e.Action))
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Vuosi() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.VuosiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vuosi' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.VuosiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Viikko() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.ViikkoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Viikko' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.ViikkoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Viikonpv() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.ViikonpvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Viikonpv' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.ViikonpvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Aika() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.AikaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Aika' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.AikaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Pvm() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.PvmColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pvm' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.PvmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Rekisteritunnus() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.RekisteritunnusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rekisteritunnus' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.RekisteritunnusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Merkki() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.MerkkiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Merkki' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.MerkkiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Malli() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.MalliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Malli' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.MalliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Työ() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.TyöColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Työ' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.TyöColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Yhteenveto() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.YhteenvetoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Yhteenveto' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.YhteenvetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AlkuAika() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.AlkuAikaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlkuAika' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.AlkuAikaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LoppuAika() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.LoppuAikaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LoppuAika' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.LoppuAikaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Asentaja() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblAjanvaraus.AsentajaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Asentaja' in table 'tblAjanvaraus' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletblAjanvaraus.AsentajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsVuosiNull() As Boolean
            Return Me.IsNull(Me.tabletblAjanvaraus.VuosiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetVuosiNull()
            Me(Me.tabletblAjanvaraus.VuosiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsViikkoNull() As Boolean
            Return Me.IsNull(Me.tabletblAjanvaraus.ViikkoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetViikkoNull()
            Me(Me.tabletblAjanvaraus.ViikkoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsViikonpvNull() As Boolean
            Return Me.IsNull(Me.tabletblAjanvaraus.ViikonpvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetViikonpvNull()
            Me(Me.tabletblAjanvaraus.ViikonpvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function IsAikaNull() As Boolean
            Return Me.IsNull(Me.tabletblAjanvaraus.AikaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub SetAikaNull()
            Me(Me.tabletblAjanvaraus.AikaColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
