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
    Partial Public Class qryMyyntiraporttiTableAdapter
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
            tableMapping.DataSetTable = "qryMyyntiraportti"
            tableMapping.ColumnMappings.Add("Rivi", "Rivi")
            tableMapping.ColumnMappings.Add("Laskunumero", "Laskunumero")
            tableMapping.ColumnMappings.Add("Laskunpvm", "Laskunpvm")
            tableMapping.ColumnMappings.Add("Eräpvm", "Eräpvm")
            tableMapping.ColumnMappings.Add("AsiakkaanNimi", "AsiakkaanNimi")
            tableMapping.ColumnMappings.Add("Rekisteritunnus", "Rekisteritunnus")
            tableMapping.ColumnMappings.Add("TyötYhteensä_eur", "TyötYhteensä_eur")
            tableMapping.ColumnMappings.Add("OsatYhteensä_eur", "OsatYhteensä_eur")
            tableMapping.ColumnMappings.Add("VerotonMyynti", "VerotonMyynti")
            tableMapping.ColumnMappings.Add("ALV_eur", "ALV_eur")
            tableMapping.ColumnMappings.Add("Yhteensä_eur", "Yhteensä_eur")
            tableMapping.ColumnMappings.Add("Maksutapa", "Maksutapa")
            tableMapping.ColumnMappings.Add("Maksettu", "Maksettu")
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
            Me._commandCollection(0).CommandText = "SELECT tblLaskut.Rivi, tblLaskut.Laskunumero, tblLaskut.Laskunpvm, tblLaskut.Erä"& _ 
                "pvm, tblLaskunbAsiakkaat.AsiakkaanNimi, tblLaskunAutot.Rekisteritunnus, tblLasku"& _ 
                "t.TyötYhteensä_eur, tblLaskut.OsatYhteensä_eur, tblLaskut.VerotonMyynti, tblLask"& _ 
                "ut.ALV_eur, tblLaskut.Yhteensä_eur, tblLaskut.Maksutapa, tblLaskut.Maksettu FROM"& _ 
                " tblLaskut LEFT OUTER JOIN tblLaskunbAsiakkaat ON tblLaskut.Rivi = tblLaskunbAsi"& _ 
                "akkaat.LaskuRivi AND tblLaskunbAsiakkaat.Rooli = 'MA' LEFT OUTER JOIN tblLaskunA"& _ 
                "utot ON tblLaskut.Rivi = tblLaskunAutot.LaskuRivi WHERE (tblLaskut.Valmis = 1) A"& _ 
                "ND (tblLaskut.Laskunpvm >= @Alku) AND (tblLaskut.Laskunpvm <= @Loppu) ORDER BY t"& _ 
                "blLaskut.Laskunumero"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Alku", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Laskunpvm", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Loppu", Global.System.Data.SqlDbType.DateTime, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Laskunpvm", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT tblLaskut.Rivi, tblLaskut.Laskunumero, tblLaskut.Laskunpvm, tblLaskut.Erä"& _ 
                "pvm, tblLaskunbAsiakkaat.AsiakkaanNimi, tblLaskunAutot.Rekisteritunnus, tblLasku"& _ 
                "t.TyötYhteensä_eur, tblLaskut.OsatYhteensä_eur, tblLaskut.VerotonMyynti, tblLask"& _ 
                "ut.ALV_eur, tblLaskut.Yhteensä_eur, tblLaskut.Maksutapa, tblLaskut.Maksettu FROM"& _ 
                " tblLaskut LEFT OUTER JOIN tblLaskunbAsiakkaat ON tblLaskut.Rivi = tblLaskunbAsi"& _ 
                "akkaat.LaskuRivi AND tblLaskunbAsiakkaat.Rooli = 'MA' LEFT OUTER JOIN tblLaskunA"& _ 
                "utot ON tblLaskut.Rivi = tblLaskunAutot.LaskuRivi WHERE (tblLaskut.Valmis = 1) A"& _ 
                "ND (MONTH(tblLaskut.Laskunpvm) = @Kuukausi) AND (YEAR(tblLaskut.Laskunpvm) = @Vu"& _ 
                "osi) ORDER BY tblLaskut.Laskunumero"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Kuukausi", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Vuosi", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 0, "", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ValraZoDataSet.qryMyyntiraporttiDataTable, ByVal Alku As Date, ByVal Loppu As Date) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Alku,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Loppu,Date)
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
        Public Overloads Overridable Function Fill(ByVal dataTable As ValraZoDataSet.qryMyyntiraporttiDataTable, ByVal Kuukausi As Decimal, ByVal Vuosi As Decimal) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Kuukausi,Decimal)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(Vuosi,Decimal)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
    End Class
End Namespace
