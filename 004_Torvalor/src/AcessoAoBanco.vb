Imports System.Data.OleDb

''' <summary>
''' The two ways the helpers of these libraries reach an Access database: read the rows of a query,
''' or run a statement. Each call opens its own connection and closes it; values bind to the "?"
''' of the SQL by position.
''' </summary>
Public Module AcessoAoBanco

    ''' <summary>
    ''' Returns every row the query gives.
    ''' </summary>
    Public Function LER(ByVal St50 As String, ByVal Sql50 As String, ByVal ParamArray Valores50 As Object()) As DataTable
        Dim Registos As New DataTable
        Using MinhaConexao As New OleDbConnection(St50), MeuComando As OleDbCommand = COMANDO(MinhaConexao, Sql50, Valores50)
            Using Adaptador As New OleDbDataAdapter(MeuComando)
                Adaptador.Fill(Registos)
            End Using
        End Using
        Return Registos
    End Function

    ''' <summary>
    ''' Runs the statement and returns the number of rows it changed.
    ''' </summary>
    Public Function EXECUTAR(ByVal St50 As String, ByVal Sql50 As String, ByVal ParamArray Valores50 As Object()) As Integer
        Using MinhaConexao As New OleDbConnection(St50), MeuComando As OleDbCommand = COMANDO(MinhaConexao, Sql50, Valores50)
            MinhaConexao.Open()
            Return MeuComando.ExecuteNonQuery()
        End Using
    End Function

    Private Function COMANDO(ByVal MinhaConexao As OleDbConnection, ByVal Sql50 As String, ByVal Valores50 As Object()) As OleDbCommand
        Dim MeuComando As New OleDbCommand(Sql50, MinhaConexao)
        For i As Integer = 0 To Valores50.Length - 1
            MeuComando.Parameters.AddWithValue("@p" & i, If(Valores50(i), DBNull.Value))
        Next
        Return MeuComando
    End Function

End Module
