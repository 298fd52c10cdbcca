' Stand-in for ADO (ADODB) and ADO Extensions (ADOX) over the Access database engine: a connection,
' and a catalog whose tables list their keys (primary and foreign, read from the database) and
' accept a new foreign key, which runs ALTER TABLE ... ADD CONSTRAINT through the OleDb stand-in.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.OleDb
Imports System.Linq

Namespace Global.ADODB

    Friend Enum ConnectOptionEnum
        adConnectUnspecified = -1
        adAsyncConnect = 16
    End Enum

    Friend Class Connection
        Friend Inner As OleDbConnection
        Public Property ConnectionString As String = ""

        ''' <summary>
        ''' The userId, password and options arguments are ignored, and a connection that is already
        ''' open is replaced, where ADO's Open raises an error on an open connection.
        ''' </summary>
        Public Sub Open(Optional connectionString As String = "", Optional userId As String = "", Optional password As String = "",
                        Optional options As Integer = ConnectOptionEnum.adConnectUnspecified)
            If connectionString <> "" Then Me.ConnectionString = connectionString
            Dim c As New OleDbConnection(Me.ConnectionString)
            c.Open()
            Inner = c
        End Sub

        Public Sub Close()
            If Inner Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            Inner.Close()
            Inner = Nothing
        End Sub
    End Class
End Namespace

Namespace Global.ADOX

    Friend Enum KeyTypeEnum
        adKeyPrimary = 1
        adKeyForeign = 2
        adKeyUnique = 3
    End Enum

    Friend Enum RuleEnum
        adRINone = 0
        adRICascade = 1
        adRISetNull = 2
        adRISetDefault = 3
    End Enum

    Friend Enum DataTypeEnum
        adSmallInt = 2
        adInteger = 3
        adSingle = 4
        adDouble = 5
        adCurrency = 6
        adDate = 7
        adBoolean = 11
        adUnsignedTinyInt = 17
        adWChar = 130
        adVarWChar = 202
        adLongVarWChar = 203
        adLongVarBinary = 205
    End Enum

    Friend Class Catalog
        Private _conn As ADODB.Connection

        ''' <summary>An open ADODB.Connection, or a connection string to open one.</summary>
        Public Property ActiveConnection As Object
            Get
                Return _conn
            End Get
            Set(value As Object)
                If TypeOf value Is String Then
                    _conn = New ADODB.Connection()
                    _conn.Open(CStr(value))
                Else
                    _conn = DirectCast(value, ADODB.Connection)
                End If
            End Set
        End Property

        Friend ReadOnly Property Db As OleDbConnection
            Get
                If _conn Is Nothing OrElse _conn.Inner Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
                Return _conn.Inner
            End Get
        End Property

        Public ReadOnly Property Tables As Tables
            Get
                ' Each read builds a fresh list from the database; ADOX caches the collection and
                ' needs Tables.Refresh to show changes.
                Return New Tables(AccessEngine.TableNames(Db.Sqlite).Select(Function(n) New Table With {.Name = n, .Catalog = Me}))
            End Get
        End Property
    End Class

    ''' <summary>Base of the ADOX collections: enumerable, with a default indexer by name or position.</summary>
    Friend Class NamedList(Of T)
        Implements IEnumerable(Of T)
        Protected ReadOnly Items As New List(Of T)
        Private ReadOnly _getName As Func(Of T, String)

        Protected Sub New(getName As Func(Of T, String), Optional items As IEnumerable(Of T) = Nothing)
            _getName = getName
            If items IsNot Nothing Then Me.Items.AddRange(items)
        End Sub

        Default Public ReadOnly Property Item(index As Object) As T
            Get
                If TypeOf index Is String Then
                    For Each x In Items
                        If String.Equals(_getName(x), CStr(index), StringComparison.OrdinalIgnoreCase) Then Return x
                    Next
                ElseIf CInt(index) >= 0 AndAlso CInt(index) < Items.Count Then
                    Return Items(CInt(index))
                End If
                Throw New ArgumentException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return Items.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Friend Class Tables
        Inherits NamedList(Of Table)
        Friend Sub New(items As IEnumerable(Of Table))
            MyBase.New(Function(t) t.Name, items)
        End Sub
    End Class

    Friend Class Table
        Public Property Name As String
        Friend Catalog As Catalog

        ''' <summary>The table's primary key and foreign keys as the database holds them now.</summary>
        Public ReadOnly Property Keys As Keys
            Get
                Dim c = Catalog.Db.Sqlite, list As New List(Of Key)
                Dim pk = AccessEngine.PkCols(c, Name)
                If pk.Count > 0 Then
                    ' The primary key is always named PrimaryKey here, whatever name the database
                    ' gives its constraint, where ADOX reports the real name.
                    Dim k As New Key With {.Name = "PrimaryKey", .Type = KeyTypeEnum.adKeyPrimary}
                    pk.ForEach(Sub(p) k.Columns.Append(p))
                    list.Add(k)
                End If
                ' Only primary and foreign keys are listed; ADOX's Keys also holds unique keys.
                For Each fk In AccessEngine.ForeignKeys(AccessEngine.ReadTable(c, Name))
                    Dim k As New Key With {.Name = fk.Name, .Type = KeyTypeEnum.adKeyForeign, .RelatedTable = fk.RefTable,
                        .DeleteRule = RuleOf(fk.OnDelete), .UpdateRule = RuleOf(fk.OnUpdate)}
                    For i = 0 To fk.Cols.Count - 1
                        k.Columns.Append(fk.Cols(i))
                        If i < fk.RefCols.Count Then k.Columns(i).RelatedColumn = fk.RefCols(i)
                    Next
                    list.Add(k)
                Next
                Return New Keys(Me, list)
            End Get
        End Property

        Private Shared Function RuleOf(sqlRule As String) As RuleEnum
            Select Case sqlRule
                Case "CASCADE" : Return RuleEnum.adRICascade
                Case "SET NULL" : Return RuleEnum.adRISetNull
                Case "SET DEFAULT" : Return RuleEnum.adRISetDefault
            End Select
            Return RuleEnum.adRINone
        End Function
    End Class

    Friend Class Keys
        Inherits NamedList(Of Key)
        Private ReadOnly _table As Table

        Friend Sub New(table As Table, items As IEnumerable(Of Key))
            MyBase.New(Function(k) k.Name, items)
            _table = table
        End Sub

        ''' <summary>Adds the key to the table in the database (ALTER TABLE ... ADD CONSTRAINT).</summary>
        Public Sub Append(key As Key)
            ' Only a Key object is taken here; ADOX's Keys.Append also accepts a key name with
            ' type, column, related table and related column arguments.
            Dim cols = String.Join(", ", key.Columns.Select(Function(c) "[" & c.Name & "]"))
            Dim sql = "ALTER TABLE [" & _table.Name & "] ADD CONSTRAINT [" & key.Name & "] "
            Select Case key.Type
                Case KeyTypeEnum.adKeyPrimary : sql &= "PRIMARY KEY (" & cols & ")"
                Case KeyTypeEnum.adKeyUnique : sql &= "UNIQUE (" & cols & ")"
                Case Else
                    sql &= "FOREIGN KEY (" & cols & ") REFERENCES [" & key.RelatedTable & "] (" &
                        String.Join(", ", key.Columns.Select(Function(c) "[" & c.RelatedColumn & "]")) & ")" &
                        RuleSql("DELETE", key.DeleteRule) & RuleSql("UPDATE", key.UpdateRule)
            End Select
            Using cmd As New OleDbCommand(sql, _table.Catalog.Db)
                cmd.ExecuteNonQuery()
            End Using
            Items.Add(key)
        End Sub

        Private Shared Function RuleSql(action As String, rule As RuleEnum) As String
            Select Case rule
                Case RuleEnum.adRICascade : Return " ON " & action & " CASCADE"
                Case RuleEnum.adRISetNull : Return " ON " & action & " SET NULL"
                Case RuleEnum.adRISetDefault : Return " ON " & action & " SET DEFAULT"
            End Select
            Return ""
        End Function
    End Class

    Friend Class Key
        Public Property Name As String = ""
        Public Property Type As KeyTypeEnum = KeyTypeEnum.adKeyPrimary
        Public Property RelatedTable As String = ""
        Public Property DeleteRule As RuleEnum = RuleEnum.adRINone
        Public Property UpdateRule As RuleEnum = RuleEnum.adRINone
        Public ReadOnly Property Columns As New Columns()
    End Class

    Friend Class Columns
        Inherits NamedList(Of Column)
        Friend Sub New()
            MyBase.New(Function(c) c.Name)
        End Sub
        Public Sub Append(name As String, Optional type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional definedSize As Integer = 0)
            Items.Add(New Column With {.Name = name, .Type = type, .DefinedSize = definedSize})
        End Sub
    End Class

    Friend Class Column
        Public Property Name As String = ""
        Public Property Type As DataTypeEnum = DataTypeEnum.adVarWChar
        Public Property DefinedSize As Integer
        Public Property RelatedColumn As String = ""
    End Class
End Namespace
