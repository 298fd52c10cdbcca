' Startup entry that stores the given connection data in Variaveis.De_Conexao for later use.
Imports Torvalor


Public Class AplicacaoRun


    Public Shared Sub Iniciar(ByVal Dados_da_conexao50 As MinhaConexao)

        Variaveis.De_Conexao = Dados_da_conexao50

    End Sub


End Class
