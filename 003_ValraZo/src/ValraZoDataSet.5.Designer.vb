Partial Public Class ValraZoDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class qryLaskuntiedotRaportilleRow
        Inherits Global.System.Data.DataRow
        
        Private tableqryLaskuntiedotRaportille As qryLaskuntiedotRaportilleDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ALV_eur() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.ALV_eurColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ALV_eur' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.ALV_eurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Asiakasviite() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.AsiakasviiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Asiakasviite' in table 'qryLaskuntiedotRaportille' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.AsiakasviiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Laskutuslisä() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.LaskutuslisäColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Laskutuslisä' in table 'qryLaskuntiedotRaportille' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.LaskutuslisäColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ALV_nolla() As Boolean
            Get
                Return CType(Me(Me.tableqryLaskuntiedotRaportille.ALV_nollaColumn),Boolean)
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.ALV_nollaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Maksettu() As Boolean
            Get
                Return CType(Me(Me.tableqryLaskuntiedotRaportille.MaksettuColumn),Boolean)
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.MaksettuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Laskunumero() As Long
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.LaskunumeroColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Laskunumero' in table 'qryLaskuntiedotRaportille' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.LaskunumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Autorivi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.AutoriviColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Autorivi' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.AutoriviColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Maksutapa() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.MaksutapaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Maksutapa' in table 'qryLaskuntiedotRaportille' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.MaksutapaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property km() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.kmColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'km' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.kmColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Lisätiedot() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.LisätiedotColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Lisätiedot' in table 'qryLaskuntiedotRaportille' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.LisätiedotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AsentajaTunnus() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.AsentajaTunnusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AsentajaTunnus' in table 'qryLaskuntiedotRaportille' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.AsentajaTunnusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OmRivi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.OmRiviColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OmRivi' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.OmRiviColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property HaRivi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.HaRiviColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HaRivi' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.HaRiviColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property MaRivi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.MaRiviColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaRivi' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.MaRiviColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Pientarvike() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.PientarvikeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Pientarvike' in table 'qryLaskuntiedotRaportille' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.PientarvikeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Maksaja() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.MaksajaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Maksaja' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.MaksajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VerotonMyynti() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.VerotonMyyntiColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VerotonMyynti' in table 'qryLaskuntiedotRaportille' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.VerotonMyyntiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Viivakoodi() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.ViivakoodiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Viivakoodi' in table 'qryLaskuntiedotRaportille' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.ViivakoodiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AlvPro() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.AlvProColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlvPro' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.AlvProColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property VirtuaaliViivakoodi() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.VirtuaaliViivakoodiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VirtuaaliViivakoodi' in table 'qryLaskuntiedotRaportille' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.VirtuaaliViivakoodiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property LaskuRivi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.LaskuRiviColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LaskuRivi' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.LaskuRiviColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expr1() As Long
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.Expr1Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr1' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.Expr1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Rekisteritunnus() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.RekisteritunnusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rekisteritunnus' in table 'qryLaskuntiedotRaportille' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.RekisteritunnusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Merkki() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.MerkkiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Merkki' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.MerkkiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Malli() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.MalliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Malli' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.MalliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Vuosimalli() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.VuosimalliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vuosimalli' in table 'qryLaskuntiedotRaportille' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.VuosimalliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Huom() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.HuomColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Huom' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.HuomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expr2() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.Expr2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr2' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.Expr2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expr3() As Long
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.Expr3Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expr3' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.Expr3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AsiakasRivi() As Long
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.AsiakasRiviColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AsiakasRivi' in table 'qryLaskuntiedotRaportille' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.AsiakasRiviColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Rooli() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.RooliColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rooli' in table 'qryLaskuntiedotRaportille' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.RooliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property AsiakkaanNimi() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.AsiakkaanNimiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AsiakkaanNimi' in table 'qryLaskuntiedotRaportille' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.AsiakkaanNimiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Laskutusosoite() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.LaskutusosoiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Laskutusosoite' in table 'qryLaskuntiedotRaportille' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.LaskutusosoiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Postinumero() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.PostinumeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Postinumero' in table 'qryLaskuntiedotRaportille' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.PostinumeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Postitoimipaikka() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.PostitoimipaikkaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Postitoimipaikka' in table 'qryLaskuntiedotRaportille' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.PostitoimipaikkaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Puhelin() As String
            Get
                Try 
                    Return CType(Me(Me.tableqryLaskuntiedotRaportille.PuhelinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Puhelin' in table 'qryLaskuntiedotRaportille' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableqryLaskuntiedotRaportille.PuhelinColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
