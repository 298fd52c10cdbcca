Public Class CriptografiaGeral

    ''' <summary>
    ''' A new random UUID (version 4), in lower case with hyphens.
    ''' </summary>
    Public Shared Function GERAR_UUID_V4() As String
        Return Guid.NewGuid().ToString("D")
    End Function

End Class
