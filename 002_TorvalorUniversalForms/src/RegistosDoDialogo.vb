Imports System.Data.OleDb
''' <summary>
''' What the record dialogs (FrmChefeAssinante, FrmModeloCabecalho) do with their table: list it
''' into their grid and add the row typed in, saying in a message box how it went.
''' </summary>
Public Class RegistosDoDialogo

    ''' <summary>
    ''' Fills the grid with the rows of the query; on failure says that the records (Registos50,
    ''' e.g. "os chefes") could not be listed.
    ''' </summary>
    Public Shared Sub LISTAR(ByVal St50 As String, ByVal SqlLista50 As String, ByVal Grelha50 As DataGridView, ByVal Registos50 As String)
        Try
            Using Adaptador50 As New OleDbDataAdapter(SqlLista50, St50)
                Dim Tabela50 As New DataTable
                Adaptador50.Fill(Tabela50)
                Grelha50.DataSource = Tabela50
            End Using
        Catch ex As Exception
            MessageBox.Show("Não foi possível listar " & Registos50 & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the INSERT with the texts bound in order to its ? parameters, lists the table again
    ''' and says that the record (Registo50, e.g. "Chefe") was saved, or why it was not.
    ''' </summary>
    Public Shared Sub GRAVAR(ByVal St50 As String, ByVal SqlInsercao50 As String, ByVal Registo50 As String, ByVal ParamArray Valores50() As String)
        Try
            Using Conexao50 As New OleDbConnection(St50)
                Using Comando50 As New OleDbCommand(SqlInsercao50, Conexao50)
                    For Each Valor50 As String In Valores50
                        Comando50.Parameters.AddWithValue("?", Valor50)
                    Next
                    Conexao50.Open()
                    Comando50.ExecuteNonQuery()
                End Using
            End Using
            MessageBox.Show(Registo50 & " gravado com sucesso!")
        Catch ex As Exception
            MessageBox.Show("Não foi possível gravar: " & ex.Message)
        End Try
    End Sub
End Class
