''' <summary>
''' Plain data holder with no logic: nothing here ties QuantidadeDeDocumentos to the size of
''' Lista_de_Documentos, and the list stays Nothing until a caller assigns one.
''' </summary>
Public Class Ficheiro
    Public Property VersaoDaAPI As String
    Public Property CodigoUUIdDaSolicitacao As String
    Public Property Contribuinte As String
    Public Property DataDaSolicitacaoFormatoUniversal As String
    Public Property productId As String
    Public Property VersaoDoSoftware As String
    Public Property softwareValidationNumber As String
    Public Property AssinaturaRsaDoSoftware As String
    Public Property QuantidadeDeDocumentos As Integer
    Public Property Lista_de_Documentos As List(Of Documento)
End Class
