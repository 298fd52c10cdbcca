' Stand-in for the Access database engine's OLE DB provider (Microsoft.ACE.OLEDB.12.0 and
' Microsoft.Jet.OLEDB.4.0) as seen through System.Data.OleDb: connection, command, parameters,
' reader, adapter and connection-string builder. Mono's own System.Data.OleDb is not implemented;
' these Friend classes of the same names take its place. The work is done by AccessEngine.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Linq
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Imitates the System.Data.OleDb classes over a SQLite file. OleDbConnection.Open maps Data
    ''' Source through AccessEngine.MapPath and, unless Extended Properties mention Excel, opens the
    ''' file with AccessEngine.Connect. OleDbCommand hands its text, connection and positional
    ''' parameter list to AccessEngine.Execute, which returns an OleDbDataReader holding every row
    ''' at once. GetOleDbSchemaTable goes to AccessEngine.SchemaTable and rewraps a SqliteException
    ''' as an OleDbException. Open must come before schema queries, and Close disposes the SQLite
    ''' connection.
    ''' </summary>
    Friend Class OleDbException
        Inherits DbException
        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Friend NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
        Public Shared ReadOnly Columns As New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Friend Enum OleDbType
        Empty = 0
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        BSTR = 8
        [Boolean] = 11
        [Variant] = 12
        [Decimal] = 14
        TinyInt = 16
        UnsignedTinyInt = 17
        BigInt = 20
        Guid = 72
        Binary = 128
        [Char] = 129
        WChar = 130
        Numeric = 131
        DBDate = 133
        DBTime = 134
        DBTimeStamp = 135
        VarChar = 200
        LongVarChar = 201
        VarWChar = 202
        LongVarWChar = 203
        VarBinary = 204
        LongVarBinary = 205
    End Enum

    Friend Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder
        Public Sub New(Optional connectionString As String = "")
            Me.ConnectionString = connectionString
        End Sub
        Public Property Provider As String
            Get
                Return If(ContainsKey("Provider"), CStr(Me("Provider")), "")
            End Get
            Set(value As String)
                Me("Provider") = value
            End Set
        End Property
        Public Property DataSource As String
            Get
                Return If(ContainsKey("Data Source"), CStr(Me("Data Source")), "")
            End Get
            Set(value As String)
                Me("Data Source") = value
            End Set
        End Property
    End Class

    Friend Class OleDbConnection
        Inherits DbConnection
        Private _connStr As String = ""
        Private _state As ConnectionState = ConnectionState.Closed
        Friend Sqlite As SqliteConnection
        Friend IsWorkbook As Boolean
        Friend FilePath As String

        Public Sub New()
        End Sub
        Public Sub New(connectionString As String)
            _connStr = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connStr
            End Get
            Set(value As String)
                _connStr = If(value, "")
            End Set
        End Property
        Public Overrides ReadOnly Property Database As String = ""
        ''' <summary>
        ''' This is a fixed string whatever file is open, and it is given even while the connection
        ''' is closed. The real property reports the provider's version and throws while the
        ''' connection is closed.
        ''' </summary>
        Public Overrides ReadOnly Property ServerVersion As String = "12.00.0000"
        Public Overrides ReadOnly Property DataSource As String
            Get
                Return New OleDbConnectionStringBuilder(_connStr).DataSource
            End Get
        End Property
        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return _state
            End Get
        End Property

        ''' <summary>Opens the SQLite file at Data Source, or checks the workbook for Excel properties.</summary>
        Public Overrides Sub Open()
            If _state = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim b As New OleDbConnectionStringBuilder(_connStr)
            FilePath = AccessEngine.MapPath(b.DataSource)
            Dim ext = If(b.ContainsKey("Extended Properties"), CStr(b("Extended Properties")), "")
            IsWorkbook = ext.IndexOf("Excel", StringComparison.OrdinalIgnoreCase) >= 0
            ' A workbook connection only checks that the file exists and opens nothing, so Sqlite
            ' stays Nothing. The real provider opens the workbook and can query its sheets.
            If IsWorkbook Then
                If Not IO.File.Exists(FilePath) Then Throw New OleDbException("Could not find file '" & FilePath & "'.")
            Else
                Sqlite = AccessEngine.Connect(FilePath)
            End If
            _state = ConnectionState.Open
        End Sub

        Public Overrides Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
            _state = ConnectionState.Closed
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub
        ''' <summary>
        ''' This always throws, while the real OleDbConnection.BeginTransaction starts a transaction
        ''' on the Access provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException("Transactions are not supported by the Access stand-in.")
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function
        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        ''' <summary>Tables or Columns schema; restrictions are {catalog, schema, table, column/type}.</summary>
        Public Function GetOleDbSchemaTable(schema As Guid, restrictions As Object()) As DataTable
            ' This throws for workbook connections, unlike the real provider, whose Tables schema
            ' lists a workbook's sheets.
            If _state <> ConnectionState.Open OrElse IsWorkbook Then Throw New InvalidOperationException("GetOleDbSchemaTable requires an open database connection.")
            Try
                Return AccessEngine.SchemaTable(Sqlite, schema, restrictions)
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
    End Class

    Friend Class OleDbParameter
        Inherits DbParameter
        Public Property OleDbType As OleDbType = OleDbType.VarWChar

        Public Sub New()
        End Sub
        Public Sub New(name As String, value As Object)
            ParameterName = name
            ' Setting Value does not set OleDbType or DbType here, so they stay VarWChar and
            ' String. The real OleDbParameter infers both from the value's type.
            Me.Value = value
        End Sub
        Public Sub New(name As String, type As OleDbType, Optional size As Integer = 0)
            ParameterName = name
            OleDbType = type
            Me.Size = size
        End Sub

        Public Overrides Property Value As Object
        Public Overrides Property Size As Integer
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Sub ResetDbType()
            DbType = DbType.String
        End Sub
    End Class

    ''' <summary>Parameters bind by position: their names are never looked at.</summary>
    Friend Class OleDbParameterCollection
        Inherits DbParameterCollection
        Friend ReadOnly List As New List(Of OleDbParameter)

        Public Function AddWithValue(name As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function
        Public Overloads Function Add(p As OleDbParameter) As OleDbParameter
            List.Add(p)
            Return p
        End Function
        Public Overloads Function Add(name As String, type As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, type))
        End Function
        Public Overloads Function Add(name As String, type As OleDbType, size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(name, type, size))
        End Function
        Public Overloads Overrides Function Add(value As Object) As Integer
            List.Add(DirectCast(value, OleDbParameter))
            Return List.Count - 1
        End Function
        Default Public Shadows ReadOnly Property Item(index As Integer) As OleDbParameter
            Get
                Return List(index)
            End Get
        End Property
        Default Public Shadows ReadOnly Property Item(name As String) As OleDbParameter
            Get
                ' An unknown name gives IndexOf -1 and so an ArgumentOutOfRangeException from the
                ' list, where the real collection throws IndexOutOfRangeException.
                Return List(IndexOf(name))
            End Get
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return List
            End Get
        End Property
        Public Overrides Sub AddRange(values As Array)
            For Each v In values
                Add(v)
            Next
        End Sub
        Public Overrides Sub Clear()
            List.Clear()
        End Sub
        Public Overloads Overrides Function Contains(value As Object) As Boolean
            Return List.Contains(TryCast(value, OleDbParameter))
        End Function
        Public Overloads Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(List, ICollection).CopyTo(array, index)
        End Sub
        Public Overrides Function GetEnumerator() As IEnumerator
            Return List.GetEnumerator()
        End Function
        Public Overloads Overrides Function IndexOf(value As Object) As Integer
            Return List.IndexOf(TryCast(value, OleDbParameter))
        End Function
        Public Overloads Overrides Function IndexOf(parameterName As String) As Integer
            Return List.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function
        Public Overrides Sub Insert(index As Integer, value As Object)
            List.Insert(index, DirectCast(value, OleDbParameter))
        End Sub
        Public Overrides Sub Remove(value As Object)
            List.Remove(TryCast(value, OleDbParameter))
        End Sub
        Public Overloads Overrides Sub RemoveAt(index As Integer)
            List.RemoveAt(index)
        End Sub
        Public Overloads Overrides Sub RemoveAt(parameterName As String)
            List.RemoveAt(IndexOf(parameterName))
        End Sub
        Protected Overloads Overrides Function GetParameter(index As Integer) As DbParameter
            Return List(index)
        End Function
        Protected Overloads Overrides Function GetParameter(parameterName As String) As DbParameter
            Return List(IndexOf(parameterName))
        End Function
        Protected Overloads Overrides Sub SetParameter(index As Integer, value As DbParameter)
            List(index) = DirectCast(value, OleDbParameter)
        End Sub
        Protected Overloads Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            List(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

    Friend Class OleDbCommand
        Inherits DbCommand

        Public Sub New()
        End Sub
        Public Sub New(sql As String)
            CommandText = sql
        End Sub
        Public Sub New(sql As String, connection As OleDbConnection)
            CommandText = sql
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' This is kept but never passed to AccessEngine.Execute, so unlike the real command no
        ''' timeout applies.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection As OleDbConnection
        Public Shadows ReadOnly Property Parameters As New OleDbParameterCollection()
        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(value As DbConnection)
                Connection = DirectCast(value, OleDbConnection)
            End Set
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return Parameters
            End Get
        End Property

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function
        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Dim r = AccessEngine.Execute(Connection, CommandText, Parameters.List)
            If (behavior And CommandBehavior.CloseConnection) <> 0 Then r.CloseOnClose = Connection
            Return r
        End Function
        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function
        Public Overrides Function ExecuteNonQuery() As Integer
            Return ExecuteReader().RecordsAffected
        End Function
        Public Overrides Function ExecuteScalar() As Object
            Dim r = ExecuteReader()
            Return If(r.Read() AndAlso r.FieldCount > 0, r.GetValue(0), Nothing)
        End Function
        Public Overrides Sub Cancel()
        End Sub
        Public Overrides Sub Prepare()
        End Sub
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function
    End Class

    ''' <summary>A reader over rows already read in full, so no lock stays on the file.</summary>
    Friend Class OleDbDataReader
        Inherits DbDataReader
        Private ReadOnly _names As String()
        Private ReadOnly _types As Type()
        Private ReadOnly _rows As List(Of Object())
        Private ReadOnly _affected As Integer
        Private _pos As Integer = -1
        Private _closed As Boolean
        Friend CloseOnClose As OleDbConnection

        ''' <summary>Each column's type is its kind when every value has it, the values' own type when
        ''' the kind is unknown, otherwise Object.</summary>
        Friend Sub New(names As String(), kinds As Type(), rows As List(Of Object()), recordsAffected As Integer)
            _names = names
            _rows = rows
            _affected = recordsAffected
            ReDim _types(names.Length - 1)
            For i = 0 To names.Length - 1
                Dim t = If(kinds Is Nothing, Nothing, kinds(i))
                For Each vals In rows
                    If TypeOf vals(i) Is DBNull Then Continue For
                    If t Is Nothing Then
                        t = vals(i).GetType()
                    ElseIf vals(i).GetType() IsNot t Then
                        t = GetType(Object)
                    End If
                Next
                _types(i) = If(t, GetType(String))
            Next
        End Sub

        Private ReadOnly Property Row As Object()
            Get
                If _closed OrElse _pos < 0 OrElse _pos >= _rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
                Return _rows(_pos)
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            If _closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If _pos < _rows.Count Then _pos += 1
            Return _pos < _rows.Count
        End Function
        Public Overrides Sub Close()
            _closed = True
            If CloseOnClose IsNot Nothing Then CloseOnClose.Close()
        End Sub
        Public Overrides Function NextResult() As Boolean
            Return False
        End Function
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _affected
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rows.Count > 0
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property
        Public Overrides ReadOnly Property Depth As Integer = 0
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _names.Length
            End Get
        End Property
        Public Overrides Function GetName(ordinal As Integer) As String
            Return _names(ordinal)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Dim i = Array.FindIndex(_names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function
        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return _types(ordinal)
        End Function
        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            ' This gives the .NET type's name, such as Int32, where the real reader gives the
            ' provider's type name, such as DBTYPE_I4.
            Return _types(ordinal).Name
        End Function
        Public Overrides Function GetSchemaTable() As DataTable
            ' This returns Nothing instead of the DataTable of column metadata that the real
            ' reader returns.
            Return Nothing
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property
        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return Row(ordinal)
        End Function
        Public Overrides Function GetValues(values As Object()) As Integer
            Dim n = Math.Min(values.Length, _names.Length)
            Array.Copy(Row, values, n)
            Return n
        End Function
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf Row(ordinal) Is DBNull
        End Function
        ''' <summary>
        ''' These getters convert with CStr, CInt and the like, so a stored "12" reads as 12 through
        ''' GetInt32. The real reader casts without converting and throws InvalidCastException when
        ''' the stored type differs.
        ''' </summary>
        Public Overrides Function GetString(ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function
        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function
        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function
        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function
        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function
        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function
        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function
        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function
        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function
        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function
        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            ' This parses the value's text, where the real reader needs a stored Guid.
            Return New Guid(GetValue(ordinal).ToString())
        End Function
        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer As Byte(), bufferOffset As Integer, length As Integer) As Long
            Dim b = DirectCast(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function
        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer As Char(), bufferOffset As Integer, length As Integer) As Long
            Dim s = GetString(ordinal)
            If buffer Is Nothing Then Return s.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function
    End Class

    Friend Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub
        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub
        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub
        Public Sub New(selectCommandText As String, selectConnectionString As String)
            Me.SelectCommand = New OleDbCommand(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
    End Class
End Namespace
