''' <summary>
''' One invoice that a receipt pays (AGT "sourceDocuments" entry of "paymentReceipt").
''' </summary>
Public Class FacturaParaRecebidoFE
    Public Property NumeroDaLinha As Integer
    Public Property NumeroDocumento As String
    ''' <summary>"yyyy-MM-dd".</summary>
    Public Property DataDocumento As String
    Public Property ValorPago As Double
End Class
