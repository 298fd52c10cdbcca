Imports System.Data.OleDb

''' <summary>
''' A client the software is licensed to, by module code (table tb00ClientesDeSoftware of the
''' licences' database): its NIF, name and the most machines it may use.
''' </summary>
Public Class ClienteDeSoftware

    Public Property CodigoDoModulo As String = ""
    Public Property NifDoCliente As String = ""
    Public Property Maximo As Integer
    Public Property Designaca As String = ""

    ''' <summary>The client of the module code; empty fields when there is none.</summary>
    Public Shared Function BUSCAR(ByVal StringDeConexao50 As String, ByVal CodigoModulo50 As String) As ClienteDeSoftware
        Dim cliente As New ClienteDeSoftware
        Using con As New OleDbConnection(StringDeConexao50), cmd As New OleDbCommand("SELECT CodigoModulo, NifDoCliente, Maximo, Designacao FROM tb00ClientesDeSoftware WHERE CodigoModulo = ?", con)
            cmd.Parameters.AddWithValue("?", CodigoModulo50)
            con.Open()
            Using leitor As OleDbDataReader = cmd.ExecuteReader()
                If leitor.Read() Then
                    cliente.CodigoDoModulo = leitor("CodigoModulo")
                    cliente.NifDoCliente = leitor("NifDoCliente")
                    cliente.Maximo = leitor("Maximo")
                    cliente.Designaca = leitor("Designacao")
                End If
            End Using
        End Using
        Return cliente
    End Function

    ''' <summary>
    ''' Registers the client of the module; returns the module code on success and an empty text
    ''' when it cannot be stored (the module already has a client, or the database is not there).
    ''' </summary>
    Public Shared Function ADICIONAR(ByVal StringDeConexao50 As String, ByVal Dias50 As Integer, ByVal Maximo50 As Integer, ByVal Nif50 As String, ByVal NomeCliente50 As String, ByVal CodigoModulo50 As String, ByVal UsernameFuncionario50 As String) As String
        Try
            Using con As New OleDbConnection(StringDeConexao50), cmd As New OleDbCommand("INSERT INTO tb00ClientesDeSoftware (CodigoModulo, Designacao, NifDoCliente, Maximo, Dias, UsernameAtendente) VALUES (?, ?, ?, ?, ?, ?)", con)
                For Each valor As Object In New Object() {CodigoModulo50, NomeCliente50, Nif50, Maximo50, Dias50, UsernameFuncionario50}
                    cmd.Parameters.AddWithValue("?", valor)
                Next
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
            Return CodigoModulo50
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>Whether the licences' database opens.</summary>
    Public Shared Function existe_conexao(ByVal StringDeConexao50 As String) As Boolean
        Try
            Using con As New OleDbConnection(StringDeConexao50)
                con.Open()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
