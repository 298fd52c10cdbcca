Imports System.Globalization

''' <summary>
''' Writes the e-invoice objects as the JSON text of AGT's e-invoicing API. The DE_..._JSON
''' functions give fragments ("name": value, without the braces of the object they go in); the
''' lists that take no "Permitir lista vazia" value follow AgoraLocal.PermitirLinhasVazias.
''' An empty list that is not allowed is left out whole.
''' </summary>
Public Class ConverterFE

    ''' <summary>
    ''' The taxes of a line: "taxes": [...]. The exemption code is written only at a zero rate.
    ''' </summary>
    Public Shared Function DE_LISTA_DE_IMPOSTOS_PARA_JSON(ByVal Lista50 As List(Of TaxaDoProduto)) As String
        Return LISTA_JSON("taxes", Lista50.Select(Function(t) OBJECTO_JSON(
            TEXTO_JSON("taxType", t.CodigoCategoriaImposto),
            TEXTO_JSON("taxCountry", t.CodigoPaisDoImposto),
            TEXTO_JSON("taxCode", t.CodigoImposto),
            NUMERO_JSON("taxPercentage", t.TaxaDoImposto),
            NUMERO_JSON("taxContribution", t.ValorDoImposto),
            If(t.TaxaDoImposto = 0, TEXTO_JSON("taxExemptionCode", t.CodigoMotivoDeIsencao), ""))), AgoraLocal.PermitirLinhasVazias)
    End Function

    ''' <summary>
    ''' The product lines: "lines": [...]. A credit note (NC) takes its lines as debitAmount with
    ''' the origin as referenceInfo; every other type as creditAmount.
    ''' </summary>
    Public Shared Function DE_LISTA_DE_PRODUTOS_PARA_JSON(ByVal Lista50 As List(Of LinhaDoDocumentoFE), ByVal TipoDocumento50 As String, ByVal Origem50 As DocumentoDeOrigemDeUmProduto) As String
        Dim notaDeCredito As Boolean = TipoDocumento50 = "NC"
        Return LISTA_JSON("lines", Lista50.Select(Function(l) OBJECTO_JSON(
            NUMERO_JSON("lineNumber", l.NumeroDaLinha),
            TEXTO_JSON("productCode", l.CodigoProduto),
            TEXTO_JSON("productDescription", l.NomeProduto),
            NUMERO_JSON("quantity", l.Quantidade),
            TEXTO_JSON("unitOfMeasure", l.UnidadeDeMedida),
            NUMERO_JSON("unitPrice", l.Preco),
            NUMERO_JSON("unitPriceBase", l.Preco),
            If(notaDeCredito, NOME_JSON("referenceInfo", OBJECTO_JSON(
                TEXTO_JSON("reference", Origem50.CodigoDocumentoAGT),
                TEXTO_JSON("reason", "Rectificação da linha " & Origem50.NumeroOrdemDoproduto & " de " & Origem50.CodigoDocumentoAGT))), ""),
            NUMERO_JSON(If(notaDeCredito, "debitAmount", "creditAmount"), l.Quantidade * l.Preco),
            DE_LISTA_DE_IMPOSTOS_PARA_JSON(l.Lista_de_Impostos),
            NUMERO_JSON("settlementAmount", l.Desconto))), AgoraLocal.PermitirLinhasVazias)
    End Function

    ''' <summary>
    ''' The taxes withheld at source: "withholdingTaxList": [...].
    ''' </summary>
    Public Shared Function DE_LISTA_DE_RETENCOES_PARA_JSON(ByVal Lista50 As List(Of RetencoesNaFonteDoDocumento), ByVal PermitirListaVazia50 As Boolean) As String
        Return LISTA_JSON("withholdingTaxList", Lista50.Select(Function(r) OBJECTO_JSON(
            TEXTO_JSON("withholdingTaxType", r.CodigoRetencao),
            TEXTO_JSON("withholdingTaxDescription", r.NomeRetencao),
            NUMERO_JSON("withholdingTaxAmount", r.ValorRetencao))), PermitirListaVazia50)
    End Function

    ''' <summary>
    ''' The invoices a receipt pays: "paymentReceipt": {"sourceDocuments": [...]}.
    ''' </summary>
    Public Shared Function DE_LISTA_DE_FACTURAS_PARA_PAGAMENTOS_JSON(ByVal Lista50 As List(Of FacturaParaRecebidoFE)) As String
        Return NOME_JSON("paymentReceipt", OBJECTO_JSON(LISTA_JSON("sourceDocuments", Lista50.Select(Function(f) OBJECTO_JSON(
            NUMERO_JSON("lineNo", f.NumeroDaLinha),
            NOME_JSON("sourceDocumentID", OBJECTO_JSON(
                TEXTO_JSON("OriginatingON", f.NumeroDocumento),
                TEXTO_JSON("documentDate", f.DataDocumento))),
            NUMERO_JSON("creditAmount", f.ValorPago))), AgoraLocal.PermitirLinhasVazias)))
    End Function

    ''' <summary>
    ''' The totals: "documentTotals": {...}, gross being tax plus net, with the currency of
    ''' AgoraLocal (the amount in that currency at its exchange rate).
    ''' </summary>
    Public Shared Function DE_VALORES_PARA_TOTAL_DO_DOCUMENTO_JSON1(ByVal ValorImposto50 As Double, ByVal ValorLiquido50 As Double) As String
        Dim total As Double = ValorImposto50 + ValorLiquido50
        Return NOME_JSON("documentTotals", OBJECTO_JSON(
            NUMERO_JSON("taxPayable", ValorImposto50),
            NUMERO_JSON("netTotal", ValorLiquido50),
            NUMERO_JSON("grossTotal", total),
            NOME_JSON("currency", OBJECTO_JSON(
                TEXTO_JSON("currencyCode", AgoraLocal.CodigoMoeda80),
                NUMERO_JSON("currencyAmount", Math.Round(total / AgoraLocal.TaxaDecambio80, 2)),
                NUMERO_JSON("exchangeRate", AgoraLocal.TaxaDecambio80)))))
    End Function

    ''' <summary>
    ''' The members of one document, without its braces. Its lines are written when there are any
    ''' or empty lists are allowed; its payments only when there are any (a receipt).
    ''' </summary>
    Public Shared Function DE_DOCUMENTO_PARA_DOCUMENTO_JSON(ByVal Documento50 As Documento, ByVal PermitirListaVazia50 As Boolean) As String
        Return MEMBROS_JSON(
            TEXTO_JSON("documentNo", Documento50.NumeroDocumento),
            TEXTO_JSON("documentStatus", Documento50.EstadoDocumento),
            TEXTO_JSON("jwsDocumentSignature", Documento50.AssinaturaDoDocumento),
            TEXTO_JSON("documentDate", Documento50.DataDocumento),
            TEXTO_JSON("documentType", Documento50.TipoDocumento),
            TEXTO_JSON("eacCode", Documento50.CodigoActividadeEconomica),
            TEXTO_JSON("systemEntryDate", Documento50.DataEntradaNoSistema),
            TEXTO_JSON("customerCountry", Documento50.PaisDoCliente),
            TEXTO_JSON("customerTaxID", Documento50.NifDoCliente),
            TEXTO_JSON("companyName", Documento50.NomeDoCliente),
            If(Documento50.Lista_de_Produtos.Count > 0 OrElse PermitirListaVazia50, DE_LISTA_DE_PRODUTOS_PARA_JSON(Documento50.Lista_de_Produtos, Documento50.TipoDocumento, Documento50.Origem), ""),
            If(Documento50.Lista_de_Pagamentos.Count > 0, DE_LISTA_DE_FACTURAS_PARA_PAGAMENTOS_JSON(Documento50.Lista_de_Pagamentos), ""),
            DE_VALORES_PARA_TOTAL_DO_DOCUMENTO_JSON1(Documento50.ValorImposto, Documento50.ValorLiquido),
            DE_LISTA_DE_RETENCOES_PARA_JSON(Documento50.Lista_de_Retencoes, PermitirListaVazia50))
    End Function

    ''' <summary>
    ''' The text the document signature (jwsDocumentSignature) signs: the document's number, type,
    ''' date, client and totals with the company's tax number, as one JSON object.
    ''' </summary>
    Friend Shared Function DADOS_DO_DOCUMENTO_PARA_ASSINATURA(ByVal Documento50 As Documento, ByVal Nif50 As String) As String
        Return OBJECTO_JSON(
            TEXTO_JSON("documentNo", Documento50.NumeroDocumento),
            TEXTO_JSON("taxRegistrationNumber", Nif50),
            TEXTO_JSON("documentType", Documento50.TipoDocumento),
            TEXTO_JSON("documentDate", Documento50.DataDocumento),
            TEXTO_JSON("customerTaxID", Documento50.NifDoCliente),
            TEXTO_JSON("customerCountry", Documento50.PaisDoCliente),
            TEXTO_JSON("companyName", Documento50.NomeDoCliente),
            DE_VALORES_PARA_TOTAL_DO_DOCUMENTO_JSON1(Documento50.ValorImposto, Documento50.ValorLiquido))
    End Function

    ''' <summary>
    ''' The software information the software signature (jwsSoftwareSignature) signs, as one JSON
    ''' object; the submission file carries the same text as softwareInfoDetail.
    ''' </summary>
    Public Shared Function DADOS_EM_INFO_APP_PARA_ASSINATURA(ByVal productId50 As String, ByVal productVersion50 As String, ByVal softwareValidationNumber50 As String) As String
        Return OBJECTO_JSON(
            TEXTO_JSON("productId", productId50),
            TEXTO_JSON("productVersion", productVersion50),
            TEXTO_JSON("softwareValidationNumber", softwareValidationNumber50))
    End Function

    ''' <summary>
    ''' The header of a new submission alone, as one JSON object: the API version and company tax
    ''' number of AgoraLocal, a new UUID and the time now.
    ''' </summary>
    Public Shared Function CRIAR_SO_CABECALHO() As String
        Dim agora As Date = Now
        Dim ficheiro As New FicheiroAGT With {
            .schemaVersion = AgoraLocal.VersaoAPI80,
            .CodigoUUIdDaSolicitacao = Torvalor.CriptografiaGeral.GERAR_UUID_V4(),
            .Contribuinte = AgoraLocal.NifDaEmpresa,
            .DataDaSolicitacaoFormatoUniversal = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_FE_sem_TIME_ZONE(agora, agora.Hour, agora.Minute, agora.Second)}
        Return OBJECTO_JSON(CABECALHO_JSON(ficheiro))
    End Function

    ''' <summary>
    ''' The whole submission file, as one JSON object: header, software information with its
    ''' signature, the number of documents and the documents. The arguments come in the order the
    ''' screen gives them (the validation number before the version).
    ''' </summary>
    Public Shared Function DE_LISTA_DE_DOCUMENTOS_PARA_FICHEIRO_COMPLETO_JSON(ByVal schemaVersion50 As String, ByVal submissionUUID50 As String, ByVal taxRegistrationNumber50 As String, ByVal submissionTimeStamp50 As String, ByVal productId50 As String, ByVal softwareValidationNumber50 As String, ByVal productVersion50 As String, ByVal jwsSoftwareSignature50 As String, ByVal Lista50 As List(Of Documento), ByVal PermitirListaVazia50 As Boolean) As String
        Dim ficheiro As New FicheiroAGT With {
            .schemaVersion = schemaVersion50,
            .CodigoUUIdDaSolicitacao = submissionUUID50,
            .Contribuinte = taxRegistrationNumber50,
            .DataDaSolicitacaoFormatoUniversal = submissionTimeStamp50,
            .productId = productId50,
            .VersaoDoSoftware = productVersion50,
            .softwareValidationNumber = softwareValidationNumber50,
            .AssinaturaRsaDoSoftware = jwsSoftwareSignature50,
            .QuantidadeDeDocumentos = Lista50.Count,
            .Lista_de_Documentos = Lista50}
        Return OBJECTO_JSON(
            CABECALHO_JSON(ficheiro),
            NOME_JSON("softwareInfo", OBJECTO_JSON(
                NOME_JSON("softwareInfoDetail", DADOS_EM_INFO_APP_PARA_ASSINATURA(ficheiro.productId, ficheiro.VersaoDoSoftware, ficheiro.softwareValidationNumber)),
                TEXTO_JSON("jwsSoftwareSignature", ficheiro.AssinaturaRsaDoSoftware))),
            NUMERO_JSON("numberOfEntries", ficheiro.QuantidadeDeDocumentos),
            LISTA_JSON("documents", ficheiro.Lista_de_Documentos.Select(Function(d) OBJECTO_JSON(DE_DOCUMENTO_PARA_DOCUMENTO_JSON(d, PermitirListaVazia50))), True))
    End Function

    Private Shared Function CABECALHO_JSON(ByVal Ficheiro50 As FicheiroAGT) As String
        Return MEMBROS_JSON(
            TEXTO_JSON("schemaVersion", Ficheiro50.schemaVersion),
            TEXTO_JSON("submissionUUID", Ficheiro50.CodigoUUIdDaSolicitacao),
            TEXTO_JSON("taxRegistrationNumber", Ficheiro50.Contribuinte),
            TEXTO_JSON("submissionTimeStamp", Ficheiro50.DataDaSolicitacaoFormatoUniversal))
    End Function

    Private Shared Function NOME_JSON(ByVal Nome50 As String, ByVal ValorJson50 As String) As String
        Return """" & Nome50 & """: " & ValorJson50
    End Function

    Private Shared Function TEXTO_JSON(ByVal Nome50 As String, ByVal Valor50 As String) As String
        Return NOME_JSON(Nome50, """" & If(Valor50, "").Replace("\", "\\").Replace("""", "\""") & """")
    End Function

    Private Shared Function NUMERO_JSON(ByVal Nome50 As String, ByVal Valor50 As Double) As String
        Return NOME_JSON(Nome50, Valor50.ToString(CultureInfo.InvariantCulture))
    End Function

    ''' <summary>
    ''' The members joined by commas, the empty ones (left out) skipped.
    ''' </summary>
    Private Shared Function MEMBROS_JSON(ByVal ParamArray Membros50 As String()) As String
        Return String.Join("," & vbNewLine, Membros50.Where(Function(m) m <> ""))
    End Function

    Private Shared Function OBJECTO_JSON(ByVal ParamArray Membros50 As String()) As String
        Return "{" & vbNewLine & MEMBROS_JSON(Membros50) & vbNewLine & "}"
    End Function

    Private Shared Function LISTA_JSON(ByVal Nome50 As String, ByVal Objectos50 As IEnumerable(Of String), ByVal PermitirListaVazia50 As Boolean) As String
        If Not Objectos50.Any() Then Return If(PermitirListaVazia50, NOME_JSON(Nome50, "[]"), "")
        Return NOME_JSON(Nome50, "[" & vbNewLine & String.Join("," & vbNewLine, Objectos50) & vbNewLine & "]")
    End Function

End Class
