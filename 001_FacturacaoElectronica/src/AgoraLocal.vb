''' <summary>
''' Holds public module-level variables, preset to test values, for one invoice: product price, tax
''' rate and quantity, an origin document and line, company and client tax numbers, app and
''' certificate strings, tax, exemption, withholding and currency codes, and an exchange rate. Any
''' code in the project can read or overwrite them, and each change is then seen everywhere.
''' </summary>
Public Module AgoraLocal
    ''' <summary>
    ''' Double is binary floating point, so amounts computed from these fields can carry small
    ''' rounding errors unless they are rounded.
    ''' </summary>
    Public Preco_do_Produto_de_Teste As Double = 100000
    Public Taxa_do_Imposto_de_Teste As Double = 14
    Public QuantidaProduto As Double = 1
    Public PermitirLinhasVazias As Boolean = True
    Public NumeroDocumentoOrigem As String = "FT 202/01"
    Public NumeroLinhaOrigemDoProduto As Integer = 1
    Public NifDaEmpresa As String = "5000000000"
    Public VersaoAPI80 As String = "1.0"
    Public VersaoApp80 As String = "8.5"
    Public NomeApp80 As String = "Angogestão"
    Public Certificado80 As String = "378/AGT/2022"
    Public NIFDoCliente80 As String = "000000000LA000"
    Public CodigoCategoriaImposto80 As String = "IVA"
    Public CodigoImposto80 As String = "NOR"
    Public CodigoMotivoDeIsencao80 As String = "M13"
    Public CodigoActividadeEconomica80 As String = "16220"
    Public CodigoPaisDoImposto80 As String = "AO"
    Public CodigoRetencao80 As String = "II"
    Public NomeRetencao80 As String = "Imposto Industrial"
    Public ValorRetencao80 As Double = 0
    Public CodigoProduto80 As String = "PDT001"
    Public Nomeproduto80 As String = "Mandioca Banana"
    Public NomeUnidadeProduto80 As String = "Un"
    Public CodigoSerieAGT80 As String = "2025"
    Public NomeDOCliente80 As String = "Cliente de Teste"
    Public CodigoMoeda80 As String = "AOA"
    Public TaxaDecambio80 As Double = 1050

End Module
