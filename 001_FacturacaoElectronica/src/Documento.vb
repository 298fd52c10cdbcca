''' <summary>
''' One document of the submission file (AGT "documents" entry): an invoice (FT, FR), a credit
''' note (NC) or a receipt (RC).
''' </summary>
Public Class Documento
    Public Property NumeroDocumento As String
    Public Property EstadoDocumento As String
    Public Property AssinaturaDoDocumento As String
    ''' <summary>"yyyy-MM-dd".</summary>
    Public Property DataDocumento As String
    Public Property TipoDocumento As String
    Public Property CodigoActividadeEconomica As String
    ''' <summary>"yyyy-MM-ddTHH:mm:ss".</summary>
    Public Property DataEntradaNoSistema As String
    Public Property PaisDoCliente As String
    Public Property NifDoCliente As String
    Public Property NomeDoCliente As String
    Public Property Lista_de_Produtos As List(Of LinhaDoDocumentoFE)
    ''' <summary>
    ''' The document a credit note corrects; written only for credit notes.
    ''' </summary>
    Public Property Origem As DocumentoDeOrigemDeUmProduto
    ''' <summary>
    ''' The invoices a receipt pays; written only when there is one.
    ''' </summary>
    Public Property Lista_de_Pagamentos As List(Of FacturaParaRecebidoFE)
    Public Property Lista_de_Retencoes As List(Of RetencoesNaFonteDoDocumento)
    Public Property ValorImposto As Double
    Public Property ValorLiquido As Double
End Class
