' Exposes one program-wide Torvalor connection field, which starts as Nothing until assigned.
Imports Torvalor

Module Variaveis


    Public De_Conexao As Torvalor.MinhaConexao

End Module
