''' <summary>
''' One tax on a product line (AGT "taxes" entry).
''' </summary>
Public Class TaxaDoProduto
    ''' <summary>taxType, e.g. "IVA".</summary>
    Public Property CodigoCategoriaImposto As String
    Public Property CodigoPaisDoImposto As String
    ''' <summary>taxCode, e.g. "NOR".</summary>
    Public Property CodigoImposto As String
    Public Property TaxaDoImposto As Double
    ''' <summary>The tax the line pays (taxContribution).</summary>
    Public Property ValorDoImposto As Double
    ''' <summary>Written only when the rate is zero (an exempt line).</summary>
    Public Property CodigoMotivoDeIsencao As String
End Class
