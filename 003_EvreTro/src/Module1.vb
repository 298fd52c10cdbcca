''' <summary>
''' Holds shared settings as module properties, plus a routine that updates one salary.
''' Caminho_do_Banco is an OLE DB connection string pointing at Escola.accdb in the application's
''' startup folder. ACTUALIZAR_SALARIO opens its own connection and binds the salary and then the
''' code to the two ? markers by position, since OLE DB ignores parameter names. It then runs the
''' update and closes the connection.
''' </summary>
Module Module1
    Public Property Caminho_do_Banco As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Application.StartupPath & "/Escola.accdb'"
    Public Property Nsabi As String = ""
    Public Property PastaDeFotos As String = ""
    Public Property PastaDeCopias As String = ""
    Public Property CaminhoDoBanco As String = ""

    ''' <summary>
    ''' Writes the salary of the Alunos row with this Codigo, in the database of Caminho_do_Banco.
    ''' </summary>
    Public Sub ACTUALIZAR_SALARIO(ByVal Id50 As Integer, ByVal Salario50 As Double)
        Dim MinhaConexao As New System.Data.OleDb.OleDbConnection(Caminho_do_Banco)
        Dim MeuComando As New System.Data.OleDb.OleDbCommand("UPDATE Alunos SET Salario = ? WHERE Codigo = ?", MinhaConexao)
        MeuComando.Parameters.AddWithValue("@Salario", Salario50)
        MeuComando.Parameters.AddWithValue("@Codigo", Id50)
        MinhaConexao.Open()
        MeuComando.ExecuteNonQuery()
        MinhaConexao.Close()
    End Sub

End Module
