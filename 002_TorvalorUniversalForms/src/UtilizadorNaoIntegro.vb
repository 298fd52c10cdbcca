' Lists users whose CodigoTipoUtilizador has no matching row in Tb00TiposDeUtilizadores, and lets
' a caller reassign one such user by username. The listing method fills a DataTable and binds it
' to the given grid. The update method sets the user's type to the fixed value 'ADMIN'. The two
' methods share only the connection string.
Imports System.Data.OleDb
Public Class UtilizadorNaoIntegro
    Public Shared Sub LISTAR_UTILIZADORES_ORFAOS(ByVal StringConexao50 As String, ByVal Grid50 As DataGridView)
        'Codigo Sql original
        Dim sql As String = "SELECT  u.NomeDeUsuario,  u.NomeCompleto,  u.CodigoTipoUtilizador FROM Tb00Utilizadores AS u LEFT JOIN Tb00TiposDeUtilizadores AS t  ON t.CodigoTipoUtilizador = u.CodigoTipoUtilizador WHERE t.CodigoTipoUtilizador IS NULL"
        ' The table is filled inside the Using blocks, so the connection is closed before the grid
        ' is bound. An empty result still binds, just with no rows.
        Dim dt As New DataTable

        Using conn As New OleDbConnection(StringConexao50)
            conn.Open()
            Using da As New OleDbDataAdapter(sql, conn)
                da.Fill(dt)
            End Using
        End Using

        Grid50.AutoGenerateColumns = True
        Grid50.DataSource = dt
        Grid50.ClearSelection()

    End Sub

    Public Shared Function ACTUALIZAR_CATEGORIA_DO_UTILIZADOR(ByVal St50 As String, ByVal Username50 As String) As Boolean
        Dim Conn As New OleDb.OleDbConnection, Cmd As New OleDb.OleDbCommand, St As String, Clausula As String
        'Abrir a conexao
        Conn.ConnectionString = St50
        Conn.Open()
        '
        St = "CodigoTipoUtilizador = 'ADMIN'" 'Actualizar
        ' The username is the only parameter. The new type is fixed in the SQL text.
        Clausula = " WHERE NomeDeUsuario = ?" 'Condicao
        'Formular a instrucao a ser executada
        St = "UPDATE Tb00Utilizadores SET " & St & "" & Clausula & ""
        St = St
        'instrui o command SQL a ser usado
        Cmd.CommandText = St
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("@NomeDeUsuario", If(Username50, ""))
        Dim Tot As Integer
        Try
            'Criar um data ader que vai armazenar a informacao seleccinoada pelo comando SQL!
            Dim dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
            Tot = dr.RecordsAffected
        Finally
            Conn.Close()
        End Try
        ' Only exactly one changed row counts as success. An unknown name (0 rows) or a name held
        ' by two users (2 rows) both return False.
        If (1 = Tot) Then
            Return True
        Else
            Return False
        End If
    End Function


End Class
