''' <summary>
''' Where a product line of a credit note comes from: its line number in the original document
''' and that document's number in the e-invoice, at AGT and in the sales system.
''' </summary>
Public Class DocumentoDeOrigemDeUmProduto
    Public Property NumeroOrdemDoproduto As Integer
    Public Property CodigoDocumentoFE As String
    Public Property CodigoDocumentoAGT As String
    Public Property CodigoDocumentoSige As String
End Class
