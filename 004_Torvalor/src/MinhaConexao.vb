''' <summary>
''' The connection string that a screen hands on to the dialogs it opens.
''' </summary>
Public Class MinhaConexao
    Public Property torvalor_STRING_DE_COMEXAO As String
End Class
