Imports System.Text
Imports System.Text.RegularExpressions
Imports EvreTro
Imports FacturacaoElectronica
Imports Newtonsoft.Json.Linq
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.Crypto.Generators
Imports Org.BouncyCastle.OpenSsl
Imports Org.BouncyCastle.Security

''' <summary>
''' Group B: the e-invoice JSON of F000MENU_FACTURACAO_ELECTRONICA, each job through its button.
''' No key ships: the RSA key is made here at run time and pasted into the key box as PEM.
''' </summary>
Public Class FacturacaoTests

    ''' <summary>
    ''' One 2048-bit pair is made once for the class and shared by every test. The private half
    ''' signs through the key box, and the public half verifies.
    ''' </summary>
    Private Shared ReadOnly Chaves As AsymmetricCipherKeyPair = NovaChave()
    ''' <summary>
    ''' Lowercase hex only. The version digit must be 4 and the variant digit 8, 9, a or b.
    ''' </summary>
    Private Const UuidV4 As String = "^[0-9a-f]{8}-[0-9a-f]{4}-4[0-9a-f]{3}-[89ab][0-9a-f]{3}-[0-9a-f]{12}$"

    Private Shared Function NovaChave() As AsymmetricCipherKeyPair
        Dim gerador As New RsaKeyPairGenerator()
        ' A fresh SecureRandom gives a different key on each run, so no test can fix a signature
        ' value.
        gerador.Init(New KeyGenerationParameters(New SecureRandom(), 2048))
        Return gerador.GenerateKeyPair()
    End Function

    ''' <summary>The private key as PEM: PKCS#8 as OpenSSL 3's genrsa writes it, or PKCS#1 as older ones do.</summary>
    Private Shared Function Pem(ByVal objecto As Object) As String
        Dim texto As New System.IO.StringWriter()
        Dim escritor As New PemWriter(texto)
        ' A Pkcs8Generator is written as a PKCS#8 block. A bare key parameter is written as PKCS#1
        ' for a private key, or as a public key block.
        escritor.WriteObject(objecto)
        ' The writer wraps the StringWriter, so it is flushed before the text is read.
        escritor.Writer.Flush()
        Return texto.ToString()
    End Function

    Private Shared Function Ecra(Optional ByVal tipo As String = "FT", Optional ByVal permitir As Boolean = True) As F000MENU_FACTURACAO_ELECTRONICA
        Dim f As New F000MENU_FACTURACAO_ELECTRONICA()
        f.Show()
        f.comboTipoDocumento.Text = tipo
        f.selectorpermitirListaVazia.Checked = permitir
        ' The key box always gets the PKCS#8 form of the shared private key.
        f.textoChavePrivada.Text = Pem(New Pkcs8Generator(Chaves.Private))
        Return f
    End Function

    Private Shared Function Clicar(ByVal f As F000MENU_FACTURACAO_ELECTRONICA, ByVal botao As Button) As String
        botao.PerformClick()
        ' Most buttons write their JSON fragment to the large box, which is read straight after
        ' the click.
        Return f.textoCasaGrande.Text
    End Function

    Private Shared Function Base64Url(ByVal texto As String) As Byte()
        ' This turns base64url back into Base64 by mapping '-' to '+' and '_' to '/', then padding
        ' to a multiple of four. For example, length 22 gives (4 - 2) Mod 4 = 2 '=' characters,
        ' and length 24 gives 0.
        Return Convert.FromBase64String(texto.Replace("-"c, "+"c).Replace("_"c, "/"c).PadRight(texto.Length + (4 - texto.Length Mod 4) Mod 4, "="c))
    End Function

    ''' <summary>Checks the RS256 JWS with the public key and returns its payload.</summary>
    Private Shared Function Verificado(ByVal jws As String) As JObject
        Dim partes As String() = jws.Split("."c)
        ' The header's alg must be RS256 before the signature is checked.
        Assert.Equal("RS256", CStr(JObject.Parse(Encoding.UTF8.GetString(Base64Url(partes(0))))("alg")))
        Dim verificador As ISigner = SignerUtilities.GetSigner("SHA256withRSA")
        verificador.Init(False, Chaves.Public)
        ' The signed input is the header and payload text exactly as sent, joined by '.', taken as
        ' ASCII bytes.
        Dim entrada As Byte() = Encoding.ASCII.GetBytes(partes(0) & "." & partes(1))
        verificador.BlockUpdate(entrada, 0, entrada.Length)
        Assert.True(verificador.VerifySignature(Base64Url(partes(2))))
        Return JObject.Parse(Encoding.UTF8.GetString(Base64Url(partes(1))))
    End Function

    <Fact>
    Public Sub B4_B12_ListaDeImpostosCruaEEmbrulhada()
        Using f = Ecra()
            ' B4 gives a bare "taxes" member rather than an object, so only its start is checked.
            ' B12 wraps it so that it parses.
            Assert.StartsWith("""taxes"": [", Clicar(f, f.Button4))
            Dim imposto As JToken = JObject.Parse(Clicar(f, f.Button12))("taxes")(0)
            ' A 14% rate on 100000 gives a contribution of 14000.
            Assert.Equal({"IVA", "AO", "NOR", "14", "14000"}, {"taxType", "taxCountry", "taxCode", "taxPercentage", "taxContribution"}.Select(Function(n) CStr(imposto(n))))
            ' A taxed entry carries no exemption code member.
            Assert.Null(imposto("taxExemptionCode"))
        End Using
    End Sub

    <Fact>
    Public Sub B9_B17_B2_UmDocumentoAssinado()
        Using f = Ecra()
            Assert.StartsWith("""documentNo"": ""FT 2025/0""", Clicar(f, f.Button9))
            Assert.StartsWith("""documentNo"": ""FT 2025/0""", Clicar(f, f.Button17))
            Dim documento As JObject = JObject.Parse(Clicar(f, f.Button2))
            Assert.Equal("FT", CStr(documento("documentType")))
            Assert.Equal(100000, CDbl(documento("lines")(0)("creditAmount")))
            ' The gross total of 114000 is the 100000 net plus the 14000 tax.
            Assert.Equal(114000, CDbl(documento("documentTotals")("grossTotal")))
            Assert.Empty(documento("withholdingTaxList"))
            Dim assinado As JObject = Verificado(CStr(documento("jwsDocumentSignature")))
            Assert.Equal("5000000000", CStr(assinado("taxRegistrationNumber")))
            ' The signed payload must carry the same totals as the plain document.
            Assert.True(JToken.DeepEquals(documento("documentTotals"), assinado("documentTotals")))
        End Using
    End Sub

    <Fact>
    Public Sub B5_FicheiroCompletoComAAssinaturaDoSoftware()
        Using f = Ecra()
            Dim ficheiro As JObject = JObject.Parse(Clicar(f, f.Button5))
            Assert.Equal("1.0", CStr(ficheiro("schemaVersion")))
            Assert.Matches(UuidV4, CStr(ficheiro("submissionUUID")))
            Assert.Equal(1, CInt(ficheiro("numberOfEntries")))
            Assert.Equal("FT 2025/0", CStr(ficheiro("documents").Single()("documentNo")))
            Dim info As JToken = ficheiro("softwareInfo")
            Assert.Equal({"Angogestão", "8.5", "378/AGT/2022"}, {"productId", "productVersion", "softwareValidationNumber"}.Select(Function(n) CStr(info("softwareInfoDetail")(n))))
            ' The software signature's payload must equal softwareInfoDetail exactly.
            Assert.True(JToken.DeepEquals(info("softwareInfoDetail"), Verificado(CStr(info("jwsSoftwareSignature")))))
        End Using
    End Sub

    <Fact>
    Public Sub B1_Cabecalho()
        Using f = Ecra()
            f.Button1.PerformClick()
            ' B1 writes to the small box, not the large one that Clicar reads.
            Dim cabecalho As JObject = JObject.Parse(f.textoCasa.Text)
            Assert.Equal("5000000000", CStr(cabecalho("taxRegistrationNumber")))
            Assert.Matches(UuidV4, CStr(cabecalho("submissionUUID")))
            ' The parser would read the time as a Date: the text itself has no time zone.
            Assert.Matches("""submissionTimeStamp"": ""\d{4}-\d\d-\d\dT\d\d:\d\d:\d\d""", f.textoCasa.Text)
        End Using
    End Sub

    <Fact>
    Public Sub B3_LinhasDosProdutos()
        Using f = Ecra()
            Dim linha As JToken = JObject.Parse(Clicar(f, f.Button3))("lines").Single()
            Assert.Equal({"1", "PDT001", "1", "Un", "100000", "100000"}, {"lineNumber", "productCode", "quantity", "unitOfMeasure", "unitPrice", "creditAmount"}.Select(Function(n) CStr(linha(n))))
            ' With type FT the line has a credit amount and no reference.
            Assert.Null(linha("referenceInfo"))
            Assert.Equal("NOR", CStr(linha("taxes")(0)("taxCode")))
        End Using
    End Sub

    <Fact>
    Public Sub B14_B13_Retencoes()
        ' This value is shared, so it is saved here and restored in Finally for the other tests.
        Dim antes As Double = AgoraLocal.ValorRetencao80
        AgoraLocal.ValorRetencao80 = 6.5
        Try
            Using f = Ecra()
                Assert.StartsWith("""withholdingTaxList"": [", Clicar(f, f.Button14))
                Dim retencao As JToken = JObject.Parse(Clicar(f, f.Button13))("withholdingTaxList").Single()
                ' The withheld amount is the 6.5 set above, passed through unchanged.
                Assert.Equal({"II", "Imposto Industrial", "6.5"}, {"withholdingTaxType", "withholdingTaxDescription", "withholdingTaxAmount"}.Select(Function(n) CStr(retencao(n))))
            End Using
        Finally
            AgoraLocal.ValorRetencao80 = antes
        End Try
    End Sub

    <Fact>
    Public Sub B16_B15_Pagamentos()
        Using f = Ecra()
            Assert.StartsWith("""paymentReceipt"": {", Clicar(f, f.Button16))
            Dim factura As JToken = JObject.Parse(Clicar(f, f.Button15))("paymentReceipt")("sourceDocuments").Single()
            Assert.Equal("FT 202/01", CStr(factura("sourceDocumentID")("OriginatingON")))
            ' The receipt settles one source invoice for the 114000 gross total.
            Assert.Equal(114000, CDbl(factura("creditAmount")))
        End Using
    End Sub

    <Fact>
    Public Sub B18_TotaisDe1E2()
        Using f = Ecra()
            ' B18 writes a member, not an object, so it is wrapped in braces before parsing.
            Dim totais As JToken = JObject.Parse("{" & Clicar(f, f.Button18) & "}")("documentTotals")
            ' The totals are the fixed 1, 2 and 3 named by the test, not sums from a document.
            Assert.Equal({"1", "2", "3"}, {"taxPayable", "netTotal", "grossTotal"}.Select(Function(n) CStr(totais(n))))
            Assert.Equal("AOA", CStr(totais("currency")("currencyCode")))
        End Using
    End Sub

    <Fact>
    Public Sub B11_NovoUuidV4()
        Using f = Ecra()
            Dim textos As List(Of String) = Mensagens(Sub() f.Button11.PerformClick())
            ' B11 reports the new UUID as a message instead of writing it to a box.
            Assert.Matches(UuidV4, textos.Single())
        End Using
    End Sub

    <Fact>
    Public Sub B6_CopiaACaixaGrande()
        Using f = Ecra()
            ' While the large box is still empty, B6 must leave the clipboard as it was. Only
            ' after B4 fills the box is its text copied.
            Clipboard.SetText("antes")
            f.Button6.PerformClick()
            Assert.Equal("antes", Clipboard.GetText())
            Clicar(f, f.Button4)
            f.Button6.PerformClick()
            Assert.Equal(f.textoCasaGrande.Text, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub PermitirListaVaziaEscreveOuDeixaDeForaAsListasVazias()
        Using f = Ecra("RC", True)
            ' A receipt has no lines. With the flag on, empty lists are still written, as [].
            Dim recibo As JObject = JObject.Parse(Clicar(f, f.Button2))
            Assert.Empty(recibo("lines"))
            Assert.Empty(recibo("withholdingTaxList"))
            Assert.Equal(114000, CDbl(recibo("paymentReceipt")("sourceDocuments")(0)("creditAmount")))
            Assert.Equal(114000, CDbl(recibo("documentTotals")("netTotal")))
            ' With the flag off, empty lists are left out, and B14 writes nothing at all.
            f.selectorpermitirListaVazia.Checked = False
            recibo = JObject.Parse(Clicar(f, f.Button2))
            Assert.Null(recibo("lines"))
            Assert.Null(recibo("withholdingTaxList"))
            Assert.Equal("", Clicar(f, f.Button14))
        End Using
    End Sub

    <Fact>
    Public Sub TipoDeDocumentoETaxaMudamOQueSeEscreve()
        ' The test tax rate is shared and is restored in Finally below.
        Dim taxa As Double = AgoraLocal.Taxa_do_Imposto_de_Teste
        Using f = Ecra("NC")
            Dim linha As JToken = JObject.Parse(Clicar(f, f.Button3))("lines")(0)
            ' A credit note puts the amount as a debit and refers to an earlier invoice.
            Assert.Equal(100000, CDbl(linha("debitAmount")))
            Assert.Null(linha("creditAmount"))
            Assert.Equal("FT 2025/10000", CStr(linha("referenceInfo")("reference")))
            Dim nota As JObject = JObject.Parse(Clicar(f, f.Button2))
            Assert.Equal("FT 202/01", CStr(nota("lines")(0)("referenceInfo")("reference")))
            Assert.Null(nota("paymentReceipt"))
            ' At rate 0 the tax becomes an exemption with code M13 and zero contribution.
            AgoraLocal.Taxa_do_Imposto_de_Teste = 0
            Try
                Dim isento As JToken = JObject.Parse(Clicar(f, f.Button12))("taxes")(0)
                Assert.Equal("M13", CStr(isento("taxExemptionCode")))
                Assert.Equal(0, CDbl(isento("taxContribution")))
            Finally
                AgoraLocal.Taxa_do_Imposto_de_Teste = taxa
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ChaveEmFaltaOuInutilDaMensagemEChavePkcs1Serve()
        Using f As New F000MENU_FACTURACAO_ELECTRONICA()
            f.Show()
            f.comboTipoDocumento.Text = "FT"
            ' A fresh form starts with an empty key box.
            Assert.Equal("", f.textoChavePrivada.Text)
            ' Empty text, non-PEM text and a public key each give one message about the private
            ' key and an empty signature, but the document is still written.
            For Each chave As String In {"", "não é uma chave", Pem(Chaves.Public)}
                f.textoChavePrivada.Text = chave
                Dim texto As String = Nothing
                Dim textos As List(Of String) = Mensagens(Sub() texto = Clicar(f, f.Button2))
                Assert.Contains("chave privada", textos.Single())
                Assert.Equal("", CStr(JObject.Parse(texto)("jwsDocumentSignature")))
            Next
            ' A PKCS#1 private key signs without any message, and the signature verifies against
            ' the public half.
            f.textoChavePrivada.Text = Pem(Chaves.Private)
            Assert.Empty(Mensagens(Sub() Verificado(CStr(JObject.Parse(Clicar(f, f.Button2))("jwsDocumentSignature")))))
        End Using
    End Sub

End Class
