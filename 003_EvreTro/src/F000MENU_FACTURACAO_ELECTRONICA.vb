' Builds electronic-invoicing JSON text from sample data so it can be inspected on screen. Almost
' every button handler follows the same path: it reads options from the form, gets sample objects
' from FacturacaoElectronica.DadosFEParaTestes, passes them to a FacturacaoElectronica.ConverterFE
' method and shows the resulting text in textoCasaGrande or textoCasa. The options are the
' allow-empty-list check box, the private key text box, the document type combo and the company
' tax number from Agora. Several handlers wrap the fragment in braces, sometimes after a test
' attribute, so the result reads as a standalone JSON object. Button5 goes furthest: it signs the
' software details with the private key and assembles a full submission file around one sample
' document. The handlers keep no fields of their own and read only the form controls and Agora, so
' they can be clicked in any order.
Imports Torvalor



Partial Public Class F000MENU_FACTURACAO_ELECTRONICA




    ''' <summary>
    ''' Builds a four-key JSON object by hand from the properties of a newly created FicheiroAGT and
    ''' writes it into textoCasa. The function always returns an empty string, so the JSON is only
    ''' available through the text box.
    ''' </summary>
    Private Function CRIAR_SOFTWARE_INFO()
        Dim info As FacturacaoElectronica.FicheiroAGT = New FacturacaoElectronica.FicheiroAGT
        Dim infoVertical As String

        ' infoVertical gets no other value here, so appending it to the keys adds nothing to the
        ' output.
        infoVertical = ""
        '-----------------------------
        Dim schemaVersion = _
            """schemaVersion"": " & """" & info.schemaVersion & """" & "," & vbNewLine
        Dim submissionUUID = _
            """submissionUUID"": " & """" & info.CodigoUUIdDaSolicitacao & """" & "," & vbNewLine
        Dim taxRegistrationNumber = _
            """taxRegistrationNumber"": " & """" & info.Contribuinte & """" & "," & vbNewLine
        ' submissionTimeStamp is the last key and has no trailing comma; any text appended through
        ' infoVertical would need its own leading comma to keep the JSON valid.
        Dim submissionTimeStamp = _
            """submissionTimeStamp"": " & """" & info.DataDaSolicitacaoFormatoUniversal & """" & vbNewLine


        '-----------------------------
        Dim tudo = schemaVersion & submissionUUID & _
            taxRegistrationNumber & _
            submissionTimeStamp

        '-----------------------------
        Dim VERTICAL = infoVertical
        Dim AGORA_tudo = tudo & VERTICAL


        ' Example: the four lines become { + newline + the four key lines + }, with the closing
        ' brace on its own line because the last key ends with vbNewLine.
        Dim FIM = "{" & vbNewLine & AGORA_tudo & "}"
        textoCasa.Text = FIM

        Return ""
    End Function


    ''' <summary>
    ''' Serialises the sample tax list and shows the raw fragment with no braces around it; Button12
    ''' shows the same list wrapped as an object.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim produto As New FacturacaoElectronica.TaxaDoProduto
        Dim listaImpostos As List(Of FacturacaoElectronica.TaxaDoProduto) 'Criar a lista certa(sem mil propriedade)
        Dim textoListaImposto As String

        listaImpostos = New List(Of FacturacaoElectronica.TaxaDoProduto) 'Separar rubricas

        listaImpostos = FacturacaoElectronica.DadosFEParaTestes.CRIA_LISTA_de_IMPOSTOS

        textoListaImposto = FacturacaoElectronica.ConverterFE.DE_LISTA_DE_IMPOSTOS_PARA_JSON(listaImpostos)
        textoCasaGrande.Text = textoListaImposto
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

    End Sub

    ''' <summary>
    ''' Converts one sample document to JSON and shows the unwrapped result; Button17 does the same
    ''' steps.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim permitirListaVazia As Boolean = selectorpermitirListaVazia.Checked
        Dim pChavePrivada As String = textoChavePrivada.Text
        Dim pNIF As String = Agora.NifDaEmpresa

        Dim documentoClassico_ As FacturacaoElectronica.Documento
        '------------------------------------------------------------
        Dim simplesCopiarDocumento As New FacturacaoElectronica.Documento
        Dim documentoClassico As New FacturacaoElectronica.Documento

        '------------------------------------------------------------
        '-------------------------------------
        '------------------------------------
        documentoClassico_ = FacturacaoElectronica.DadosFEParaTestes.CRIAR_UM_DOCUMENTO("0", comboTipoDocumento.Text, pNIF, pChavePrivada)

        Dim documentoTEXTO As Object

        documentoTEXTO = _
            FacturacaoElectronica.ConverterFE.DE_DOCUMENTO_PARA_DOCUMENTO_JSON(documentoClassico_, permitirListaVazia)


        ' documentoTEXTO is declared as Object, so assigning it to Text depends on VB's late-bound
        ' conversion to String.
        textoCasaGrande.Text = documentoTEXTO

    End Sub

    ''' <summary>
    ''' Builds a complete submission file: one sample document in a list, header values from Agora,
    ''' a new UUID, a timestamp taken from the clock, and a signature over the software details.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim permitirListaVazia As Boolean = selectorpermitirListaVazia.Checked
        Dim pChavePrivada As String = textoChavePrivada.Text
        Dim pNIF As String = Agora.NifDaEmpresa
        Dim listaDeDocumentos As List(Of FacturacaoElectronica.Documento)
        '------------------------------------------------------------
        Dim documentoClassico_ As FacturacaoElectronica.Documento
        Dim documentoClassico As New FacturacaoElectronica.Documento
        Dim textoFicheiro As Object
        listaDeDocumentos = New List(Of FacturacaoElectronica.Documento)

        '-------------------------------------
        '------------------------------------
        documentoClassico_ = FacturacaoElectronica.DadosFEParaTestes.CRIAR_UM_DOCUMENTO("0", comboTipoDocumento.Text, pNIF, pChavePrivada)

        ' The list passed to the file converter holds exactly this one document.
        listaDeDocumentos.Add(documentoClassico_)

        '_______________________________
        ' Date, hour, minute and second all come from one reading of the clock, then are joined by
        ' the helper.
        Dim instante As Date = Now
        Dim datahoje As Date = instante.Date
        Dim hor = instante.Hour
        Dim min = instante.Minute
        Dim sec = instante.Second


        '-----------Colocar No Software Info--------------
        Dim schemaVersion As String = Agora.VersaoAPI80
        Dim softwareInfosoftwareVersionNumber As String = Agora.VersaoApp80
        Dim softwareInfoproductID As String = Agora.NomeApp80
        Dim certificateNumber As String = Agora.Certificado80
        ' --------Coloca no Ficheiro--------
        Dim submissionUUID As String = Torvalor.CriptografiaGeral.GERAR_UUID_V4()
        Dim taxRegistrationNumber As String = Agora.NifDaEmpresa
        Dim datahojeFE_com_ZONE As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_FE_sem_TIME_ZONE(datahoje, hor, min, sec)
        Dim AQUI_packageAssinatura As String
        Dim cassinaturaOK As String

        ' Only the product ID, version number and certificate number go into the signed text; the
        ' documents and the timestamp are not part of it.
        AQUI_packageAssinatura = FacturacaoElectronica.ConverterFE.DADOS_EM_INFO_APP_PARA_ASSINATURA _
            (
            softwareInfoproductID, _
            softwareInfosoftwareVersionNumber, _
            certificateNumber)

        ' The signature uses whatever is in the private key text box at the time of the click, the
        ' same key already passed to CRIAR_UM_DOCUMENTO above.
        cassinaturaOK = Torvalor.AssinaturaDIgital.ASSINAT_ESTE_TEXTO_SHA_256 _
        (
        pChavePrivada, _
        AQUI_packageAssinatura
        )

        '_______________________________
        '----CATEROGIA PARA Tornar legível----

        Dim textoZIP As String
        Dim ficheiro As FacturacaoElectronica.FicheiroAGT
        ficheiro = New FacturacaoElectronica.FicheiroAGT

        ' Arguments are positional: header values, then product ID, certificate number and version
        ' number (certificate before version, unlike the order of the declarations above), then
        ' the signature, the document list and the empty-list flag; keep this order if it is
        ' changed.
        textoFicheiro = FacturacaoElectronica.ConverterFE.DE_LISTA_DE_DOCUMENTOS_PARA_FICHEIRO_COMPLETO_JSON _
        (
        schemaVersion, _
        submissionUUID, _
        taxRegistrationNumber, _
        datahojeFE_com_ZONE, _
        softwareInfoproductID, _
        certificateNumber, _
        softwareInfosoftwareVersionNumber, _
        cassinaturaOK, _
        listaDeDocumentos, _
        permitirListaVazia
        )


        textoCasaGrande.Text = textoFicheiro

    End Sub

    ''' <summary>
    ''' Shows only the header text produced by CRIAR_SO_CABECALHO, in the smaller textoCasa box.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim AQUI_documento As Object
        AQUI_documento = FacturacaoElectronica.ConverterFE.CRIAR_SO_CABECALHO
        textoCasa.Text = AQUI_documento
    End Sub

    ''' <summary>
    ''' Clipboard.SetText throws ArgumentNullException for an empty string, so the copy only runs
    ''' when the large box holds text.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If textoCasaGrande.Text = "" Then
        Else
            Clipboard.SetText(textoCasaGrande.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as Button9, but the document fragment is wrapped in braces so the output is a
    ''' single JSON object.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim permitirListaVazia As Boolean = selectorpermitirListaVazia.Checked
        Dim pChavePrivada As String = textoChavePrivada.Text
        Dim pNIF As String = Agora.NifDaEmpresa

        Dim documentoClassico_ As FacturacaoElectronica.Documento
        '------------------------------------------------------------
        Dim simplesCopiarDocumento As New FacturacaoElectronica.Documento
        Dim documentoClassico As New FacturacaoElectronica.Documento

        Dim inicio As String = "{" & vbNewLine
        Dim fim As String = vbNewLine & "}"
        '------------------------------------------------------------
        '-------------------------------------
        '------------------------------------
        documentoClassico_ = FacturacaoElectronica.DadosFEParaTestes.CRIAR_UM_DOCUMENTO("0", comboTipoDocumento.Text, pNIF, pChavePrivada)

        Dim documentoTEXTO As Object

        documentoTEXTO = _
            FacturacaoElectronica.ConverterFE.DE_DOCUMENTO_PARA_DOCUMENTO_JSON(documentoClassico_, permitirListaVazia)



        ' Example: a fragment "a": 1 becomes { + newline + "a": 1 + newline + }, because inicio
        ' ends and fim starts with a new line.
        documentoTEXTO = inicio & "" & documentoTEXTO
        documentoTEXTO = "" & documentoTEXTO & fim

        textoCasaGrande.Text = documentoTEXTO
    End Sub

    ''' <summary>
    ''' Shows a freshly generated UUID in a message box; each click produces a different value.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim UUID As String = CriptografiaGeral.GERAR_UUID_V4 'Deveara ser gerado uma vez.'
        MessageBox.Show(UUID)
    End Sub

    ''' <summary>
    ''' Converts the products of sample sale "0" of type "FR" to JSON, then puts a test attribute
    ''' and a comma in front so the fragment forms the second member of one object.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim inicio As String = "{" & vbNewLine & """AtributoSoDeTeste"": ""ValorSoDeTeste""," & vbNewLine
        Dim fim As String = vbNewLine & "}"

        Dim listaProdutos As List(Of FacturacaoElectronica.LinhaDoDocumentoFE)
        Dim origem As FacturacaoElectronica.DocumentoDeOrigemDeUmProduto

        listaProdutos = New List(Of FacturacaoElectronica.LinhaDoDocumentoFE)

        listaProdutos = FacturacaoElectronica.DadosFEParaTestes.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA("0", "FR")
        origem = New FacturacaoElectronica.DocumentoDeOrigemDeUmProduto
        ' The origin reference is tied to product number 1, and all three document codes are set
        ' to the same fixed string.
        origem.NumeroOrdemDoproduto = 1
        origem.CodigoDocumentoFE = "FT 2025/10000"
        origem.CodigoDocumentoAGT = "FT 2025/10000"
        origem.CodigoDocumentoSige = "FT 2025/10000"
        ' The document type passed to the product converter is the combo text, not the "FR" used
        ' to build the sample list.
        Dim textoListaDePRODUTOS = FacturacaoElectronica.ConverterFE.DE_LISTA_DE_PRODUTOS_PARA_JSON(listaProdutos, comboTipoDocumento.Text, origem)


        textoListaDePRODUTOS = inicio & "" & textoListaDePRODUTOS
        textoListaDePRODUTOS = "" & textoListaDePRODUTOS & fim

        textoCasaGrande.Text = textoListaDePRODUTOS
    End Sub

    ''' <summary>
    ''' Same tax list as Button4, but placed after the test attribute and closed with a brace.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim inicio As String = "{" & vbNewLine & """AtributoSoDeTeste"": ""ValorSoDeTeste""," & vbNewLine
        Dim fim As String = vbNewLine & "}"


        Dim produto As New FacturacaoElectronica.TaxaDoProduto
        Dim listaImpostos As List(Of FacturacaoElectronica.TaxaDoProduto) 'Criar a lista certa(sem mil propriedade)


        listaImpostos = New List(Of FacturacaoElectronica.TaxaDoProduto) 'Separar rubricas

        listaImpostos = FacturacaoElectronica.DadosFEParaTestes.CRIA_LISTA_de_IMPOSTOS

        Dim textoListaImposto As String = FacturacaoElectronica.ConverterFE.DE_LISTA_DE_IMPOSTOS_PARA_JSON(listaImpostos)

        ' inicio already ends with a comma and a new line, so the fragment is joined straight
        ' after it.
        textoListaImposto = inicio & "" & textoListaImposto
        textoListaImposto = textoListaImposto & fim

        textoCasaGrande.Text = textoListaImposto
    End Sub


    ''' <summary>
    ''' Serialises the sample withholding list without braces; the empty-list flag from the check
    ''' box is passed to the converter.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim permitirListaVazia As Boolean = selectorpermitirListaVazia.Checked
        Dim retencao As New FacturacaoElectronica.RetencoesNaFonteDoDocumento
        Dim listaRETENCAO As List(Of FacturacaoElectronica.RetencoesNaFonteDoDocumento) 'Criar a lista certa(sem mil propriedade)
        Dim textoListaRETECAO As String

        listaRETENCAO = New List(Of FacturacaoElectronica.RetencoesNaFonteDoDocumento) 'Separar rubricas

        listaRETENCAO = FacturacaoElectronica.DadosFEParaTestes.CRIA_LISTA_DE_RETENCOES

        textoListaRETECAO = FacturacaoElectronica.ConverterFE.DE_LISTA_DE_RETENCOES_PARA_JSON(listaRETENCAO, permitirListaVazia)
        textoCasaGrande.Text = textoListaRETECAO
    End Sub

    ''' <summary>
    ''' Same conversion as Button14, with the result placed after the test attribute inside braces.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim permitirListaVazia As Boolean = selectorpermitirListaVazia.Checked
        Dim textoListaRETECAO As String
        Dim inicio As String = "{" & vbNewLine & """AtributoSoDeTeste"": ""ValorSoDeTeste""," & vbNewLine
        Dim fim As String = vbNewLine & "}"

        Dim retencao As New FacturacaoElectronica.RetencoesNaFonteDoDocumento
        Dim listaRETENCAO As List(Of FacturacaoElectronica.RetencoesNaFonteDoDocumento) 'Criar a lista certa(sem mil propriedade)


        listaRETENCAO = New List(Of FacturacaoElectronica.RetencoesNaFonteDoDocumento) 'Separar rubricas

        listaRETENCAO = FacturacaoElectronica.DadosFEParaTestes.CRIA_LISTA_DE_RETENCOES

        textoListaRETECAO = FacturacaoElectronica.ConverterFE.DE_LISTA_DE_RETENCOES_PARA_JSON(listaRETENCAO, permitirListaVazia)

        textoListaRETECAO = inicio & "" & textoListaRETECAO
        textoListaRETECAO = textoListaRETECAO & fim

        textoCasaGrande.Text = textoListaRETECAO
    End Sub

    ''' <summary>
    ''' Serialises the sample payment list without braces; this converter takes only the list, so
    ''' the empty-list check box has no effect here.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim pagamento As New FacturacaoElectronica.FacturaParaRecebidoFE
        Dim listapagamento As List(Of FacturacaoElectronica.FacturaParaRecebidoFE) 'Criar a lista certa(sem mil propriedade)
        Dim textoListaPagamento As String

        listapagamento = New List(Of FacturacaoElectronica.FacturaParaRecebidoFE) 'Separar rubricas

        listapagamento = FacturacaoElectronica.DadosFEParaTestes.CRIA_LISTA_DE_PAGAMENTOS

        textoListaPagamento = FacturacaoElectronica.ConverterFE.DE_LISTA_DE_FACTURAS_PARA_PAGAMENTOS_JSON(listapagamento)
        textoCasaGrande.Text = textoListaPagamento
    End Sub

    ''' <summary>
    ''' Same payment conversion as Button16, wrapped after the test attribute inside braces.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim inicio As String = "{" & vbNewLine & """AtributoSoDeTeste"": ""ValorSoDeTeste""," & vbNewLine
        Dim fim As String = vbNewLine & "}"

        Dim pagamento As New FacturacaoElectronica.FacturaParaRecebidoFE
        Dim listapagamento As List(Of FacturacaoElectronica.FacturaParaRecebidoFE) 'Criar a lista certa(sem mil propriedade)
        Dim textoListaPagamento As String

        listapagamento = New List(Of FacturacaoElectronica.FacturaParaRecebidoFE) 'Separar rubricas

        listapagamento = FacturacaoElectronica.DadosFEParaTestes.CRIA_LISTA_DE_PAGAMENTOS

        textoListaPagamento = FacturacaoElectronica.ConverterFE.DE_LISTA_DE_FACTURAS_PARA_PAGAMENTOS_JSON(listapagamento)

        textoListaPagamento = inicio & "" & textoListaPagamento
        textoListaPagamento = textoListaPagamento & fim

        textoCasaGrande.Text = textoListaPagamento
    End Sub

    ''' <summary>
    ''' Converts one sample document to JSON and shows it unwrapped, through the same calls as
    ''' Button9.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim permitirListaVazia As Boolean = selectorpermitirListaVazia.Checked
        Dim pChavePrivada As String = textoChavePrivada.Text
        Dim pNIF As String = Agora.NifDaEmpresa

        Dim documentoClassico_ As FacturacaoElectronica.Documento
        '------------------------------------------------------------
        Dim simplesCopiarDocumento As New FacturacaoElectronica.Documento
        Dim documentoClassico As New FacturacaoElectronica.Documento


        '------------------------------------------------------------
        '-------------------------------------
        '------------------------------------
        documentoClassico_ = FacturacaoElectronica.DadosFEParaTestes.CRIAR_UM_DOCUMENTO("0", comboTipoDocumento.Text, pNIF, pChavePrivada)

        Dim documentoTEXTO As Object

        documentoTEXTO = _
            FacturacaoElectronica.ConverterFE.DE_DOCUMENTO_PARA_DOCUMENTO_JSON(documentoClassico_, permitirListaVazia)


        textoCasaGrande.Text = documentoTEXTO
    End Sub

    ''' <summary>
    ''' Calls the document total converter with the fixed arguments 1 and 2 and shows whatever text
    ''' it returns.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click

        Dim documentoTEXTO As Object

        documentoTEXTO = _
            FacturacaoElectronica.ConverterFE.DE_VALORES_PARA_TOTAL_DO_DOCUMENTO_JSON1(1, 2)


        textoCasaGrande.Text = documentoTEXTO
    End Sub

    Private Sub F000MENU_FACTURACAO_ELECTRONICA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
