''' <summary>
''' A row written whether or not it exists yet, as the user and rights dialogs save them, through
''' Torvalor's AcessoAoBanco. Values go as parameters.
''' </summary>
Friend Module Consulta

    ''' <summary>
    ''' Writes the fields of the row whose key field holds Chave50: changes it when it exists,
    ''' adds it otherwise.
    ''' </summary>
    Friend Sub GRAVAR(ByVal StringConexao50 As String, ByVal Tabela50 As String, ByVal CampoChave50 As String, ByVal Chave50 As String, ByVal Campos50 As String(), ByVal Valores50 As Object())
        Dim valores As New List(Of Object)(Valores50)
        valores.Add(Chave50)
        Dim sql As String = "UPDATE [" & Tabela50 & "] SET [" & String.Join("] = ?, [", Campos50) & "] = ? WHERE [" & CampoChave50 & "] = ?"
        If AcessoAoBanco.EXECUTAR(StringConexao50, sql, valores.ToArray) = 0 Then
            sql = "INSERT INTO [" & Tabela50 & "] ([" & String.Join("], [", Campos50) & "], [" & CampoChave50 & "]) VALUES (" & String.Join(", ", Enumerable.Repeat("?", valores.Count)) & ")"
            AcessoAoBanco.EXECUTAR(StringConexao50, sql, valores.ToArray)
        End If
    End Sub

End Module
