''' <summary>
''' One tax withheld at source on a document (AGT "withholdingTaxList" entry).
''' </summary>
Public Class RetencoesNaFonteDoDocumento
    Public Property CodigoRetencao As String
    Public Property NomeRetencao As String
    Public Property ValorRetencao As Double
End Class
