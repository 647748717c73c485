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
    Public Class datadelTableAdapter
        Inherits Global.System.ComponentModel.Component
        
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
            tableMapping.SourceTable = "datadel"
            tableMapping.DataSetTable = "datadel"
            tableMapping.ColumnMappings.Add("delid", "delid")
            tableMapping.ColumnMappings.Add("deldia", "deldia")
            Me.Adapter.TableMappings.Add(tableMapping)
            Me.Adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me.Adapter.DeleteCommand.Connection = Me.Connection
            Me.Adapter.DeleteCommand.CommandText = "DELETE FROM datadel WHERE (delid = ?) AND ((? = 1 AND deldia IS NULL) OR (deldia "& _ 
                "= ?))"
            Me.Adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_delid", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "delid", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_deldia", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "deldia", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_deldia", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "deldia", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me.Adapter.InsertCommand.Connection = Me.Connection
            Me.Adapter.InsertCommand.CommandText = "INSERT INTO datadel(deldia) VALUES (?)"
            Me.Adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("deldia", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "deldia", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me.Adapter.UpdateCommand.Connection = Me.Connection
            Me.Adapter.UpdateCommand.CommandText = "UPDATE datadel SET deldia = ? WHERE (delid = ?) AND ((? = 1 AND deldia IS NULL) "& _ 
                "OR (deldia = ?))"
            Me.Adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("deldia", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "deldia", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_delid", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "delid", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_deldia", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "deldia", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_deldia", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "deldia", Global.System.Data.DataRowVersion.Original, false, Nothing))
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
            Me.commands(0).CommandText = "SELECT datadel.* FROM datadel"
            Me.commands(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As pccontrolDataSet.datadelDataTable) As Integer
            Me.DataAdapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.DataAdapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As pccontrolDataSet.datadelDataTable
            Me.DataAdapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As pccontrolDataSet.datadelDataTable = New pccontrolDataSet.datadelDataTable()
            Me.DataAdapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As pccontrolDataSet.datadelDataTable) As Integer
            Return Me.DataAdapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As pccontrolDataSet) As Integer
            Return Me.DataAdapter.Update(dataSet, "datadel")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.DataAdapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.DataAdapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_delid As Integer, ByVal Original_deldia As Global.System.Nullable(Of Date)) As Integer
            Me.DataAdapter.DeleteCommand.Parameters(0).Value = CType(Original_delid,Integer)
            If (Original_deldia.HasValue = true) Then
                Me.DataAdapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(2).Value = CType(Original_deldia.Value,Date)
            Else
                Me.DataAdapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.DataAdapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.DataAdapter.DeleteCommand.Connection.State
            If ((Me.DataAdapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.DataAdapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.DataAdapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.DataAdapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal deldia As Global.System.Nullable(Of Date)) As Integer
            If (deldia.HasValue = true) Then
                Me.DataAdapter.InsertCommand.Parameters(0).Value = CType(deldia.Value,Date)
            Else
                Me.DataAdapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.DataAdapter.InsertCommand.Connection.State
            If ((Me.DataAdapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.DataAdapter.InsertCommand.Connection.Open
            End If
            Try 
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
        Public Overloads Overridable Function Update(ByVal deldia As Global.System.Nullable(Of Date), ByVal Original_delid As Integer, ByVal Original_deldia As Global.System.Nullable(Of Date)) As Integer
            If (deldia.HasValue = true) Then
                Me.DataAdapter.UpdateCommand.Parameters(0).Value = CType(deldia.Value,Date)
            Else
                Me.DataAdapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            Me.DataAdapter.UpdateCommand.Parameters(1).Value = CType(Original_delid,Integer)
            If (Original_deldia.HasValue = true) Then
                Me.DataAdapter.UpdateCommand.Parameters(2).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(3).Value = CType(Original_deldia.Value,Date)
            Else
                Me.DataAdapter.UpdateCommand.Parameters(2).Value = CType(1,Object)
                Me.DataAdapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.DataAdapter.UpdateCommand.Connection.State
            If ((Me.DataAdapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.DataAdapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.DataAdapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.DataAdapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
