' Moves rows of the agenda table between an OLE DB database and the typed agendaDataTable, and
' saves changes back. The adapter, the connection and the one SELECT command are each built on
' first access through the DataAdapter, Connection and CommandCollection properties, and building
' the adapter or the commands reads Connection in turn. Fill and GetData run SELECT command 0. The
' Update overloads that take tables, data sets or rows let the OleDbDataAdapter choose the INSERT,
' UPDATE or DELETE built in InitAdapter. Delete, Insert and the long Update overload run those
' same commands directly, setting parameters by position and opening the connection only for the
' length of the call when it was closed.
Option Strict Off
Option Explicit On

Namespace PC_Control.pccontrolDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class agendaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Holds the adapter once InitAdapter has run and is Nothing before that. Code in this
        ''' class reaches it through DataAdapter so that it is built on demand. WithEvents lets
        ''' handlers be attached to the adapter's events.
        ''' </summary>
        Private WithEvents Adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        ''' <summary>
        ''' Holds Nothing until the Connection property is first read or set. The adapter's three
        ''' commands and the SELECT command all point at this one connection object.
        ''' </summary>
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        ''' <summary>
        ''' Holds the query commands used by Fill and GetData. InitCommandCollection gives it
        ''' exactly one slot, index 0.
        ''' </summary>
        Private commands() As Global.System.Data.OleDb.OleDbCommand
        
        ''' <summary>
        ''' Read by Fill only. GetData always works on a new table, so this flag has no effect
        ''' there.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Starts as True, so Fill empties the given table before loading it and a second Fill
            ' does not leave rows from the earlier call beside the new ones.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property DataAdapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                ' Built on the first read. InitAdapter reads Me.Connection, so the first access
                ' can also create the connection from the settings.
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
                ' With no connection yet, one is built from the stored connection string. It is
                ' not opened here; the Fill and Update paths and the direct command methods open
                ' it when they need it.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is assigned before the commands are touched, and the order matters.
                ' Reading DataAdapter below may run InitAdapter, which reads Me.Connection.
                ' Because the field is already set, the new adapter picks up the new connection
                ' instead of building a default one from the settings.
                Me._connection = value
                ' The adapter's commands are checked for Nothing one by one, so a command removed
                ' from the adapter is skipped instead of causing a null reference.
                If (Not (Me.DataAdapter.InsertCommand) Is Nothing) Then
                    Me.DataAdapter.InsertCommand.Connection = value
                End If
                If (Not (Me.DataAdapter.DeleteCommand) Is Nothing) Then
                    Me.DataAdapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.DataAdapter.UpdateCommand) Is Nothing) Then
                    Me.DataAdapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection may run InitCommandCollection, which also reads
                ' Me.Connection and so gets the new value. The loop then sets it again on every
                ' slot that is not Nothing.
                Dim i As Integer = 0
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
                ' The SELECT command array is built on first read, with the same lazy pattern used
                ' for the adapter and the connection.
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
            ' Builds the adapter and its INSERT, UPDATE and DELETE commands. It does not set a
            ' SELECT command; Fill and GetData assign one from CommandCollection each time they
            ' run.
            Me.Adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            ' Maps the source table agenda to the data set table agenda, with each column under
            ' the same name. Update(dataSet) passes "agenda", and the adapter finds the data set
            ' table through this mapping.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "agenda"
            tableMapping.DataSetTable = "agenda"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("tarefa", "tarefa")
            tableMapping.ColumnMappings.Add("hora", "hora")
            tableMapping.ColumnMappings.Add("minuto", "minuto")
            tableMapping.ColumnMappings.Add("data", "data")
            tableMapping.ColumnMappings.Add("anexo", "anexo")
            Me.Adapter.TableMappings.Add(tableMapping)
            ' OLE DB binds ? placeholders by position, not by name. The parameters must therefore
            ' be added in exactly the order their placeholders appear in the SQL text.
            Me.Adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me.Adapter.DeleteCommand.Connection = Me.Connection
            ' Optimistic concurrency: a row is deleted only if its id and every original column
            ' value still match. Each nullable column uses the pair (? = 1 AND col IS NULL) OR
            ' (col = ?). For example, an original anexo of null gives flag 1 and value DBNull, so
            ' the first branch matches rows whose anexo IS NULL. An anexo of "x" gives flag 0, so
            ' only [anexo] = 'x' can match.
            Me.Adapter.DeleteCommand.CommandText = "DELETE FROM [agenda] WHERE (([id] = ?) AND ((? = 1 AND [tarefa] IS NULL) OR ([tar"& _ 
                "efa] = ?)) AND ((? = 1 AND [hora] IS NULL) OR ([hora] = ?)) AND ((? = 1 AND [min"& _ 
                "uto] IS NULL) OR ([minuto] = ?)) AND ((? = 1 AND [data] IS NULL) OR ([data] = ?)"& _ 
                ") AND ((? = 1 AND [anexo] IS NULL) OR ([anexo] = ?)))"
            Me.Adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Takes the id column's Original row version, so a row whose key was edited in memory
            ' is still found under the key it had when it was loaded.
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "id", Global.System.Data.DataRowVersion.Original, false, Nothing))
            ' The IsNull_ parameters set SourceColumnNullMapping to True. During an adapter
            ' update, ADO.NET fills them with 1 when the original value is DBNull and 0 otherwise,
            ' which drives the IS NULL branch of the matching WHERE pair.
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_tarefa", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tarefa", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_tarefa", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tarefa", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_hora", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "hora", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_hora", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "hora", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_minuto", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "minuto", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_minuto", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "minuto", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_data", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "data", Global.System.Data.DataRowVersion.Original, true, Nothing))
            ' The data column is bound as OleDbType.Date. The other value columns here are
            ' VarWChar text, and id is an integer.
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_data", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "data", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_anexo", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "anexo", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_anexo", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "anexo", Global.System.Data.DataRowVersion.Original, false, Nothing))
            ' The id column is not in the INSERT column list, so its value comes from the database
            ' and not from the row being inserted.
            Me.Adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me.Adapter.InsertCommand.Connection = Me.Connection
            Me.Adapter.InsertCommand.CommandText = "INSERT INTO [agenda] ([tarefa], [hora], [minuto], [data], [anexo]) VALUES (?, ?, "& _ 
                "?, ?, ?)"
            Me.Adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Insert parameters read the Current row version, which is the value in the row now,
            ' not the value it had when loaded.
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tarefa", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tarefa", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("hora", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "hora", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("minuto", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "minuto", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("data", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "data", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("anexo", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "anexo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' The UPDATE has 16 placeholders: the five new values in the SET clause, then id and
            ' five flag/value pairs in the WHERE clause. The long Update overload writes
            ' parameters 0 to 15 in that same order.
            Me.Adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me.Adapter.UpdateCommand.Connection = Me.Connection
            Me.Adapter.UpdateCommand.CommandText = "UPDATE [agenda] SET [tarefa] = ?, [hora] = ?, [minuto] = ?, [data] = ?, [anexo] ="& _ 
                " ? WHERE (([id] = ?) AND ((? = 1 AND [tarefa] IS NULL) OR ([tarefa] = ?)) AND (("& _ 
                "? = 1 AND [hora] IS NULL) OR ([hora] = ?)) AND ((? = 1 AND [minuto] IS NULL) OR "& _ 
                "([minuto] = ?)) AND ((? = 1 AND [data] IS NULL) OR ([data] = ?)) AND ((? = 1 AND"& _ 
                " [anexo] IS NULL) OR ([anexo] = ?)))"
            Me.Adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' New values take the Current version, while the WHERE parameters below take Original.
            ' This lets a row be rewritten only while the stored row still holds the values it was
            ' read with.
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("tarefa", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tarefa", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("hora", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "hora", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("minuto", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "minuto", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("data", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "data", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("anexo", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "anexo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            ' Parameter 5 is the first WHERE placeholder. It matches the row by its original id.
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "id", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_tarefa", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tarefa", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_tarefa", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "tarefa", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_hora", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "hora", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_hora", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "hora", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_minuto", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "minuto", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_minuto", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "minuto", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_data", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "data", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_data", Global.System.Data.OleDb.OleDbType.Date, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "data", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_anexo", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "anexo", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_anexo", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "anexo", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection string comes from the application's settings entry named
            ' pccontrolConnectionString. Replacing the connection through the Connection setter is
            ' the way to point this adapter somewhere else.
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.My.MySettings.Default.pccontrolConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' In VB, OleDbCommand(0) declares an upper bound of 0, which gives an array of exactly
            ' one element.
            Me.commands = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me.commands(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me.commands(0).Connection = Me.Connection
            ' SELECT * returns columns in the order the database defines them. The adapter matches
            ' them to the typed table by name, so their order does not matter.
            Me.commands(0).CommandText = "SELECT * FROM [agenda]"
            Me.commands(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As pccontrolDataSet.agendaDataTable) As Integer
            ' The SELECT command is attached on every call because InitAdapter never sets one.
            ' Without this line the adapter would have no query to run.
            Me.DataAdapter.SelectCommand = Me.CommandCollection(0)
            ' With ClearBeforeFill set to False, the loaded rows are added to whatever the table
            ' already holds.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' DbDataAdapter.Fill opens a closed connection and closes it again afterwards. It
            ' returns the number of rows added or refreshed, which this method passes back
            ' unchanged.
            Dim returnValue As Integer = Me.DataAdapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As pccontrolDataSet.agendaDataTable
            ' Always fills a new table, so ClearBeforeFill plays no part here. An empty source
            ' table gives an empty, non-null table.
            Me.DataAdapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As pccontrolDataSet.agendaDataTable = New pccontrolDataSet.agendaDataTable()
            Me.DataAdapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As pccontrolDataSet.agendaDataTable) As Integer
            ' The adapter checks each row's RowState and runs DeleteCommand, InsertCommand or
            ' UpdateCommand for it. If an UPDATE or DELETE affects zero rows because the stored
            ' values changed, ADO.NET raises a DBConcurrencyException by default.
            Return Me.DataAdapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As pccontrolDataSet) As Integer
            ' The name "agenda" is resolved through the table mapping from InitAdapter, so only
            ' that table of the data set is written.
            Return Me.DataAdapter.Update(dataSet, "agenda")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' Wraps the single row in a one-element array so it goes through the same adapter path
            ' as the array overload.
            Return Me.DataAdapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Only the rows passed in are considered. Rows whose state is Unchanged produce no
            ' command.
            Return Me.DataAdapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_id As Integer, ByVal Original_tarefa As String, ByVal Original_hora As String, ByVal Original_minuto As String, ByVal Original_data As Date, ByVal Original_anexo As String) As Integer
            ' Parameter positions follow the DELETE text: 0 is the id, then flag/value pairs
            ' follow at 1–2 for tarefa, 3–4 for hora, 5–6 for minuto, 7–8 for data and 9–10 for
            ' anexo.
            Me.DataAdapter.DeleteCommand.Parameters(0).Value = CType(Original_id,Integer)
            ' In this method tarefa, hora and minuto may not be null. A Nothing value throws
            ' before any parameter is sent, and the IS NULL flag for each of them is always 0.
            If (Original_tarefa Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_tarefa")
            Else
                Me.DataAdapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(2).Value = CType(Original_tarefa,String)
            End If
            If (Original_hora Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_hora")
            Else
                Me.DataAdapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(4).Value = CType(Original_hora,String)
            End If
            If (Original_minuto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_minuto")
            Else
                Me.DataAdapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(6).Value = CType(Original_minuto,String)
            End If
            ' Original_data is a Date value type and cannot be Nothing, so its flag is fixed at 0
            ' and only the equality branch can match.
            Me.DataAdapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
            Me.DataAdapter.DeleteCommand.Parameters(8).Value = CType(Original_data,Date)
            ' anexo is the one column that accepts Nothing here. Nothing sets flag 1 and DBNull,
            ' so the row matches only where anexo IS NULL. A string sets flag 0 and that text.
            If (Original_anexo Is Nothing) Then
                Me.DataAdapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.DataAdapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(10).Value = CType(Original_anexo,String)
            End If
            ' The state is saved so the Finally block can tell whether this call opened the
            ' connection itself.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.DataAdapter.DeleteCommand.Connection.State
            ' ConnectionState is a flags enumeration, so the Open bit is tested with And instead
            ' of an equality check.
            If ((Me.DataAdapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.DataAdapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' The result is the number of rows the database deleted. A result of 0 means no
                ' stored row matched every original value, and no exception is raised for that
                ' here.
                Dim returnValue As Integer = Me.DataAdapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' The connection is closed only if it was closed before the call, so a connection
                ' the caller opened stays open. If Open itself fails, the exception is raised
                ' before the Try block and this cleanup does not run.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.DataAdapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal tarefa As String, ByVal hora As String, ByVal minuto As String, ByVal data As Date, ByVal anexo As String) As Integer
            ' tarefa, hora and minuto throw ArgumentNullException when Nothing, checked in that
            ' order. Parameters already set before the throw keep their values until the next call
            ' overwrites them.
            If (tarefa Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tarefa")
            Else
                Me.DataAdapter.InsertCommand.Parameters(0).Value = CType(tarefa,String)
            End If
            If (hora Is Nothing) Then
                Throw New Global.System.ArgumentNullException("hora")
            Else
                Me.DataAdapter.InsertCommand.Parameters(1).Value = CType(hora,String)
            End If
            If (minuto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("minuto")
            Else
                Me.DataAdapter.InsertCommand.Parameters(2).Value = CType(minuto,String)
            End If
            ' Parameter 3 receives the Date directly. Being a value type, data can never be sent
            ' as DBNull from this method.
            Me.DataAdapter.InsertCommand.Parameters(3).Value = CType(data,Date)
            ' An anexo of Nothing is stored as a database null, because the parameter is given
            ' DBNull.Value instead of a null reference.
            If (anexo Is Nothing) Then
                Me.DataAdapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.InsertCommand.Parameters(4).Value = CType(anexo,String)
            End If
            ' Uses the same pattern as Delete: open only if needed, run the command, then restore
            ' the closed state in Finally.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.DataAdapter.InsertCommand.Connection.State
            If ((Me.DataAdapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.DataAdapter.InsertCommand.Connection.Open
            End If
            Try 
                ' Returns the number of rows inserted. The new row's id is not read back by this
                ' method.
                Dim returnValue As Integer = Me.DataAdapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.DataAdapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal tarefa As String, ByVal hora As String, ByVal minuto As String, ByVal data As Date, ByVal anexo As String, ByVal Original_id As Integer, ByVal Original_tarefa As String, ByVal Original_hora As String, ByVal Original_minuto As String, ByVal Original_data As Date, ByVal Original_anexo As String) As Integer
            ' The new values fill parameters 0 to 4 with the same null rules as Insert. Parameter
            ' 5 takes the original id, and parameters 6 to 15 take the five original flag/value
            ' pairs.
            If (tarefa Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tarefa")
            Else
                Me.DataAdapter.UpdateCommand.Parameters(0).Value = CType(tarefa,String)
            End If
            If (hora Is Nothing) Then
                Throw New Global.System.ArgumentNullException("hora")
            Else
                Me.DataAdapter.UpdateCommand.Parameters(1).Value = CType(hora,String)
            End If
            If (minuto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("minuto")
            Else
                Me.DataAdapter.UpdateCommand.Parameters(2).Value = CType(minuto,String)
            End If
            ' The new data value goes into parameter 3 and is always sent as a Date, never as
            ' null.
            Me.DataAdapter.UpdateCommand.Parameters(3).Value = CType(data,Date)
            If (anexo Is Nothing) Then
                Me.DataAdapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.UpdateCommand.Parameters(4).Value = CType(anexo,String)
            End If
            ' The original id is the first value in the WHERE clause and must equal the stored key
            ' for any row to change.
            Me.DataAdapter.UpdateCommand.Parameters(5).Value = CType(Original_id,Integer)
            If (Original_tarefa Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_tarefa")
            Else
                ' Flag 0 here forces the equality test against Original_tarefa. A stored null
                ' tarefa can therefore never match through this overload.
                Me.DataAdapter.UpdateCommand.Parameters(6).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(7).Value = CType(Original_tarefa,String)
            End If
            If (Original_hora Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_hora")
            Else
                Me.DataAdapter.UpdateCommand.Parameters(8).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(9).Value = CType(Original_hora,String)
            End If
            If (Original_minuto Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_minuto")
            Else
                Me.DataAdapter.UpdateCommand.Parameters(10).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(11).Value = CType(Original_minuto,String)
            End If
            ' As in Delete, the original date flag is always 0, since a Date argument cannot carry
            ' a null.
            Me.DataAdapter.UpdateCommand.Parameters(12).Value = CType(0,Object)
            Me.DataAdapter.UpdateCommand.Parameters(13).Value = CType(Original_data,Date)
            ' Example: Original_anexo Nothing sets parameters 14 and 15 to 1 and DBNull, so the
            ' update applies only while the stored anexo is still null.
            If (Original_anexo Is Nothing) Then
                Me.DataAdapter.UpdateCommand.Parameters(14).Value = CType(1,Object)
                Me.DataAdapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.UpdateCommand.Parameters(14).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(15).Value = CType(Original_anexo,String)
            End If
            ' Records the prior state so the call leaves the connection as it found it.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.DataAdapter.UpdateCommand.Connection.State
            If ((Me.DataAdapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.DataAdapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' A result of 0 means the row was changed or removed since the original values
                ' were read. Callers have to check the count themselves, because no exception is
                ' raised on that path.
                Dim returnValue As Integer = Me.DataAdapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' The connection is closed only if this call opened it, even when ExecuteNonQuery
                ' throws.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.DataAdapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
