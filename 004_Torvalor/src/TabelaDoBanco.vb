Imports System.Data.OleDb

''' <summary>
''' Creates tables in an Access database.
''' </summary>
Public Class TabelaDoBanco

    ''' <summary>
    ''' Creates the table with these columns (a column that must hold a value is NOT NULL) and
    ''' the primary key on ChavePrimaria50. True when it was created; False when the database
    ''' refuses it (the table already exists, a type or the key column is unknown). An Access
    ''' database is the file of the connection string, so NomeBanco50 names nothing more.
    ''' </summary>
    Public Shared Function CRIAR_UMA_TABELA(ByVal St50 As String, ByVal NomeBanco50 As String, ByVal Colunas50 As List(Of ColunaBD), ByVal ChavePrimaria50 As String, ByVal NomeTabela50 As String) As Boolean
        Dim Definicoes As New List(Of String)
        For Each Coluna As ColunaBD In Colunas50
            Definicoes.Add("[" & Coluna.Nome & "] " & Coluna.Tipo & If(Coluna.Obrigatorio, " NOT NULL", ""))
        Next
        Definicoes.Add("CONSTRAINT [PK_" & NomeTabela50 & "] PRIMARY KEY ([" & ChavePrimaria50 & "])")
        Try
            EXECUTAR(St50, "CREATE TABLE [" & NomeTabela50 & "] (" & String.Join(", ", Definicoes) & ")")
            Return True
        Catch ex As OleDbException
            Return False
        End Try
    End Function

End Class
