''' <summary>
''' One column of a table that TabelaDoBanco.CRIAR_UMA_TABELA creates: its name, its Access type
''' as SQL writes it (for example "VARCHAR(20)" or "Int"), and whether it must hold a value.
''' </summary>
Public Class ColunaBD
    Public Property Nome As String
    Public Property Tipo As String
    Public Property Obrigatorio As Boolean

    Public Sub New(ByVal Nome50 As String, ByVal Tipo50 As String, ByVal Obrigatorio50 As Boolean)
        Nome = Nome50
        Tipo = Tipo50
        Obrigatorio = Obrigatorio50
    End Sub
End Class
