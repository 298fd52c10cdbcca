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
        For Each linha As DataRow In LER(StringDeConexao50, "SELECT CodigoModulo, NifDoCliente, Maximo, Designacao FROM tb00ClientesDeSoftware WHERE CodigoModulo = ?", CodigoModulo50).Rows
            cliente.CodigoDoModulo = linha("CodigoModulo")
            cliente.NifDoCliente = linha("NifDoCliente")
            cliente.Maximo = linha("Maximo")
            cliente.Designaca = linha("Designacao")
        Next
        Return cliente
    End Function

    ''' <summary>
    ''' Registers the client of the module; returns the module code on success and an empty text
    ''' when it cannot be stored (the module already has a client, or the database is not there).
    ''' </summary>
    Public Shared Function ADICIONAR(ByVal StringDeConexao50 As String, ByVal Dias50 As Integer, ByVal Maximo50 As Integer, ByVal Nif50 As String, ByVal NomeCliente50 As String, ByVal CodigoModulo50 As String, ByVal UsernameFuncionario50 As String) As String
        Try
            EXECUTAR(StringDeConexao50, "INSERT INTO tb00ClientesDeSoftware (CodigoModulo, Designacao, NifDoCliente, Maximo, Dias, UsernameAtendente) VALUES (?, ?, ?, ?, ?, ?)", CodigoModulo50, NomeCliente50, Nif50, Maximo50, Dias50, UsernameFuncionario50)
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
