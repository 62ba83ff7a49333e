Namespace ValraZoDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class tblLaskutTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend ReadOnly Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "tblLaskut"
            tableMapping.ColumnMappings.Add("Rivi", "Rivi")
            tableMapping.ColumnMappings.Add("Valmis", "Valmis")
            tableMapping.ColumnMappings.Add("Laskunpvm", "Laskunpvm")
            tableMapping.ColumnMappings.Add("Viitenumero", "Viitenumero")
            tableMapping.ColumnMappings.Add("Eräpvm", "Eräpvm")
            tableMapping.ColumnMappings.Add("Yhteensä_eur", "Yhteensä_eur")
            tableMapping.ColumnMappings.Add("ALV_eur", "ALV_eur")
            tableMapping.ColumnMappings.Add("Asiakasviite", "Asiakasviite")
            tableMapping.ColumnMappings.Add("Laskutuslisä", "Laskutuslisä")
            tableMapping.ColumnMappings.Add("ALV_nolla", "ALV_nolla")
            tableMapping.ColumnMappings.Add("Maksettu", "Maksettu")
            tableMapping.ColumnMappings.Add("Laskunumero", "Laskunumero")
            tableMapping.ColumnMappings.Add("TyötYhteensä_eur", "TyötYhteensä_eur")
            tableMapping.ColumnMappings.Add("OsatYhteensä_eur", "OsatYhteensä_eur")
            tableMapping.ColumnMappings.Add("Maksutapa", "Maksutapa")
            tableMapping.ColumnMappings.Add("km", "km")
            tableMapping.ColumnMappings.Add("Lisätiedot", "Lisätiedot")
            tableMapping.ColumnMappings.Add("AsentajaTunnus", "AsentajaTunnus")
            tableMapping.ColumnMappings.Add("OmRivi", "OmRivi")
            tableMapping.ColumnMappings.Add("HaRivi", "HaRivi")
            tableMapping.ColumnMappings.Add("MaRivi", "MaRivi")
            tableMapping.ColumnMappings.Add("Pientarvike", "Pientarvike")
            tableMapping.ColumnMappings.Add("Autorivi", "Autorivi")
            tableMapping.ColumnMappings.Add("Rekisteritunnus", "Rekisteritunnus")
            tableMapping.ColumnMappings.Add("VerotonMyynti", "VerotonMyynti")
            tableMapping.ColumnMappings.Add("Viivakoodi", "Viivakoodi")
            tableMapping.ColumnMappings.Add("AlvPro", "AlvPro")
            tableMapping.ColumnMappings.Add("VirtuaaliViivakoodi", "VirtuaaliViivakoodi")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.ValraZo.My.MySettings.Default.ValraZoConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT tblLaskut.Rivi, tblLaskut.Valmis, tblLaskut.Laskunpvm, tblLaskut.Viitenum"& _ 
                "ero, tblLaskut.Eräpvm, tblLaskut.Yhteensä_eur, tblLaskut.ALV_eur, tblLaskut.Asia"& _ 
                "kasviite, tblLaskut.Laskutuslisä, tblLaskut.ALV_nolla, tblLaskut.Maksettu, tblLa"& _ 
                "skut.Laskunumero, tblLaskut.TyötYhteensä_eur, tblLaskut.OsatYhteensä_eur, tblLas"& _ 
                "kut.Maksutapa, tblLaskut.km, tblLaskut.Lisätiedot, tblLaskut.AsentajaTunnus, tbl"& _ 
                "Laskut.OmRivi, tblLaskut.HaRivi, tblLaskut.MaRivi, tblLaskut.Pientarvike, tblLas"& _ 
                "kut.Autorivi, tblLaskunAutot.Rekisteritunnus, tblLaskut.VerotonMyynti, tblLaskut"& _ 
                ".Viivakoodi, tblLaskut.AlvPro, tblLaskut.VirtuaaliViivakoodi FROM tblLaskut LEFT"& _ 
                " OUTER JOIN tblLaskunAutot ON tblLaskut.Rivi = tblLaskunAutot.LaskuRivi"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT tblLaskut.Rivi, tblLaskut.Valmis, tblLaskut.Laskunpvm, tblLaskut.Viitenum"& _ 
                "ero, tblLaskut.Eräpvm, tblLaskut.Yhteensä_eur, tblLaskut.ALV_eur, tblLaskut.Asia"& _ 
                "kasviite, tblLaskut.Laskutuslisä, tblLaskut.ALV_nolla, tblLaskut.Maksettu, tblLa"& _ 
                "skut.Laskunumero, tblLaskut.TyötYhteensä_eur, tblLaskut.OsatYhteensä_eur, tblLas"& _ 
                "kut.Maksutapa, tblLaskut.km, tblLaskut.Lisätiedot, tblLaskut.AsentajaTunnus, tbl"& _ 
                "Laskut.OmRivi, tblLaskut.HaRivi, tblLaskut.MaRivi, tblLaskut.Pientarvike, tblLas"& _ 
                "kut.Autorivi, tblLaskunAutot.Rekisteritunnus, tblLaskut.VerotonMyynti, tblLaskut"& _ 
                ".Viivakoodi, tblLaskut.AlvPro, tblLaskut.VirtuaaliViivakoodi FROM tblLaskut LEFT"& _ 
                " OUTER JOIN tblLaskunAutot ON tblLaskut.Rivi = tblLaskunAutot.LaskuRivi WHERE (t"& _ 
                "blLaskut.Rivi = @Laskurivi)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Laskurivi", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Rivi", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ValraZoDataSet.tblLaskutDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByLaskurivi(ByVal dataTable As ValraZoDataSet.tblLaskutDataTable, ByVal Laskurivi As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Laskurivi,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
End Namespace
