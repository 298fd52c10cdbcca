Imports System.Data.OleDb

''' <summary>
''' Questions about the structure of an Access database, answered from its schema.
''' </summary>
Public Class BancoDeDados

    ''' <summary>
    ''' True when the table has a column of this name (names compare without regard to case, as
    ''' in Access); False too when the table does not exist.
    ''' </summary>
    Public Shared Function ESTE_ATRIBUTO_EXISTE_NESTA_TABELA(ByVal St50 As String, ByVal Coluna50 As String, ByVal Tabela50 As String) As Boolean
        Return ESQUEMA(St50, OleDbSchemaGuid.Columns, New Object() {Nothing, Nothing, Tabela50, Coluna50}).Rows.Count > 0
    End Function

    ''' <summary>
    ''' True when the database has a table of this name. The column is not needed for that: the
    ''' table is looked for among the database's tables.
    ''' </summary>
    Public Shared Function ESTA_TABELA_EXISTE(ByVal St50 As String, ByVal Coluna50 As String, ByVal Tabela50 As String) As Boolean
        Return ESQUEMA(St50, OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Tabela50, "TABLE"}).Rows.Count > 0
    End Function

    Private Shared Function ESQUEMA(ByVal St50 As String, ByVal Esquema50 As Guid, ByVal Restricoes50 As Object()) As DataTable
        Using MinhaConexao As New OleDbConnection(St50)
            MinhaConexao.Open()
            Return MinhaConexao.GetOleDbSchemaTable(Esquema50, Restricoes50)
        End Using
    End Function

End Class
