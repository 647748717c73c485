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
    Public Class imagensTableAdapter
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
            tableMapping.SourceTable = "imagens"
            tableMapping.DataSetTable = "imagens"
            tableMapping.ColumnMappings.Add("imgid", "imgid")
            tableMapping.ColumnMappings.Add("imgpc", "imgpc")
            tableMapping.ColumnMappings.Add("imguser", "imguser")
            tableMapping.ColumnMappings.Add("imgdata", "imgdata")
            tableMapping.ColumnMappings.Add("imgfoto", "imgfoto")
            tableMapping.ColumnMappings.Add("imgtipo", "imgtipo")
            tableMapping.ColumnMappings.Add("imghora", "imghora")
            Me.Adapter.TableMappings.Add(tableMapping)
            Me.Adapter.DeleteCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me.Adapter.DeleteCommand.Connection = Me.Connection
            Me.Adapter.DeleteCommand.CommandText = "DELETE FROM `imagens` WHERE ((`imgid` = ?) AND ((? = 1 AND `imgpc` IS NULL) OR ("& _ 
                "`imgpc` = ?)) AND ((? = 1 AND `imguser` IS NULL) OR (`imguser` = ?)) AND ((? = 1"& _ 
                " AND `imgdata` IS NULL) OR (`imgdata` = ?)) AND ((? = 1 AND `imgtipo` IS NULL) O"& _ 
                "R (`imgtipo` = ?)) AND ((? = 1 AND `imghora` IS NULL) OR (`imghora` = ?)))"
            Me.Adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imgid", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgid", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imgpc", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgpc", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imgpc", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgpc", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imguser", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imguser", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imguser", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imguser", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imgdata", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgdata", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imgdata", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgdata", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imgtipo", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgtipo", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imgtipo", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgtipo", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imghora", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imghora", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.DeleteCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imghora", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imghora", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.InsertCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me.Adapter.InsertCommand.Connection = Me.Connection
            Me.Adapter.InsertCommand.CommandText = "INSERT INTO `imagens` (`imgpc`, `imguser`, `imgdata`, `imgfoto`, `imgtipo`, `imgh"& _ 
                "ora`) VALUES (?, ?, ?, ?, ?, ?)"
            Me.Adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imgpc", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgpc", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imguser", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imguser", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imgdata", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgdata", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imgfoto", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgfoto", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imgtipo", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgtipo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.InsertCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imghora", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imghora", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand = New Global.System.Data.OleDb.OleDbCommand()
            Me.Adapter.UpdateCommand.Connection = Me.Connection
            Me.Adapter.UpdateCommand.CommandText = "UPDATE `imagens` SET `imgpc` = ?, `imguser` = ?, `imgdata` = ?, `imgfoto` = ?, `"& _ 
                "imgtipo` = ?, `imghora` = ? WHERE ((`imgid` = ?) AND ((? = 1 AND `imgpc` IS NULL"& _ 
                ") OR (`imgpc` = ?)) AND ((? = 1 AND `imguser` IS NULL) OR (`imguser` = ?)) AND ("& _ 
                "(? = 1 AND `imgdata` IS NULL) OR (`imgdata` = ?)) AND ((? = 1 AND `imgtipo` IS NU"& _ 
                "LL) OR (`imgtipo` = ?)) AND ((? = 1 AND `imghora` IS NULL) OR (`imghora` = ?)))"
            Me.Adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imgpc", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgpc", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imguser", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imguser", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imgdata", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgdata", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imgfoto", Global.System.Data.OleDb.OleDbType.LongVarBinary, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgfoto", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imgtipo", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgtipo", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("imghora", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imghora", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imgid", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgid", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imgpc", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgpc", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imgpc", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgpc", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imguser", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imguser", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imguser", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imguser", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imgdata", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgdata", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imgdata", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgdata", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imgtipo", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgtipo", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imgtipo", Global.System.Data.OleDb.OleDbType.VarWChar, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imgtipo", Global.System.Data.DataRowVersion.Original, false, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("IsNull_imghora", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imghora", Global.System.Data.DataRowVersion.Original, true, Nothing))
            Me.Adapter.UpdateCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_imghora", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "imghora", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.My.MySettings.Default.pccontrolConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me.commands = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me.commands(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me.commands(0).Connection = Me.Connection
            Me.commands(0).CommandText = "SELECT imgid, imgpc, imguser, imgdata, imgfoto, imgtipo, imghora FROM imagens"
            Me.commands(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As pccontrolDataSet.imagensDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As pccontrolDataSet.imagensDataTable
            Me.DataAdapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As pccontrolDataSet.imagensDataTable = New pccontrolDataSet.imagensDataTable()
            Me.DataAdapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As pccontrolDataSet.imagensDataTable) As Integer
            Return Me.DataAdapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As pccontrolDataSet) As Integer
            Return Me.DataAdapter.Update(dataSet, "imagens")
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
        Public Overloads Overridable Function Delete(ByVal Original_imgid As Integer, ByVal Original_imgpc As String, ByVal Original_imguser As String, ByVal Original_imgdata As Global.System.Nullable(Of Date), ByVal Original_imgtipo As String, ByVal Original_imghora As Global.System.Nullable(Of Date)) As Integer
            Me.DataAdapter.DeleteCommand.Parameters(0).Value = CType(Original_imgid,Integer)
            If (Original_imgpc Is Nothing) Then
                Me.DataAdapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.DataAdapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(2).Value = CType(Original_imgpc,String)
            End If
            If (Original_imguser Is Nothing) Then
                Me.DataAdapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.DataAdapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(4).Value = CType(Original_imguser,String)
            End If
            If (Original_imgdata.HasValue = true) Then
                Me.DataAdapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(6).Value = CType(Original_imgdata.Value,Date)
            Else
                Me.DataAdapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.DataAdapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_imgtipo Is Nothing) Then
                Me.DataAdapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.DataAdapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(8).Value = CType(Original_imgtipo,String)
            End If
            If (Original_imghora.HasValue = true) Then
                Me.DataAdapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.DataAdapter.DeleteCommand.Parameters(10).Value = CType(Original_imghora.Value,Date)
            Else
                Me.DataAdapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.DataAdapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Insert(ByVal imgpc As String, ByVal imguser As String, ByVal imgdata As Global.System.Nullable(Of Date), ByVal imgfoto() As Byte, ByVal imgtipo As String, ByVal imghora As Global.System.Nullable(Of Date)) As Integer
            If (imgpc Is Nothing) Then
                Me.DataAdapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.InsertCommand.Parameters(0).Value = CType(imgpc,String)
            End If
            If (imguser Is Nothing) Then
                Me.DataAdapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.InsertCommand.Parameters(1).Value = CType(imguser,String)
            End If
            If (imgdata.HasValue = true) Then
                Me.DataAdapter.InsertCommand.Parameters(2).Value = CType(imgdata.Value,Date)
            Else
                Me.DataAdapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (imgfoto Is Nothing) Then
                Me.DataAdapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.InsertCommand.Parameters(3).Value = CType(imgfoto,Byte())
            End If
            If (imgtipo Is Nothing) Then
                Me.DataAdapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.InsertCommand.Parameters(4).Value = CType(imgtipo,String)
            End If
            If (imghora.HasValue = true) Then
                Me.DataAdapter.InsertCommand.Parameters(5).Value = CType(imghora.Value,Date)
            Else
                Me.DataAdapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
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
        Public Overloads Overridable Function Update(ByVal imgpc As String, ByVal imguser As String, ByVal imgdata As Global.System.Nullable(Of Date), ByVal imgfoto() As Byte, ByVal imgtipo As String, ByVal imghora As Global.System.Nullable(Of Date), ByVal Original_imgid As Integer, ByVal Original_imgpc As String, ByVal Original_imguser As String, ByVal Original_imgdata As Global.System.Nullable(Of Date), ByVal Original_imgtipo As String, ByVal Original_imghora As Global.System.Nullable(Of Date)) As Integer
            If (imgpc Is Nothing) Then
                Me.DataAdapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.UpdateCommand.Parameters(0).Value = CType(imgpc,String)
            End If
            If (imguser Is Nothing) Then
                Me.DataAdapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.UpdateCommand.Parameters(1).Value = CType(imguser,String)
            End If
            If (imgdata.HasValue = true) Then
                Me.DataAdapter.UpdateCommand.Parameters(2).Value = CType(imgdata.Value,Date)
            Else
                Me.DataAdapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (imgfoto Is Nothing) Then
                Me.DataAdapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.UpdateCommand.Parameters(3).Value = CType(imgfoto,Byte())
            End If
            If (imgtipo Is Nothing) Then
                Me.DataAdapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.UpdateCommand.Parameters(4).Value = CType(imgtipo,String)
            End If
            If (imghora.HasValue = true) Then
                Me.DataAdapter.UpdateCommand.Parameters(5).Value = CType(imghora.Value,Date)
            Else
                Me.DataAdapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            Me.DataAdapter.UpdateCommand.Parameters(6).Value = CType(Original_imgid,Integer)
            If (Original_imgpc Is Nothing) Then
                Me.DataAdapter.UpdateCommand.Parameters(7).Value = CType(1,Object)
                Me.DataAdapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.UpdateCommand.Parameters(7).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(8).Value = CType(Original_imgpc,String)
            End If
            If (Original_imguser Is Nothing) Then
                Me.DataAdapter.UpdateCommand.Parameters(9).Value = CType(1,Object)
                Me.DataAdapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.UpdateCommand.Parameters(9).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(10).Value = CType(Original_imguser,String)
            End If
            If (Original_imgdata.HasValue = true) Then
                Me.DataAdapter.UpdateCommand.Parameters(11).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(12).Value = CType(Original_imgdata.Value,Date)
            Else
                Me.DataAdapter.UpdateCommand.Parameters(11).Value = CType(1,Object)
                Me.DataAdapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_imgtipo Is Nothing) Then
                Me.DataAdapter.UpdateCommand.Parameters(13).Value = CType(1,Object)
                Me.DataAdapter.UpdateCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.DataAdapter.UpdateCommand.Parameters(13).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(14).Value = CType(Original_imgtipo,String)
            End If
            If (Original_imghora.HasValue = true) Then
                Me.DataAdapter.UpdateCommand.Parameters(15).Value = CType(0,Object)
                Me.DataAdapter.UpdateCommand.Parameters(16).Value = CType(Original_imghora.Value,Date)
            Else
                Me.DataAdapter.UpdateCommand.Parameters(15).Value = CType(1,Object)
                Me.DataAdapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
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
