''' <summary>
''' The test data of the e-invoice screen, made from AgoraLocal's test values (shared and
''' reassignable, so a test changes them there).
''' </summary>
Public Class DadosFEParaTestes

    ''' <summary>
    ''' The one test tax, on the test product at its quantity.
    ''' </summary>
    Public Shared Function CRIA_LISTA_de_IMPOSTOS() As List(Of TaxaDoProduto)
        Return New List(Of TaxaDoProduto) From {New TaxaDoProduto With {
            .CodigoCategoriaImposto = AgoraLocal.CodigoCategoriaImposto80,
            .CodigoPaisDoImposto = AgoraLocal.CodigoPaisDoImposto80,
            .CodigoImposto = AgoraLocal.CodigoImposto80,
            .TaxaDoImposto = AgoraLocal.Taxa_do_Imposto_de_Teste,
            .ValorDoImposto = AgoraLocal.Preco_do_Produto_de_Teste * AgoraLocal.QuantidaProduto * AgoraLocal.Taxa_do_Imposto_de_Teste / 100,
            .CodigoMotivoDeIsencao = AgoraLocal.CodigoMotivoDeIsencao80}}
    End Function

    ''' <summary>
    ''' The products of a sale: the one test product with its tax; a receipt (RC) has no product
    ''' lines.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Venda50 As String, ByVal TipoDocumento50 As String) As List(Of LinhaDoDocumentoFE)
        Dim lista As New List(Of LinhaDoDocumentoFE)
        If TipoDocumento50 <> "RC" Then
            lista.Add(New LinhaDoDocumentoFE With {
                .NumeroDaLinha = 1,
                .CodigoProduto = AgoraLocal.CodigoProduto80,
                .NomeProduto = AgoraLocal.Nomeproduto80,
                .Quantidade = AgoraLocal.QuantidaProduto,
                .UnidadeDeMedida = AgoraLocal.NomeUnidadeProduto80,
                .Preco = AgoraLocal.Preco_do_Produto_de_Teste,
                .Lista_de_Impostos = CRIA_LISTA_de_IMPOSTOS()})
        End If
        Return lista
    End Function

    ''' <summary>
    ''' The test withholding; none while its value (ValorRetencao80) is zero.
    ''' </summary>
    Public Shared Function CRIA_LISTA_DE_RETENCOES() As List(Of RetencoesNaFonteDoDocumento)
        Dim lista As New List(Of RetencoesNaFonteDoDocumento)
        If AgoraLocal.ValorRetencao80 <> 0 Then
            lista.Add(New RetencoesNaFonteDoDocumento With {
                .CodigoRetencao = AgoraLocal.CodigoRetencao80,
                .NomeRetencao = AgoraLocal.NomeRetencao80,
                .ValorRetencao = AgoraLocal.ValorRetencao80})
        End If
        Return lista
    End Function

    ''' <summary>
    ''' The test invoice (NumeroDocumentoOrigem) paid whole: the test product with its tax.
    ''' </summary>
    Public Shared Function CRIA_LISTA_DE_PAGAMENTOS() As List(Of FacturaParaRecebidoFE)
        Return New List(Of FacturaParaRecebidoFE) From {New FacturaParaRecebidoFE With {
            .NumeroDaLinha = 1,
            .NumeroDocumento = AgoraLocal.NumeroDocumentoOrigem,
            .DataDocumento = Now.ToString("yyyy-MM-dd"),
            .ValorPago = AgoraLocal.Preco_do_Produto_de_Teste * AgoraLocal.QuantidaProduto * (1 + AgoraLocal.Taxa_do_Imposto_de_Teste / 100)}}
    End Function

    ''' <summary>
    ''' One test document of the sale and type ("FT", "FR", "NC", "RC"), numbered type, AGT series
    ''' and sale, for the test client, signed with the private key for the company's tax number.
    ''' A credit note refers to the test original (NumeroDocumentoOrigem, line
    ''' NumeroLinhaOrigemDoProduto); a receipt pays the test invoice.
    ''' </summary>
    Public Shared Function CRIAR_UM_DOCUMENTO(ByVal Venda50 As String, ByVal TipoDocumento50 As String, ByVal Nif50 As String, ByVal ChavePrivada50 As String) As Documento
        Dim agora As Date = Now
        Dim documento As New Documento With {
            .NumeroDocumento = TipoDocumento50 & " " & AgoraLocal.CodigoSerieAGT80 & "/" & Venda50,
            .EstadoDocumento = "N",
            .DataDocumento = agora.ToString("yyyy-MM-dd"),
            .TipoDocumento = TipoDocumento50,
            .CodigoActividadeEconomica = AgoraLocal.CodigoActividadeEconomica80,
            .DataEntradaNoSistema = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_FE_sem_TIME_ZONE(agora, agora.Hour, agora.Minute, agora.Second),
            .PaisDoCliente = AgoraLocal.CodigoPaisDoImposto80,
            .NifDoCliente = AgoraLocal.NIFDoCliente80,
            .NomeDoCliente = AgoraLocal.NomeDOCliente80,
            .Lista_de_Produtos = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Venda50, TipoDocumento50),
            .Origem = New DocumentoDeOrigemDeUmProduto With {
                .NumeroOrdemDoproduto = AgoraLocal.NumeroLinhaOrigemDoProduto,
                .CodigoDocumentoFE = AgoraLocal.NumeroDocumentoOrigem,
                .CodigoDocumentoAGT = AgoraLocal.NumeroDocumentoOrigem,
                .CodigoDocumentoSige = AgoraLocal.NumeroDocumentoOrigem},
            .Lista_de_Pagamentos = If(TipoDocumento50 = "RC", CRIA_LISTA_DE_PAGAMENTOS(), New List(Of FacturaParaRecebidoFE)),
            .Lista_de_Retencoes = CRIA_LISTA_DE_RETENCOES()}
        documento.ValorImposto = documento.Lista_de_Produtos.Sum(Function(l) l.Lista_de_Impostos.Sum(Function(t) t.ValorDoImposto))
        documento.ValorLiquido = documento.Lista_de_Produtos.Sum(Function(l) l.Quantidade * l.Preco) + documento.Lista_de_Pagamentos.Sum(Function(p) p.ValorPago)
        documento.AssinaturaDoDocumento = Torvalor.AssinaturaDIgital.ASSINAT_ESTE_TEXTO_SHA_256(ChavePrivada50, ConverterFE.DADOS_DO_DOCUMENTO_PARA_ASSINATURA(documento, Nif50))
        Return documento
    End Function

End Class
