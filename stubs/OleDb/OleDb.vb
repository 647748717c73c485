' Stand-in for System.Data.OleDb and the Access database engine behind it (there is no Jet/ACE
' engine under Mono, and Mono's own OleDb classes throw "not implemented"). The classes below keep
' the names and the members that PC Control calls and hand the work to SQLite through
' Mono.Data.Sqlite. The connection string's Data Source names the database file (|DataDirectory|
' and backslashes allowed); a database file that does not exist is created from the schema that
' ships beside it or beside the program (pccontrol.mdb from pccontrol.sql, and so on). Parameters
' are bound by position, as OleDb binds "?", whatever their names. This file is compiled into the
' program's own project, so that its types stand in for the framework's of the same names.

Namespace System.Data.OleDb

    ''' <summary>
    ''' Only four of OleDb's type codes exist here, with the framework's values. The real OleDbType
    ''' also has many others, such as BigInt, Boolean and Double.
    ''' </summary>
    Public Enum OleDbType
        [Integer] = 3
        [Date] = 7
        VarWChar = 202
        LongVarBinary = 205
    End Enum

    Public Class OleDbException
        Inherits Global.System.Data.Common.DbException

        Public Sub New(ByVal message As String, ByVal innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

    Public Class OleDbConnection
        Inherits Global.System.Data.Common.DbConnection

        Private _connectionString As String = ""
        Private _inner As Global.Mono.Data.Sqlite.SqliteConnection

        Public Sub New()
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        ' The database file's full path, taken from the connection string's Data Source.
        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim builder As New Global.System.Data.Common.DbConnectionStringBuilder()
                builder.ConnectionString = _connectionString
                Dim source As String = ""
                If builder.ContainsKey("Data Source") Then source = CStr(builder("Data Source"))
                If source.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase) Then
                    Dim folder As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                    If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
                    source = folder.TrimEnd("/"c, "\"c) & "\" & source.Substring("|DataDirectory|".Length).TrimStart("/"c, "\"c)
                End If
                Return Global.System.IO.Path.GetFullPath(source.Replace("\"c, Global.System.IO.Path.DirectorySeparatorChar))
            End Get
        End Property

        ''' <summary>
        ''' This stub returns SQLite's version even on a closed connection. The real OleDbConnection
        ''' reports the provider's version and throws InvalidOperationException when the connection
        ''' is closed.
        ''' </summary>
        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Global.Mono.Data.Sqlite.SqliteConnection.SQLiteVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If _inner Is Nothing Then Return ConnectionState.Closed
                Return _inner.State
            End Get
        End Property

        Friend ReadOnly Property Inner As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                If State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
                Return _inner
            End Get
        End Property

        Public Overrides Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataSource
            Try
                ' This stub creates a missing database file from a schema, whereas the real
                ' provider throws OleDbException for a database file that does not exist.
                If Not Global.System.IO.File.Exists(file) Then
                    CreateFromSchema(file)
                End If
                _inner = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & file & ";Default Timeout=10")
                _inner.Open()
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                _inner = Nothing
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Sub

        ' A missing database is made from <name>.sql found beside it or in the program's folder.
        Private Shared Sub CreateFromSchema(ByVal file As String)
            Dim schemaName As String = Global.System.IO.Path.GetFileNameWithoutExtension(file) & ".sql"
            Dim schema As String = Global.System.IO.Path.Combine(Global.System.IO.Path.GetDirectoryName(file), schemaName)
            If Not Global.System.IO.File.Exists(schema) Then schema = Global.System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, schemaName)
            If Not Global.System.IO.File.Exists(schema) Then
                Throw New OleDbException("Could not find file '" & file & "'.", Nothing)
            End If
            Try
                Using creating As New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
                    creating.Open()
                    Using command As Global.Mono.Data.Sqlite.SqliteCommand = creating.CreateCommand()
                        command.CommandText = Global.System.IO.File.ReadAllText(schema)
                        command.ExecuteNonQuery()
                    End Using
                End Using
            Catch
                Global.Mono.Data.Sqlite.SqliteConnection.ClearAllPools()
                Global.System.IO.File.Delete(file)
                Throw
            End Try
        End Sub

        Public Overrides Sub Close()
            If _inner IsNot Nothing Then
                _inner.Close()
                _inner.Dispose()
                _inner = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' This stub refuses transactions with NotSupportedException, whereas the real
        ''' OleDbConnection.BeginTransaction starts one on the open connection.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Global.System.Data.Common.DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As Global.System.Data.Common.DbCommand
            Return New OleDbCommand("", Me)
        End Function
    End Class

    Public Class OleDbParameter
        Inherits Global.System.Data.Common.DbParameter

        Private _oleDbType As OleDbType = OleDbType.VarWChar

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
            ' This stub gives only Integer, Date and byte-array values their own type; any other
            ' value, a Boolean or Double included, stays VarWChar. The real constructor infers the
            ' OleDbType from every value's type.
            If TypeOf value Is Integer Then _oleDbType = OleDbType.Integer
            If TypeOf value Is Date Then _oleDbType = OleDbType.Date
            If TypeOf value Is Byte() Then _oleDbType = OleDbType.LongVarBinary
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection,
                       ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion,
                       ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.ParameterName = parameterName
            _oleDbType = dbType
            Me.Size = size
            Me.Direction = direction
            Me.Precision = precision
            Me.Scale = scale
            Me.SourceColumn = sourceColumn
            Me.SourceVersion = sourceVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            Me.Value = value
        End Sub

        Public Overrides Property DbType As DbType
            Get
                Select Case _oleDbType
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.Date : Return DbType.DateTime
                    Case OleDbType.LongVarBinary : Return DbType.Binary
                    Case Else : Return DbType.String
                End Select
            End Get
            Set(ByVal value As DbType)
                ' This stub turns Int16, Int64 and Byte all into Integer, which reads back as
                ' Int32. The real parameter maps them to SmallInt, BigInt and UnsignedTinyInt and
                ' keeps the DbType that was set.
                Select Case value
                    Case DbType.Int16, DbType.Int32, DbType.Int64, DbType.Byte : _oleDbType = OleDbType.Integer
                    Case DbType.Date, DbType.DateTime : _oleDbType = OleDbType.Date
                    Case DbType.Binary : _oleDbType = OleDbType.LongVarBinary
                    Case Else : _oleDbType = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
            _oleDbType = OleDbType.VarWChar
        End Sub

        ' The value as SQLite gets it: dates as "yyyy-MM-dd HH:mm:ss" text (Access keeps whole
        ' seconds), so that stored dates sort and compare as the same values.
        Friend Function ToSqlite() As Global.Mono.Data.Sqlite.SqliteParameter
            Dim result As New Global.Mono.Data.Sqlite.SqliteParameter()
            If Value Is Nothing OrElse Convert.IsDBNull(Value) Then
                result.Value = DBNull.Value
            ElseIf _oleDbType = OleDbType.Date Then
                result.DbType = DbType.String
                result.Value = Convert.ToDateTime(Value).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            Else
                result.Value = Value
            End If
            Return result
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits Global.System.Data.Common.DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            _items.Add(value)
            Return value
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        ''' <summary>
        ''' This stub adds a null, or a parameter that is already in another collection, without a
        ''' check; the real collection throws ArgumentNullException or ArgumentException.
        ''' </summary>
        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            _items.Add(CType(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overloads Overrides Function Contains(ByVal value As Object) As Boolean
            Return _items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overloads Overrides Function GetParameter(ByVal index As Integer) As Global.System.Data.Common.DbParameter
            Return _items(index)
        End Function

        Protected Overloads Overrides Function GetParameter(ByVal parameterName As String) As Global.System.Data.Common.DbParameter
            Return _items(IndexOf(parameterName))
        End Function

        Public Overloads Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            _items.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal parameterName As String)
            _items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overloads Overrides Sub SetParameter(ByVal index As Integer, ByVal value As Global.System.Data.Common.DbParameter)
            _items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As Global.System.Data.Common.DbParameter)
            _items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits Global.System.Data.Common.DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        ''' <summary>
        ''' This stub stores CommandType but never reads it, so the text always runs as plain SQL;
        ''' the real command also runs StoredProcedure and TableDirect commands.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As Global.System.Data.Common.DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As Global.System.Data.Common.DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Global.System.Data.Common.DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>
        ''' This stub always returns Nothing and drops any value set, unlike the real OleDbCommand,
        ''' which keeps the transaction it is given.
        ''' </summary>
        Protected Overrides Property DbTransaction As Global.System.Data.Common.DbTransaction
            Get
                Return Nothing
            End Get
            Set(ByVal value As Global.System.Data.Common.DbTransaction)
            End Set
        End Property

        ' The SQL goes to SQLite as it is written; the parameters follow in their order.
        Private Function ToSqlite() As Global.Mono.Data.Sqlite.SqliteCommand
            If _connection Is Nothing Then Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized.")
            Dim command As Global.Mono.Data.Sqlite.SqliteCommand = _connection.Inner.CreateCommand()
            command.CommandText = CommandText
            For Each parameter As OleDbParameter In _parameters
                command.Parameters.Add(parameter.ToSqlite())
            Next
            Return command
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Using command As Global.Mono.Data.Sqlite.SqliteCommand = ToSqlite()
                    Return command.ExecuteNonQuery()
                End Using
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Try
                Using command As Global.Mono.Data.Sqlite.SqliteCommand = ToSqlite()
                    Return command.ExecuteScalar()
                End Using
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return CType(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Global.System.Data.Common.DbDataReader
            Try
                Return New OleDbDataReader(ToSqlite().ExecuteReader(behavior))
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        ''' <summary>
        ''' Cancel and Prepare do nothing in this stub; the real command tries to cancel a running
        ''' execution, and its Prepare prepares the statement on the data source.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Global.System.Data.Common.DbParameter
            Return New OleDbParameter()
        End Function
    End Class

    Public Class OleDbDataReader
        Inherits Global.System.Data.Common.DbDataReader

        Private ReadOnly _inner As Global.System.Data.Common.DbDataReader

        Friend Sub New(ByVal inner As Global.System.Data.Common.DbDataReader)
            _inner = inner
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return _inner.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _inner.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _inner.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _inner.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _inner.RecordsAffected
            End Get
        End Property

        Default Public Overloads Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overloads Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        ' The code closes its connection before its reader, which OleDb allows.
        Public Overrides Sub Close()
            Try
                _inner.Close()
            Catch ex As ObjectDisposedException
            End Try
        End Sub

        Public Overrides Function GetSchemaTable() As DataTable
            Return _inner.GetSchemaTable()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return _inner.NextResult()
        End Function

        Public Overrides Function Read() As Boolean
            Return _inner.Read()
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return _inner.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return _inner.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return _inner.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return _inner.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return _inner.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return _inner.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return _inner.GetDouble(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _inner.GetEnumerator()
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return _inner.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return _inner.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return _inner.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return _inner.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return _inner.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return _inner.GetInt64(ordinal)
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return _inner.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return _inner.GetOrdinal(name)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return _inner.GetString(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return _inner.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return _inner.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return _inner.IsDBNull(ordinal)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits Global.System.Data.Common.DbDataAdapter

        Public Sub New()
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

End Namespace
