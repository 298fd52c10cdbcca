' Stand-in for the Access database engine itself (ACE 12.0 / Jet 4.0): keeps each database as an
' SQLite file, maps drive paths, translates the Access SQL the program sends (True/False, #dates#,
' ? parameters, Access types, ALTER TABLE forms SQLite lacks) and types values as Access gives them.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>A table's CREATE statement cut into its column and constraint items.</summary>
    Friend Class AccessTableDef
        Public Name As String
        Public Items As List(Of String)
        Public Tail As String
    End Class

    ''' <summary>A foreign key read back from a CREATE statement.</summary>
    Friend Class AccessForeignKey
        Public Name As String
        Public Cols As List(Of String)
        Public RefTable As String
        Public RefCols As List(Of String)
        Public OnDelete As String
        Public OnUpdate As String
    End Class

    Friend NotInheritable Class AccessEngine
        ' A name as Access or SQLite writes it: [name], "name", `name` or a bare word.
        Friend Const NAME_RE As String = "(?:\[[^\]]+\]|""[^""]+""|`[^`]+`|[\w$]+)"
        Private Const OPTS As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Private Shared ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF",
            "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm"}
        Private Shared ReadOnly LiteralFormats As String() = {"M/d/yyyy", "M/d/yyyy H:mm:ss", "M/d/yyyy h:mm:ss tt", "M/d/yyyy H:mm",
            "M/d/yyyy h:mm tt", "yyyy-MM-dd", "yyyy-MM-dd H:mm:ss", "M/d/yy"}

        Shared Sub New()
            ' On Mono this loads Debian's libsqlite3 through the "sqlite3" dllmap in /etc/mono/config.
            SQLitePCL.Batteries_V2.Init()
        End Sub

        ''' <summary>Maps a drive path (C:\x or C:/x) to ROOT/C/x; a backslash is a folder separator.</summary>
        Friend Shared Function MapPath(path As String) As String
            Dim p = If(path, "").Trim().Replace("\"c, "/"c)
            Dim m = Regex.Match(p, "^([A-Za-z]):/*(.*)$")
            If Not m.Success Then Return p
            Dim root = Environment.GetEnvironmentVariable("ACCESS_DRIVE_ROOT")
            If String.IsNullOrEmpty(root) Then root = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "drives")
            Return root.TrimEnd("/"c) & "/" & m.Groups(1).Value.ToUpperInvariant() & "/" & m.Groups(2).Value
        End Function

        Friend Shared Function Connect(path As String) As SqliteConnection
            If Not File.Exists(path) Then Throw New OleDbException("Could not find file '" & path & "'.")
            Dim b As New SqliteConnectionStringBuilder With {.DataSource = path, .Mode = SqliteOpenMode.ReadWrite, .Pooling = False}
            Dim c As New SqliteConnection(b.ToString())
            c.Open()
            ' Access ignores the case of every letter, accented ones too (SQLite's NOCASE only ASCII).
            c.CreateCollation("NOCASE", Function(x As String, y As String) String.Compare(x, y, StringComparison.OrdinalIgnoreCase))
            Exec(c, "PRAGMA foreign_keys = ON")
            Return c
        End Function

        ' ---------- small helpers over SQLite ----------

        Friend Shared Function Query(c As SqliteConnection, sql As String, ParamArray args As Object()) As List(Of Object())
            Dim rows As New List(Of Object())
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                For k = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@a" & k, args(k))
                Next
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim vals(r.FieldCount - 1) As Object
                        r.GetValues(vals)
                        rows.Add(vals)
                    End While
                End Using
            End Using
            Return rows
        End Function

        Friend Shared Sub Exec(c As SqliteConnection, sql As String)
            Query(c, sql)
        End Sub

        Private Shared Sub InTransaction(c As SqliteConnection, work As Action)
            Exec(c, "BEGIN")
            Try
                work()
                Exec(c, "COMMIT")
            Catch
                Try
                    Exec(c, "ROLLBACK")
                Catch
                End Try
                Throw
            End Try
        End Sub

        Friend Shared Function Unquote(s As String) As String
            s = If(s, "").Trim()
            If s.Length >= 2 AndAlso "[""`".IndexOf(s(0)) >= 0 Then Return s.Substring(1, s.Length - 2)
            Return s
        End Function

        Private Shared Function Q(name As String) As String
            Return "[" & Unquote(name) & "]"
        End Function

        Private Shared Function Same(a As String, b As String) As Boolean
            Return String.Equals(Unquote(a), Unquote(b), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function SplitNames(s As String) As List(Of String)
            Return If(s, "").Split(","c).Select(Function(x) Unquote(x)).Where(Function(x) x <> "").ToList()
        End Function

        Friend Shared Function TableNames(c As SqliteConnection) As List(Of String)
            Return Query(c, "SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite\_%' ESCAPE '\' ORDER BY name").
                Select(Function(r) CStr(r(0))).ToList()
        End Function

        Friend Shared Function ColumnNames(c As SqliteConnection, table As String) As List(Of String)
            Return Query(c, "SELECT name FROM pragma_table_info(@a0)", table).Select(Function(r) CStr(r(0))).ToList()
        End Function

        ''' <summary>Splits on top-level commas, skipping quotes, brackets, parentheses and -- comments.</summary>
        Friend Shared Function SplitTop(s As String) As List(Of String)
            Dim items As New List(Of String), sb As New StringBuilder, depth = 0, i = 0
            While i < s.Length
                Dim ch = s(i)
                If "'""[`".IndexOf(ch) >= 0 Then
                    Dim j = s.IndexOf(If(ch = "["c, "]"c, ch), i + 1)
                    If j < 0 Then j = s.Length - 1
                    sb.Append(s, i, j - i + 1)
                    i = j + 1
                    Continue While
                ElseIf ch = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
                    Dim j = s.IndexOf(ControlChars.Lf, i)
                    i = If(j < 0, s.Length, j)
                    Continue While
                ElseIf ch = "("c Then
                    depth += 1
                ElseIf ch = ")"c Then
                    depth -= 1
                ElseIf ch = ","c AndAlso depth = 0 Then
                    items.Add(sb.ToString().Trim())
                    sb.Clear()
                    i += 1
                    Continue While
                End If
                sb.Append(ch)
                i += 1
            End While
            If sb.ToString().Trim() <> "" Then items.Add(sb.ToString().Trim())
            Return items
        End Function

        ' ---------- Access SQL to SQLite ----------

        ''' <summary>True/False, #dates#, ? and @names (numbered by position) and a trailing ';'.</summary>
        Friend Shared Function Translate(sql As String, ByRef paramCount As Integer) As String
            Dim sb As New StringBuilder, i = 0
            paramCount = 0
            While i < sql.Length
                Dim ch = sql(i)
                If "'""[`".IndexOf(ch) >= 0 Then
                    Dim close = If(ch = "["c, "]"c, ch), j = i + 1
                    Do
                        j = sql.IndexOf(close, j)
                        If j < 0 Then j = sql.Length - 1 : Exit Do
                        If close <> "]"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = close Then j += 2 Else Exit Do
                    Loop
                    sb.Append(sql, i, j - i + 1)
                    i = j + 1
                ElseIf ch = "#"c Then
                    Dim j = sql.IndexOf("#"c, i + 1), d As Date
                    If j > i AndAlso Date.TryParseExact(sql.Substring(i + 1, j - i - 1).Trim(), LiteralFormats, Inv, DateTimeStyles.None, d) Then
                        sb.Append("'" & d.ToString("yyyy-MM-dd HH:mm:ss", Inv) & "'")
                        i = j + 1
                    Else
                        sb.Append(ch)
                        i += 1
                    End If
                ElseIf ch = "?"c OrElse ch = "@"c Then
                    Dim j = i + 1
                    If ch = "@"c Then
                        While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                            j += 1
                        End While
                    End If
                    If ch = "@"c AndAlso j = i + 1 Then
                        sb.Append(ch)
                    Else
                        paramCount += 1
                        sb.Append("@p" & paramCount)
                    End If
                    i = j
                ElseIf Char.IsLetterOrDigit(ch) OrElse ch = "_"c Then
                    Dim j = i
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c)
                        j += 1
                    End While
                    Dim word = sql.Substring(i, j - i)
                    sb.Append(If(word.Equals("TRUE", StringComparison.OrdinalIgnoreCase), "1",
                              If(word.Equals("FALSE", StringComparison.OrdinalIgnoreCase), "0", word)))
                    i = j
                Else
                    sb.Append(ch)
                    i += 1
                End If
            End While
            Return sb.ToString().Trim().TrimEnd(";"c).TrimEnd()
        End Function

        ''' <summary>One column definition: Access type names made SQLite-friendly, text made NOCASE.</summary>
        Friend Shared Function TranslateColumnDef(def As String, tableHasPk As Boolean) As String
            Dim m = Regex.Match(def, "^\s*(?<n>" & NAME_RE & ")\s*(?<t>[A-Za-z_]+)?(?<s>\s*\([^)]*\))?(?<x>.*)$", OPTS)
            If Not m.Success OrElse Not m.Groups("t").Success Then Return def
            Dim typ = m.Groups("t").Value, size = m.Groups("s").Value, tail = m.Groups("x").Value
            Select Case typ.ToUpperInvariant()
                Case "COUNTER", "AUTOINCREMENT"
                    size = ""
                    If tableHasPk Then
                        ' In this stub, a COUNTER or AUTOINCREMENT column in a table that already
                        ' declares its own primary key becomes a plain INTEGER and gets no value
                        ' of its own on insert. In Access, such a column always numbers itself.
                        typ = "INTEGER"
                    Else
                        typ = "INTEGER PRIMARY KEY AUTOINCREMENT"
                        tail = Regex.Replace(tail, "(CONSTRAINT\s+" & NAME_RE & "\s+)?PRIMARY\s+KEY", "", OPTS)
                    End If
                Case "MEMO", "NOTE"
                    typ = "LONGTEXT"
            End Select
            If KindOf(typ) Is GetType(String) AndAlso Not Regex.IsMatch(tail, "\bCOLLATE\b", OPTS) Then tail = " COLLATE NOCASE" & tail
            Return m.Groups("n").Value & " " & typ & size & tail
        End Function

        Private Shared Function HasTablePk(items As List(Of String)) As Boolean
            Return items.Any(Function(x) Regex.IsMatch(x, "^(CONSTRAINT\s+" & NAME_RE & "\s+)?PRIMARY\s+KEY", OPTS))
        End Function

        Private Shared Function IsConstraintItem(item As String) As Boolean
            Return Regex.IsMatch(item, "^(CONSTRAINT|PRIMARY|FOREIGN|UNIQUE|CHECK)\b", OPTS)
        End Function

        Friend Shared Function ColName(item As String) As String
            If IsConstraintItem(item) Then Return Nothing
            Return Unquote(Regex.Match(item, "^\s*" & NAME_RE).Value)
        End Function

        ''' <summary>Runs a command's text on its connection and returns all its rows, typed as Access does.</summary>
        Friend Shared Function Execute(conn As OleDbConnection, text As String, params As IList(Of OleDbParameter)) As OleDbDataReader
            If conn Is Nothing OrElse conn.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command requires an open and available Connection.")
            End If
            If conn.IsWorkbook Then Return AccessWorkbook.ReadSheet(conn.FilePath, text)
            Dim c = conn.Sqlite, n As Integer
            Try
                Dim sql = Translate(text, n)
                Dim m = Regex.Match(sql, "^ALTER\s+TABLE\s+(?<t>" & NAME_RE & ")\s+(?<r>.*)$", OPTS)
                If m.Success AndAlso AlterTable(c, Unquote(m.Groups("t").Value), m.Groups("r").Value.Trim()) Then
                    Return New OleDbDataReader(New String() {}, New Type() {}, New List(Of Object()), 0)
                End If
                m = Regex.Match(sql, "^(?<h>CREATE\s+TABLE\s+[^(]+?)\s*\((?<b>.*)\)(?<x>[^)]*)$", OPTS)
                If m.Success Then
                    Dim items = SplitTop(m.Groups("b").Value), pk = HasTablePk(items)
                    sql = m.Groups("h").Value & " (" & String.Join(", ", items.Select(Function(x) If(IsConstraintItem(x), x, TranslateColumnDef(x, pk)))) & ")" & m.Groups("x").Value
                End If
                If params.Count < n Then Throw New OleDbException("No value given for one or more required parameters.")
                Using cmd = c.CreateCommand()
                    cmd.CommandText = sql
                    For k = 1 To n
                        cmd.Parameters.AddWithValue("@p" & k, ToStored(params(k - 1).Value))
                    Next
                    Using r = cmd.ExecuteReader()
                        Return Buffer(r, c, sql)
                    End Using
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        ''' <summary>A parameter value as it is stored: dates as text, Booleans as 1/0, Nothing as NULL.</summary>
        Private Shared Function ToStored(v As Object) As Object
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Inv)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v)
            If TypeOf v Is Char Then Return v.ToString()
            Return v
        End Function

        ''' <summary>Reads all rows. Declared columns take their type's kind; expressions keep SQLite's
        ''' values, Int64 as Int32 when they all fit, integers as Double when the column mixes them.</summary>
        Private Shared Function Buffer(r As SqliteDataReader, c As SqliteConnection, sql As String) As OleDbDataReader
            Dim n = r.FieldCount, names(n - 1) As String, kinds(n - 1) As Type, rows As New List(Of Object())
            If n > 0 Then
                ' The declared types come from a second prepare: the reader only reports them per value.
                Dim stmt As SQLitePCL.sqlite3_stmt = Nothing, rest As String = Nothing
                If SQLitePCL.raw.sqlite3_prepare_v2(c.Handle, sql, stmt, rest) = 0 Then
                    For i = 0 To Math.Min(n, SQLitePCL.raw.sqlite3_column_count(stmt)) - 1
                        kinds(i) = KindOf(SQLitePCL.raw.sqlite3_column_decltype(stmt, i).utf8_to_string())
                    Next
                    stmt.Dispose()
                End If
            End If
            For i = 0 To n - 1
                names(i) = r.GetName(i)
            Next
            While r.Read()
                Dim vals(n - 1) As Object
                For i = 0 To n - 1
                    vals(i) = ToKind(r.GetValue(i), kinds(i))
                Next
                rows.Add(vals)
            End While
            For i = 0 To n - 1
                Dim k = i
                If kinds(k) IsNot Nothing Then Continue For
                If rows.Any(Function(v) TypeOf v(k) Is Double) Then
                    rows.ForEach(Sub(v) If TypeOf v(k) Is Integer OrElse TypeOf v(k) Is Long Then v(k) = Convert.ToDouble(v(k)))
                ElseIf rows.Any(Function(v) TypeOf v(k) Is Long) Then
                    rows.ForEach(Sub(v) If TypeOf v(k) Is Integer Then v(k) = CLng(v(k)))
                End If
            Next
            Return New OleDbDataReader(names, kinds, rows, r.RecordsAffected)
        End Function

        ''' <summary>The .NET type Access gives a declared column type; Nothing when unknown.</summary>
        Friend Shared Function KindOf(decl As String) As Type
            Dim u = If(decl, "").Trim().ToUpperInvariant()
            If u = "" Then Return Nothing
            u = u.Split("("c, " "c)(0)
            Select Case u
                Case "DATETIME", "DATE", "TIME", "TIMESTAMP" : Return GetType(Date)
                Case "YESNO", "BIT", "BOOLEAN", "LOGICAL", "BOOL" : Return GetType(Boolean)
                ' In this stub, SINGLE and REAL read back as Double, and so do CURRENCY, MONEY,
                ' DECIMAL and NUMERIC. Access through OleDb gives Single for the first two and
                ' Decimal for the others.
                Case "DOUBLE", "FLOAT", "REAL", "SINGLE", "CURRENCY", "MONEY", "DECIMAL", "NUMERIC", "NUMBER" : Return GetType(Double)
                ' In this stub, BYTE, SMALLINT and SHORT read back as Integer. Access through
                ' OleDb gives Byte for a BYTE column and Int16 for a SMALLINT or SHORT one.
                Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT", "SMALLINT", "BYTE", "SHORT", "TINYINT", "BIGINT" : Return GetType(Integer)
                Case "TEXT", "VARCHAR", "CHAR", "MEMO", "LONGTEXT", "NVARCHAR", "NCHAR", "STRING", "CHARACTER", "NOTE", "CLOB" : Return GetType(String)
                Case "OLEOBJECT", "LONGBINARY", "BINARY", "IMAGE", "BLOB", "VARBINARY", "GENERAL" : Return GetType(Byte())
            End Select
            If u.Contains("CHAR") OrElse u.Contains("TEXT") Then Return GetType(String)
            If u.Contains("INT") Then Return GetType(Integer)
            Return Nothing
        End Function

        Friend Shared Function ParseDate(s As String) As Date
            Dim d As Date
            If Date.TryParseExact(s.Trim(), DateFormats, Inv, DateTimeStyles.None, d) Then Return d
            Return Date.Parse(s, Inv)
        End Function

        ''' <summary>Converts an SQLite value to the column's kind; a value that does not convert stays as it is.</summary>
        Private Shared Function ToKind(v As Object, kind As Type) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Try
                If kind Is Nothing Then
                    If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
                    Return v
                ElseIf kind Is GetType(Date) Then
                    If TypeOf v Is String Then Return ParseDate(CStr(v))
                    Return Date.FromOADate(Convert.ToDouble(v))
                ElseIf kind Is GetType(Boolean) Then
                    Dim b As Boolean
                    If TypeOf v Is String AndAlso Boolean.TryParse(CStr(v), b) Then Return b
                    Return Convert.ToDouble(v, Inv) <> 0
                ElseIf kind Is GetType(Byte()) Then
                    If TypeOf v Is String Then Return Encoding.UTF8.GetBytes(CStr(v))
                    Return v
                End If
                Return Convert.ChangeType(v, kind, Inv)
            Catch
                Return v
            End Try
        End Function

        ' ---------- ALTER TABLE ----------

        ''' <summary>Handles the ALTER TABLE forms SQLite lacks; False leaves the statement to SQLite.</summary>
        Private Shared Function AlterTable(c As SqliteConnection, table As String, rest As String) As Boolean
            Dim m = Regex.Match(rest, "^ALTER\s+COLUMN\s+(?<c>" & NAME_RE & ")\s+(?<d>.+)$", OPTS)
            If m.Success Then
                AlterColumn(c, table, Unquote(m.Groups("c").Value), m.Groups("d").Value)
                Return True
            End If
            m = Regex.Match(rest, "^ADD\s+CONSTRAINT\s+(?<n>" & NAME_RE & ")\s+(?<d>.+)$", OPTS)
            If m.Success Then
                AddConstraint(c, table, Unquote(m.Groups("n").Value), m.Groups("d").Value)
                Return True
            End If
            m = Regex.Match(rest, "^DROP\s+CONSTRAINT\s+(?<n>" & NAME_RE & ")$", OPTS)
            If m.Success Then
                DropConstraint(c, table, Unquote(m.Groups("n").Value))
                Return True
            End If
            m = Regex.Match(rest, "^ADD\s+(COLUMN\s+)?(?<d>.+)$", OPTS)
            If m.Success Then
                InTransaction(c, Sub()
                                     For Each def In SplitTop(m.Groups("d").Value)
                                         Exec(c, "ALTER TABLE " & Q(table) & " ADD COLUMN " & TranslateColumnDef(def, True))
                                     Next
                                 End Sub)
                Return True
            End If
            Return False
        End Function

        Friend Shared Function ReadTable(c As SqliteConnection, table As String) As AccessTableDef
            Dim rows = Query(c, "SELECT name, sql FROM sqlite_master WHERE type = 'table' AND name = @a0 COLLATE NOCASE", Unquote(table))
            If rows.Count = 0 Then Throw New OleDbException("no such table: " & Unquote(table))
            Dim sql = CStr(rows(0)(1)), a = sql.IndexOf("("c), b = sql.LastIndexOf(")"c)
            Return New AccessTableDef With {.Name = CStr(rows(0)(0)), .Items = SplitTop(sql.Substring(a + 1, b - a - 1)), .Tail = sql.Substring(b + 1)}
        End Function

        Friend Shared Function ForeignKeys(td As AccessTableDef) As List(Of AccessForeignKey)
            Dim list As New List(Of AccessForeignKey)
            Dim refs = "REFERENCES\s+(?<t>" & NAME_RE & ")\s*(?:\((?<r>[^)]*)\))?(?<x>.*)$"
            For Each item In td.Items
                Dim col = ColName(item), m As Match
                If col Is Nothing Then
                    m = Regex.Match(item, "^(?:CONSTRAINT\s+(?<n>" & NAME_RE & ")\s+)?FOREIGN\s+KEY\s*\((?<c>[^)]*)\)\s*" & refs, OPTS)
                Else
                    m = Regex.Match(item, "(?:CONSTRAINT\s+(?<n>" & NAME_RE & ")\s+)?" & refs, OPTS)
                End If
                If Not m.Success Then Continue For
                Dim fk As New AccessForeignKey With {.RefTable = Unquote(m.Groups("t").Value),
                    .Cols = If(col Is Nothing, SplitNames(m.Groups("c").Value), New List(Of String) From {col}),
                    .RefCols = SplitNames(m.Groups("r").Value), .OnDelete = RuleOf(m.Groups("x").Value, "DELETE"), .OnUpdate = RuleOf(m.Groups("x").Value, "UPDATE")}
                fk.Name = If(m.Groups("n").Success, Unquote(m.Groups("n").Value), fk.RefTable & td.Name)
                list.Add(fk)
            Next
            Return list
        End Function

        Private Shared Function RuleOf(text As String, action As String) As String
            Dim m = Regex.Match(text, "ON\s+" & action & "\s+(CASCADE|SET\s+NULL|SET\s+DEFAULT)", OPTS)
            Return If(m.Success, Regex.Replace(m.Groups(1).Value.ToUpperInvariant(), "\s+", " "), "")
        End Function

        Friend Shared Function PkCols(c As SqliteConnection, table As String) As List(Of String)
            Return Query(c, "SELECT name FROM pragma_table_info(@a0) WHERE pk > 0 ORDER BY pk", table).Select(Function(r) CStr(r(0))).ToList()
        End Function

        ''' <summary>True when the column is a foreign key's child column or the column a foreign key references.</summary>
        Private Shared Function InRelation(c As SqliteConnection, td As AccessTableDef, col As String) As Boolean
            If ForeignKeys(td).Any(Function(fk) fk.Cols.Any(Function(x) Same(x, col))) Then Return True
            Dim pk = PkCols(c, td.Name)
            For Each t In TableNames(c)
                For Each fk In ForeignKeys(ReadTable(c, t))
                    If Same(fk.RefTable, td.Name) AndAlso (fk.RefCols.Any(Function(x) Same(x, col)) OrElse
                        (fk.RefCols.Count = 0 AndAlso pk.Any(Function(x) Same(x, col)))) Then Return True
                Next
            Next
            Return False
        End Function

        Private Shared Sub AlterColumn(c As SqliteConnection, table As String, col As String, spec As String)
            Dim td = ReadTable(c, table)
            Dim idx = td.Items.FindIndex(Function(x) Same(If(ColName(x), ""), col))
            If idx < 0 Then Throw New OleDbException("no such column: " & col)
            If InRelation(c, td, col) Then
                Throw New OleDbException("Cannot change field '" & col & "'. It is part of one or more relationships.")
            End If
            Dim old = Regex.Match(td.Items(idx), "^\s*(?<n>" & NAME_RE & ")\s*(?<t>[A-Za-z_]+)?(?<s>\s*\([^)]*\))?(?<x>.*)$", OPTS)
            Dim tail = Regex.Replace(old.Groups("x").Value, "\s*COLLATE\s+\w+", "", OPTS)
            td.Items(idx) = TranslateColumnDef(old.Groups("n").Value & " " & spec.Trim() & tail, True)
            Rebuild(c, td)
        End Sub

        Private Shared Sub AddConstraint(c As SqliteConnection, table As String, name As String, body As String)
            Dim td = ReadTable(c, table)
            For Each r In Query(c, "SELECT sql FROM sqlite_master WHERE sql IS NOT NULL")
                For Each m As Match In Regex.Matches(CStr(r(0)), "\bCONSTRAINT\s+(" & NAME_RE & ")", OPTS)
                    If Same(m.Groups(1).Value, name) Then Throw New OleDbException("A constraint named '" & name & "' already exists.")
                Next
            Next
            Dim fm = Regex.Match(body, "^FOREIGN\s+KEY\s*\((?<c>[^)]*)\)\s*REFERENCES\s+(?<t>" & NAME_RE & ")\s*(?:\((?<r>[^)]*)\))?", OPTS)
            If fm.Success Then
                Dim parent = ReadTable(c, fm.Groups("t").Value), pcols = ColumnNames(c, parent.Name)
                For Each rc In SplitNames(fm.Groups("r").Value)
                    If Not pcols.Any(Function(x) Same(x, rc)) Then Throw New OleDbException("no such column: " & parent.Name & "." & rc)
                Next
            End If
            td.Items.Add("CONSTRAINT " & Q(name) & " " & body.Trim())
            Rebuild(c, td)
        End Sub

        Private Shared Sub DropConstraint(c As SqliteConnection, table As String, name As String)
            Dim td = ReadTable(c, table)
            Dim idx = td.Items.FindIndex(Function(x)
                                             Dim m = Regex.Match(x, "^CONSTRAINT\s+(" & NAME_RE & ")", OPTS)
                                             Return m.Success AndAlso Same(m.Groups(1).Value, name)
                                         End Function)
            If idx < 0 Then Throw New OleDbException("CHECK constraint '" & name & "' does not exist.")
            td.Items.RemoveAt(idx)
            Rebuild(c, td)
        End Sub

        ''' <summary>Re-creates a table from its (changed) items, keeping its rows, indexes and triggers.</summary>
        Private Shared Sub Rebuild(c As SqliteConnection, td As AccessTableDef)
            Const TMP As String = "[ae_rebuild_tmp]"
            Dim oldCols = ColumnNames(c, td.Name)
            Dim aux = Query(c, "SELECT sql FROM sqlite_master WHERE type IN ('index', 'trigger') AND tbl_name = @a0 COLLATE NOCASE AND sql IS NOT NULL", td.Name)
            Exec(c, "PRAGMA foreign_keys = OFF")
            Exec(c, "PRAGMA legacy_alter_table = ON")
            Try
                InTransaction(c, Sub()
                                     Exec(c, "CREATE TABLE " & TMP & " (" & String.Join(", ", td.Items) & ")" & td.Tail)
                                     Dim newCols = ColumnNames(c, Unquote(TMP))
                                     Dim list = String.Join(", ", oldCols.Where(Function(x) newCols.Any(Function(y) Same(x, y))).Select(Function(x) Q(x)))
                                     Exec(c, "INSERT INTO " & TMP & " (" & list & ") SELECT " & list & " FROM " & Q(td.Name))
                                     Exec(c, "DROP TABLE " & Q(td.Name))
                                     Exec(c, "ALTER TABLE " & TMP & " RENAME TO " & Q(td.Name))
                                     For Each r In aux
                                         Exec(c, CStr(r(0)))
                                     Next
                                     If Query(c, "PRAGMA foreign_key_check(" & Q(td.Name) & ")").Count > 0 Then
                                         Throw New OleDbException("Data in table '" & td.Name & "' violates referential integrity rules.")
                                     End If
                                 End Sub)
            Finally
                Exec(c, "PRAGMA legacy_alter_table = OFF")
                Exec(c, "PRAGMA foreign_keys = ON")
            End Try
        End Sub

        ' ---------- schema tables ----------

        Friend Shared Function SchemaTable(c As SqliteConnection, schema As Guid, restrictions As Object()) As DataTable
            Dim r(3) As String
            For k = 0 To Math.Min(3, If(restrictions Is Nothing, 0, restrictions.Length) - 1)
                Dim v = restrictions(k)
                If v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso CStr(v) <> "" Then r(k) = CStr(v)
            Next
            ' The Tables and Columns schema tables here have only the columns added below. The
            ' ones Access gives also carry others, such as TABLE_GUID, DESCRIPTION, COLUMN_DEFAULT
            ' and NUMERIC_PRECISION, so code that reads those finds no such column in this stub.
            Dim dt As New DataTable(If(schema = OleDbSchemaGuid.Tables, "Tables", "Columns"))
            For Each col In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME"}
                dt.Columns.Add(col, GetType(String))
            Next
            Dim tables = TableNames(c).Where(Function(t) r(2) Is Nothing OrElse Same(t, r(2))).ToList()
            If schema = OleDbSchemaGuid.Tables Then
                dt.Columns.Add("TABLE_TYPE", GetType(String))
                ' In this stub, only the user tables are listed, each with the type TABLE. The
                ' Tables schema of Access also lists its system tables, as SYSTEM TABLE or ACCESS
                ' TABLE, and its saved queries, as VIEW.
                If r(3) Is Nothing OrElse Same(r(3), "TABLE") Then
                    For Each t In tables
                        dt.Rows.Add(DBNull.Value, DBNull.Value, t, "TABLE")
                    Next
                End If
            ElseIf schema = OleDbSchemaGuid.Columns Then
                dt.Columns.Add("COLUMN_NAME", GetType(String))
                dt.Columns.Add("ORDINAL_POSITION", GetType(Long))
                dt.Columns.Add("IS_NULLABLE", GetType(Boolean))
                dt.Columns.Add("DATA_TYPE", GetType(Integer))
                dt.Columns.Add("CHARACTER_MAXIMUM_LENGTH", GetType(Long))
                For Each t In tables
                    For Each row In Query(c, "SELECT cid, name, type, ""notnull"", pk FROM pragma_table_info(@a0)", t)
                        If r(3) IsNot Nothing AndAlso Not Same(CStr(row(1)), r(3)) Then Continue For
                        Dim decl = CStr(row(2)).ToUpperInvariant(), kind = KindOf(decl), len As Object = DBNull.Value
                        If kind Is GetType(String) Then
                            Dim sm = Regex.Match(decl, "\(\s*(\d+)")
                            len = If(sm.Success, CLng(sm.Groups(1).Value), If(decl.StartsWith("LONGTEXT") OrElse decl.StartsWith("MEMO"), 536870910L, 255L))
                        End If
                        dt.Rows.Add(DBNull.Value, DBNull.Value, t, row(1), CLng(row(0)) + 1, CLng(row(3)) = 0 AndAlso CLng(row(4)) = 0, TypeCode(decl, kind), len)
                    Next
                Next
            Else
                ' In this stub, any schema other than Tables and Columns throws.
                ' GetOleDbSchemaTable over Access also answers others, such as Indexes,
                ' Primary_Keys and Foreign_Keys.
                Throw New ArgumentException("Schema not supported: " & schema.ToString())
            End If
            Return dt
        End Function

        ''' <summary>The OleDbType code Access reports for a column type.</summary>
        Private Shared Function TypeCode(decl As String, kind As Type) As Integer
            If decl.StartsWith("CURRENCY") OrElse decl.StartsWith("MONEY") Then Return OleDbType.Currency
            If kind Is GetType(Double) Then Return OleDbType.Double
            If kind Is GetType(Integer) Then Return OleDbType.Integer
            If kind Is GetType(Boolean) Then Return OleDbType.Boolean
            If kind Is GetType(Date) Then Return OleDbType.Date
            If kind Is GetType(Byte()) Then Return OleDbType.Binary
            Return OleDbType.WChar
        End Function
    End Class
End Namespace
