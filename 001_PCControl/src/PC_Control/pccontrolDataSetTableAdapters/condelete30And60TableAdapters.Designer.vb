Namespace PC_Control.pccontrolDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class condelete30TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents Adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private commands() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Defaults to replacing the table's rows on each Fill rather than merging.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property DataAdapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' The adapter is created on first use, so the table mappings exist before any
                ' Fill.
                If (Me.Adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me.Adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                ' The connection is created lazily from settings unless one was assigned first.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' InitAdapter sets no insert, delete or update command, so these three branches
                ' act only if one is assigned from outside this class. Reading DataAdapter here
                ' also creates the adapter if it does not exist yet.
                If (Not (Me.DataAdapter.InsertCommand) Is Nothing) Then
                    Me.DataAdapter.InsertCommand.Connection = value
                End If
                If (Not (Me.DataAdapter.DeleteCommand) Is Nothing) Then
                    Me.DataAdapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.DataAdapter.UpdateCommand) Is Nothing) Then
                    Me.DataAdapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                ' This must come after _connection is stored, because reading CommandCollection
                ' may run InitCommandCollection, which reads Me.Connection. Done in that order,
                ' new commands pick up the assigned connection instead of one built from settings.
                ' If Nothing is assigned before the commands exist, the getter builds a connection
                ' from settings and stores it in _connection, and this loop then sets the
                ' command's connection to Nothing.
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                ' The commands are built on first access. InitCommandCollection needs Connection,
                ' so reading this may also create the connection.
                If (Me.commands Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me.commands
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me.Adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the source name DataAdapter.Fill uses when it gets no explicit source
            ' table. The mapping only applies under that name.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "condelete30"
            ' Source and target names are identical. A query column outside these seven still
            ' reaches the table under its own name, because the adapter passes unmapped columns
            ' through by default.
            tableMapping.ColumnMappings.Add("Control_ID", "Control_ID")
            tableMapping.ColumnMappings.Add("Measurement_ID", "Measurement_ID")
            tableMapping.ColumnMappings.Add("Cluster_Combination_ID", "Cluster_Combination_ID")
            tableMapping.ColumnMappings.Add("K", "K")
            tableMapping.ColumnMappings.Add("Alpha", "Alpha")
            tableMapping.ColumnMappings.Add("P_Cut_Off", "P_Cut_Off")
            tableMapping.ColumnMappings.Add("Correlation_Time_ms", "Correlation_Time_ms")
            Me.Adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            ' The connection string is read once, when the connection is first needed. Changing
            ' the setting later does not affect an adapter that already has a connection.
            Me._connection.ConnectionString = My.MySettings.Default.pccontrolConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' Upper bound 0 gives an array of exactly one command.
            Me.commands = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me.commands(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me.commands(0).Connection = Me.Connection
            ' With "select *", the columns returned follow the database table, not this list of
            ' mappings.
            Me.commands(0).CommandText = "select * from condelete30"
            Me.commands(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As pccontrolDataSet.condelete30DataTable) As Integer
            ' The adapter is built without a select command, so it is assigned on every call. Both
            ' Fill and GetData use the single query at index 0.
            Me.DataAdapter.SelectCommand = Me.CommandCollection(0)
            ' ClearBeforeFill is true unless a caller turns it off. When false, rows are merged
            ' into the existing table: if the table has a primary key, matching rows are
            ' refreshed, otherwise every row is appended again.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' DataAdapter.Fill opens the connection if it is closed and closes it afterwards; an
            ' already open connection stays open. The result is the number of rows added or
            ' refreshed, which is 0 for an empty table.
            Dim returnValue As Integer = Me.DataAdapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As pccontrolDataSet.condelete30DataTable
            Me.DataAdapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As pccontrolDataSet.condelete30DataTable = New pccontrolDataSet.condelete30DataTable()
            ' The table is new, so ClearBeforeFill has no effect here, and the row count from Fill
            ' is discarded.
            Me.DataAdapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class condelete60TableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' This class works the same way as condelete30TableAdapter; only the table name in the
        ''' mapping and the query differs.
        ''' </summary>
        Private WithEvents Adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private commands() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property DataAdapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me.Adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me.Adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                ' InitAdapter sets no insert, delete or update command, so these branches act only
                ' if one is assigned from outside this class.
                If (Not (Me.DataAdapter.InsertCommand) Is Nothing) Then
                    Me.DataAdapter.InsertCommand.Connection = value
                End If
                If (Not (Me.DataAdapter.DeleteCommand) Is Nothing) Then
                    Me.DataAdapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.DataAdapter.UpdateCommand) Is Nothing) Then
                    Me.DataAdapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                ' This must come after _connection is stored, so that commands created by
                ' InitCommandCollection get the assigned connection rather than one built from
                ' settings.
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me.commands Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me.commands
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me.Adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the default source name used by DataAdapter.Fill; the mapping only
            ' applies under that name.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "condelete60"
            tableMapping.ColumnMappings.Add("Control_ID", "Control_ID")
            tableMapping.ColumnMappings.Add("Measurement_ID", "Measurement_ID")
            tableMapping.ColumnMappings.Add("Cluster_Combination_ID", "Cluster_Combination_ID")
            tableMapping.ColumnMappings.Add("K", "K")
            tableMapping.ColumnMappings.Add("Alpha", "Alpha")
            tableMapping.ColumnMappings.Add("P_Cut_Off", "P_Cut_Off")
            tableMapping.ColumnMappings.Add("Correlation_Time_ms", "Correlation_Time_ms")
            Me.Adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.pccontrolConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me.commands = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me.commands(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me.commands(0).Connection = Me.Connection
            ' With "select *", the returned columns follow the database table, not the mappings
            ' above.
            Me.commands(0).CommandText = "select * from condelete60"
            Me.commands(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As pccontrolDataSet.condelete60DataTable) As Integer
            ' The adapter has no select command of its own, so the single query is assigned on
            ' every call.
            Me.DataAdapter.SelectCommand = Me.CommandCollection(0)
            ' When ClearBeforeFill is false, rows are merged: refreshed by primary key if the
            ' table has one, otherwise appended again.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Fill opens and closes the connection itself if it was closed. The result is the
            ' number of rows added or refreshed, which is 0 for an empty table.
            Dim returnValue As Integer = Me.DataAdapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As pccontrolDataSet.condelete60DataTable
            Me.DataAdapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As pccontrolDataSet.condelete60DataTable = New pccontrolDataSet.condelete60DataTable()
            ' The table is new, so ClearBeforeFill does not matter here, and the row count is
            ' discarded.
            Me.DataAdapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
