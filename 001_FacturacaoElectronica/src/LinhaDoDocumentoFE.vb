''' <summary>
''' One product line of a document (AGT "lines" entry).
''' </summary>
Public Class LinhaDoDocumentoFE
    Public Property NumeroDaLinha As Integer
    Public Property CodigoProduto As String
    Public Property NomeProduto As String
    Public Property Quantidade As Double
    Public Property UnidadeDeMedida As String
    ''' <summary>Unit price without tax.</summary>
    Public Property Preco As Double
    Public Property Desconto As Double
    Public Property Lista_de_Impostos As List(Of TaxaDoProduto)
End Class
