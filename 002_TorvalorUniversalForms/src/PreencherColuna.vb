' Writes a value into one column of a table through OLE DB, either only where that column is empty
' or across every row, and switches on two fixed exemption reasons. Each shared function opens and
' closes its own connection from the connection string it receives. Table and column names are
' joined directly into the SQL text, while the value itself goes in as a positional parameter.
Imports System.Data.OleDb

Public Class PreencherColuna

    ''' <summary>
    ''' Sets Colunaa50 to Valor50 only on rows where it is null or holds the text 'Vazio', and
    ''' returns True when at least one row changed. For example, 3 null rows and 2 'Vazio' rows give
    ''' 5 affected rows and True, while an already filled column gives 0 and False. Any error,
    ''' including a failed Open, is shown in a message box and returns False instead of throwing.
    ''' </summary>
    Public Shared Function PREENCHER_COLUNA(ByVal StConecaoRemota50 As String, ByVal Tabela50 As String, ByVal Colunaa50 As String, ByVal Valor50 As String) As Boolean

        Dim Conecao50 As New OleDbConnection(StConecaoRemota50)
        Dim MeuComando50 As New OleDbCommand


        Try
            Conecao50.Open()

            Dim Comando50 = "UPDATE " & Tabela50 & " SET " & Colunaa50 & " = ?" & " WHERE " & Colunaa50 &
                            " IS NULL OR " & Colunaa50 & " = 'Vazio'"

            MeuComando50.CommandText = Comando50
            MeuComando50.CommandType = CommandType.Text
            MeuComando50.Connection = Conecao50
            MeuComando50.Parameters.AddWithValue("?", If(Valor50, ""))

            Dim linhasAfetadas50 As Integer = MeuComando50.ExecuteNonQuery()  ' Retorna a quantidade de linhas afetadas
            Return linhasAfetadas50 > 0


        Catch ex As Exception
            MessageBox.Show("Erro ao preencher coluna: " & ex.Message)
            Return False
        Finally
            If Conecao50.State = ConnectionState.Open Then
                Conecao50.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Marks the reasons M00 and M04 in tb100MotivosDeIsencao as active and returns True whether or
    ''' not any row matched.
    ''' </summary>
    Public Shared Function ACTIVAR_ISENCAO_DE_EXCLUSAO_E_SIMPLIFICADO(ByVal StConecaoRemota50 As String) As Boolean

        Dim Conecao50 As New OleDbConnection
        Dim Meucomando50 As New OleDbCommand
        Dim ComandSql50 As String

        Conecao50.ConnectionString = StConecaoRemota50
        Conecao50.Open() 'Abrir Conexao

        Dim parteFixa = " WHERE CodigoMotivo = 'M00' OR CodigoMotivo = 'M04'"
        ComandSql50 = "UPDATE tb100MotivosDeIsencao SET Activo = True" & parteFixa & ""

        ComandSql50 = ComandSql50

        Dim reader As OleDbDataReader
        Meucomando50.CommandText = ComandSql50
        Meucomando50.CommandType = CommandType.Text
        Meucomando50.Connection = Conecao50
        reader = Meucomando50.ExecuteReader()

        Dim recordAffected As Integer

        recordAffected = reader.RecordsAffected

        Conecao50.Close()
        Return True
    End Function

    ''' <summary>
    ''' Unlike PREENCHER_COLUNA, this UPDATE has no WHERE clause, so every row of the table receives
    ''' Valor50. The number of changed rows is shown in a message box, and once the command succeeds
    ''' the function returns True.
    ''' </summary>
    Public Shared Function PREENCHER_COLUNA11(ByVal StConecaoRemota50 As String, ByVal Tabela50 As String, ByVal Colunaa50 As String, ByVal Valor50 As String) As Boolean

        Dim Conecao50 As New OleDbConnection
        Dim Meucomando50 As New OleDbCommand
        Dim ComandSql50 As String

        Conecao50.ConnectionString = StConecaoRemota50
        Conecao50.Open() 'Abrir Conexao

        Dim PEGARCAMPOS0 As String
        Dim PEGARCAMPOS1 As String
        PEGARCAMPOS0 = "" & Colunaa50 & " = ?"
        PEGARCAMPOS1 = ""
        ComandSql50 = "UPDATE " & Tabela50 & " SET " & PEGARCAMPOS0 & "" & PEGARCAMPOS1 & ""

        ComandSql50 = ComandSql50

        Dim reader As OleDbDataReader
        Meucomando50.CommandText = ComandSql50
        Meucomando50.CommandType = CommandType.Text
        Meucomando50.Connection = Conecao50
        Meucomando50.Parameters.AddWithValue("?", If(Valor50, ""))
        Dim recordAffected As Integer
        Try
            reader = Meucomando50.ExecuteReader()

            recordAffected = reader.RecordsAffected
        Finally
            Conecao50.Close()
        End Try
        MessageBox.Show("TOTAL ACTUALIZADOS: " & recordAffected)
        Return True
    End Function

End Class
