Imports System.Data.OleDb

''' <summary>
''' The few database calls the user and rights dialogs share: a query into a table, a command
''' that changes rows, and a row written whether or not it exists yet. Values go as parameters.
''' </summary>
Friend Module Consulta

    ''' <summary>
    ''' Runs a query and returns its rows; the values bind to the ? marks in order.
    ''' </summary>
    Friend Function TABELA(ByVal StringConexao50 As String, ByVal Sql50 As String, ByVal ParamArray Valores50 As Object()) As DataTable
        Dim dt As New DataTable
        Using conn As New OleDbConnection(StringConexao50)
            conn.Open()
            Using da As New OleDbDataAdapter(COMANDO(conn, Sql50, Valores50))
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Runs a command and returns how many rows it changed.
    ''' </summary>
    Friend Function EXECUTAR(ByVal StringConexao50 As String, ByVal Sql50 As String, ByVal ParamArray Valores50 As Object()) As Integer
        Using conn As New OleDbConnection(StringConexao50)
            conn.Open()
            Return COMANDO(conn, Sql50, Valores50).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' Writes the fields of the row whose key field holds Chave50: changes it when it exists,
    ''' adds it otherwise.
    ''' </summary>
    Friend Sub GRAVAR(ByVal StringConexao50 As String, ByVal Tabela50 As String, ByVal CampoChave50 As String, ByVal Chave50 As String, ByVal Campos50 As String(), ByVal Valores50 As Object())
        Dim valores As New List(Of Object)(Valores50)
        valores.Add(Chave50)
        Dim sql As String = "UPDATE [" & Tabela50 & "] SET [" & String.Join("] = ?, [", Campos50) & "] = ? WHERE [" & CampoChave50 & "] = ?"
        If EXECUTAR(StringConexao50, sql, valores.ToArray) = 0 Then
            sql = "INSERT INTO [" & Tabela50 & "] ([" & String.Join("], [", Campos50) & "], [" & CampoChave50 & "]) VALUES (" & String.Join(", ", Enumerable.Repeat("?", valores.Count)) & ")"
            EXECUTAR(StringConexao50, sql, valores.ToArray)
        End If
    End Sub

    Private Function COMANDO(ByVal Conn50 As OleDbConnection, ByVal Sql50 As String, ByVal Valores50 As Object()) As OleDbCommand
        Dim cmd As New OleDbCommand(Sql50, Conn50)
        For Each valor As Object In Valores50
            cmd.Parameters.AddWithValue("?", If(valor, DBNull.Value))
        Next
        Return cmd
    End Function

End Module
