Imports System.Reflection
Imports Torvalor

''' <summary>
''' Group C: the everyday helpers of Torvalor through their screens, the service declaration PDF
''' and the employees report.
''' </summary>
Public Class TorvalorTests

    Private Shared Sub Clicar(ByVal ligacao As LinkLabel)
        ' LinkLabel has no PerformClick, so its protected OnLinkClicked is called through
        ' reflection with the first link, raising LinkClicked as a real click would. A label with
        ' no links would make Links(0) fail.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ligacao, {New LinkLabelLinkClickedEventArgs(ligacao.Links(0))})
    End Sub

    ''' <summary>
    ''' Runs the action in a new temporary folder as the current one.
    ''' </summary>
    Private Shared Function NumaPastaNova(ByVal acao As Action) As String
        Dim pasta As String = NovaPasta()
        ' The current folder belongs to the whole process. It is put back in Finally even when the
        ' action throws, so other tests still find relative paths where they expect them.
        Dim antes As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = pasta
        Try
            acao()
        Finally
            Environment.CurrentDirectory = antes
        End Try
        ' The folder is returned, not deleted, so the caller can read what the action wrote there.
        Return pasta
    End Function

    ' ---- F000NUMEROS_EXTENSAO, amounts in words and number formats ----

    <Fact>
    Public Sub ExtensoSegueOValorEscritoEOBotao1PedeUmValor()
        Using f As New EvreTro.F000NUMEROS_EXTENSAO
            f.Show()
            ' Changing the text alone rewrites the words, with no button pressed; dots group the
            ' thousands and the comma marks the cents.
            f.txtValor.Text = "123.456.258,99"
            Assert.Equal("cento e vinte e três milhões quatrocentos e cinquenta e seis mil duzentos e cinquenta e oito kwanzas e noventa e nove cêntimos", f.txtExtenso.Text)
            f.txtValor.Text = "1,5"
            ' Button1 on a valid amount shows no message.
            Assert.Empty(Mensagens(Sub() f.Button1.PerformClick()))
            Assert.Equal("um kwanza e cinquenta cêntimos", f.txtExtenso.Text)
            ' Text that is no amount leaves the last words as they were.
            f.txtValor.Text = "1,2,3"
            Assert.Equal("um kwanza e cinquenta cêntimos", f.txtExtenso.Text)
            f.txtValor.Text = ""
            ' An empty box puts the hint, with its example, into the words box; Button1 then shows
            ' the same hint as a message.
            Assert.Equal("Informe um valor válido. Ex: 123.456.258,99", f.txtExtenso.Text)
            Assert.Equal({"Informe um valor válido. Ex: 123.456.258,99"}, Mensagens(Sub() f.Button1.PerformClick()))
        End Using
    End Sub

    <Fact>
    Public Sub ExtensoUsaOELigaEAsEscalasDeAngola()
        Dim extenso As New NumeroPorExtenso
        Dim casos(,) As String = {
            {"0", "zero kwanzas"},
            {"0,01", "um cêntimo"},
            {"16,059", "dezasseis kwanzas e cinco cêntimos"},
            {"100", "cem kwanzas"},
            {"101", "cento e um kwanzas"},
            {"1.100", "mil e cem kwanzas"},
            {"1.230", "mil duzentos e trinta kwanzas"},
            {"1.000.000", "um milhão de kwanzas"},
            {"1.200.000", "um milhão e duzentos mil kwanzas"},
            {"1.200.300", "um milhão duzentos mil e trezentos kwanzas"},
            {"2.000.000.000", "dois mil milhões de kwanzas"},
            {"5.003.000.001", "cinco mil e três milhões e um kwanzas"},
            {"1.000.000.000.000", "um bilião de kwanzas"}}
        For i As Integer = 0 To casos.GetUpperBound(0)
            Assert.Equal(casos(i, 1), extenso.CONVERTER_PARA_EXTENSO_AOA(casos(i, 0)))
        Next
        ' A letter in the amount throws FormatException instead of giving words.
        Assert.Throws(Of FormatException)(Function() extenso.CONVERTER_PARA_EXTENSO_AOA("12a"))
    End Sub

    <Fact>
    Public Sub FormatosAGTEDoClienteEmKZ()
        Using f As New EvreTro.F000NUMEROS_EXTENSAO
            f.Show()
            f.txtValor.Text = "1500"
            ' Button2 writes 1500 in the AGT format: no grouping, a point and two decimals.
            ' Button4 writes the client format with four decimals and KZ.
            f.Button2.PerformClick()
            Assert.Equal("1500.00", f.textoNumeroFormatado.Text)
            f.Button4.PerformClick()
            Assert.Equal("1.500,0000 KZ", f.textoNumeroFormatado.Text)
        End Using
        ' 1234567.891 with 2 decimals becomes ,89 with AOA in front; the AGT format keeps the
        ' minus sign, so -0.5 is -0.50.
        Assert.Equal("AOA 1.234.567,89", Converter.COLOCAR_NO_FORMATO_CLIENTE(1234567.891, True, "AOA", 2))
        Assert.Equal("-0.50", Converter.COLOCAR_NO_FORMATO_AGT(-0.5))
    End Sub

    <Fact>
    Public Sub PrecoTaxaEArredondamentoComIva()
        ' A price may be zero but not negative or words; a tax of 14 passes, while 7777 or an
        ' empty text fails.
        Assert.Equal({True, True, False, False}, {"7777", "0", "-1", "sete"}.Select(Function(t) Validar.PRECO_DE_PRODUTO(t)))
        Assert.Equal({True, False, False}, {"14", "7777", ""}.Select(Function(t) Validar.TAXA(t)))
        ' 787 with 5 % IVA is 826.35, rounded down to the unit (Nenhum: not rounded).
        Assert.Equal({820.0, 800.0, 0.0, 826.35}, {"Dezena", "Centena", "Milhar", "Nenhum"}.Select(Function(u) Numeros.ARREDONDAR_TUDO_POR_DEFEITO_COM_IVA(787, 5, u)))
        ' Milhar gives 0 above because 826.35 rounded down to thousands is 0. Here 1000 plus 14 %
        ' is 1140, already a whole ten, so Dezena leaves it as it is.
        Assert.Equal(1140.0, Numeros.ARREDONDAR_TUDO_POR_DEFEITO_COM_IVA(1000, 14, "Dezena"))
    End Sub

    ' ---- F000Numeros23 and F000DATAS, months and dates ----

    <Fact>
    Public Sub MesDaPrimeiroEUltimoDiaENome()
        Using f As New EvreTro.F000Numeros23
            f.Show()
            f.textoAno.Text = "2024"
            f.textoMes.Text = "2"
            f.Button1.PerformClick()
            ' 2024 is a leap year, so February ends on the 29th; the dates are compared as the
            ' current culture prints them.
            Assert.Equal({CStr(#2/1/2024#), CStr(#2/29/2024#), "Fevereiro"}, {f.legendaPrimeiroDia.Text, f.legendaUltimoDia.Text, f.legendaNome.Text})
            f.textoAno.Text = "2023"
            f.textoMes.Text = "12"
            f.Button1.PerformClick()
            Assert.Equal({CStr(#12/1/2023#), CStr(#12/31/2023#), "Dezembro"}, {f.legendaPrimeiroDia.Text, f.legendaUltimoDia.Text, f.legendaNome.Text})
            f.textoAno.Text = ""
            ' An empty year makes Button1 only warn.
            Assert.Equal({"Informe o ano e o mês"}, Mensagens(AddressOf f.Button1.PerformClick))
        End Using
        ' February 2023 ends on the 28th, and month 13 throws when MeuMes is built.
        Assert.Equal(#2/28/2023#, New MeuMes(2023, 2).UltimoDIA)
        Assert.Throws(Of ArgumentOutOfRangeException)(Function() New MeuMes(2023, 13))
    End Sub

    <Fact>
    Public Sub DatasGuardadasLidasEListadas()
        ' The screen reads its database from this shared field, so it is pointed at a new base
        ' before the screen opens.
        EvreTro.Module1.Caminho_do_Banco = NovaBase()
        Using f As New EvreTro.F000DATAS
            f.Show()
            ' An empty table gives the empty date.
            Assert.Equal({CStr(New Date)}, Mensagens(Sub() f.Button3.PerformClick()))
            ' Button4 stores the current moment: its first message is the stored date and its
            ' second the success text.
            Dim guardada As List(Of String) = Mensagens(Sub() f.Button4.PerformClick())
            Assert.Equal("ADICIONADO COM SUCESSO", guardada(1))
            Assert.Equal(1L, Sql(EvreTro.Module1.Caminho_do_Banco, "SELECT COUNT(*) FROM TabelaData"))
            ' Button3 reads back the same date as text, and Button6 gives its hour.
            Assert.Equal({guardada(0)}, Mensagens(Sub() f.Button3.PerformClick()))
            Assert.Equal({CStr(CDate(guardada(0)).Hour)}, Mensagens(Sub() f.Button6.PerformClick()))

            ' B5 lists only the dates later than now.
            Sql(EvreTro.Module1.Caminho_do_Banco, "INSERT INTO TabelaData (DataCompleta) VALUES ('2099-01-02 08:30:00')")
            ' The date Button4 stored is no longer later than now, so only the 2099 row is listed.
            f.Button5.PerformClick()
            Assert.Equal(1, f.DataGridView1.Rows.Count)
            Assert.Equal(#1/2/2099 8:30:00 AM#, f.DataGridView1.Rows(0).Cells("Data").Value)
        End Using
    End Sub

    <Fact>
    Public Sub DatasComHoraDadaEMinutosEntreDuasHoras()
        Using f As New EvreTro.F000DATAS
            f.Show()
            ' Button7 builds today at 10:10:10; Button11 shows today, then today at 14:20:22.
            Assert.Equal({CStr(Today.AddHours(10).AddMinutes(10).AddSeconds(10))}, Mensagens(Sub() f.Button7.PerformClick()))
            Assert.Equal({"Data de hoje: " & CStr(Today), "Nova data completa: " & CStr(Today.Add(New TimeSpan(14, 20, 22)))}, Mensagens(Sub() f.Button11.PerformClick()))
            ' With the screen's starting times, Button9 reports 120 minutes.
            Assert.Equal({"120"}, Mensagens(Sub() f.Button9.PerformClick()))
            f.textoDataEntrada.Text = "08H05"
            f.textoDataSaida.Text = "17H45"
            Mensagens(Sub() f.Button9.PerformClick())
            ' 08H05 to 17H45 is 9 h 40 min, which is 580 minutes; the message is caught so it does
            ' not block the test.
            Assert.Equal("580", f.legendaMinutos.Text)
        End Using
        ' The helper gives 9 for the same two times: it counts only whole hours and drops the 40
        ' minutes.
        Assert.Equal(9, Tempo.DIFERENCA_DE_TEMPO_ENTRE_DUAS_HORAS_DO_MESMO_DIA("08", "05", "17", "45", "H"))
        ' The date is kept and its time of day is replaced by 7:08:09, whatever time it had.
        Assert.Equal(#3/4/2024 7:08:09 AM#, Tempo.Criar_data_Completa_Em_DATA(#3/4/2024 11:59:00 PM#, 7, 8, 9))
    End Sub

    ' ---- F000FICHEIROS, FrmTextos, formValidacaDeCampos, FrmCritografia ----

    <Fact>
    Public Sub FicheirosPastaDoFicheiroEJsonGravado()
        Using f As New EvreTro.F000FICHEIROS
            f.Show()
            ' B1's dialog put the path of the chosen file into the box; B2 takes its folder.
            f.textoNumero.Text = "/home/ana/diagnostico/AGDIAGNOSTIC.nata"
            ' Button2 takes the folder part of the path in the box; an empty box gives an empty
            ' folder.
            f.Button2.PerformClick()
            Assert.Equal("/home/ana/diagnostico", f.legendaCaminhoDaPasta.Text)
            f.textoNumero.Text = ""
            f.Button2.PerformClick()
            Assert.Equal("", f.legendaCaminhoDaPasta.Text)

            ' B3's folder dialog, cancelled: no folder.
            Assert.Equal({""}, Mensagens(Sub() f.Button3.PerformClick(), Sub(d) d.Close()))

            ' Button4 writes Ficheiro.json into the current folder, here a new one, so the text
            ' can be read from the folder returned.
            Dim pasta As String = NumaPastaNova(Sub() Assert.Equal({"GRAVADO COM SUCESSO!"}, Mensagens(Sub() f.Button4.PerformClick())))
            Assert.Equal("SEM CONTEUDO", IO.File.ReadAllText(IO.Path.Combine(pasta, "Ficheiro.json")))
            ' A folder in the file's place: nothing can be written.
            NumaPastaNova(Sub()
                              ' A folder named Ficheiro.json blocks the write, and the failure
                              ' comes as a message, not an exception.
                              IO.Directory.CreateDirectory("Ficheiro.json")
                              Assert.Equal({"NÃO FOI POSSÍVEL GRAVAR!"}, Mensagens(Sub() f.Button4.PerformClick()))
                          End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub FicheiroGravadoLeSeIgualEOQueNaoExisteLeVazio()
        Dim caminho As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".torvalor")
        ' A file that does not exist reads as an empty string.
        Assert.Equal("", Ficheiro.LER_FICHEIRO(caminho))
        Ficheiro.GRAVAR_FICHEIRO(caminho, "chave" & vbCrLf & "ç")
        ' The line break and the ç come back unchanged.
        Assert.Equal("chave" & vbCrLf & "ç", Ficheiro.LER_FICHEIRO(caminho))
    End Sub

    <Fact>
    Public Sub NomeAbreviadoA25Caracteres()
        Using f As New EvreTro.FrmTextos
            f.Show()
            f.Button1.PerformClick()
            Assert.Equal("Carlos Eduardo F. Ribeiro", f.legendaNomeFinal.Text)
            f.textoNomeOriginal.Text = "Maria da Conceição Domingos Antunes Sebastião"
            f.Button1.PerformClick()
            ' The middle names become initials and da is dropped, leaving 24 characters.
            Assert.Equal("Maria C. D. A. Sebastião", f.legendaNomeFinal.Text)
        End Using
        ' A name within the limit is kept as it is; a single word longer than the limit is cut to
        ' it, from 15 letters to 10.
        Assert.Equal("Ana Maria Paula", Textos.Abreviar("Ana Maria Paula", 25))
        Assert.Equal("Abcdefghij", Textos.Abreviar("Abcdefghijklmno", 10))
    End Sub

    <Fact>
    Public Sub DicasSeguemNomeTelefoneEEmail()
        Using f As New EvreTro.formValidacaDeCampos
            f.Show()
            f.textoNome.Text = "X"
            f.textoTelefone.Text = "12345"
            f.textoEmail.Text = "ana@exemplo"
            ' Each hint label shows while its field is invalid: a one-letter name, a five-digit
            ' phone and an e-mail with no dot after the @.
            Assert.Equal({True, True, True}, {f.legendaNome.Visible, f.legendaTelefone.Visible, f.legendaEmail.Visible})
            f.textoNome.Text = "Lira & Filhos, Lda."
            f.textoTelefone.Text = "923 456 789"
            f.textoEmail.Text = "ana@exemplo.ao"
            ' Spaces, an ampersand, a comma and dots are all allowed in a company name, and a
            ' phone may contain spaces.
            Assert.Equal({False, False, False}, {f.legendaNome.Visible, f.legendaTelefone.Visible, f.legendaEmail.Visible})
        End Using
        ' The +244 and 00244 prefixes are accepted; 8 digits, or 9 digits starting with 8, are
        ' not.
        Assert.Equal({True, True, False, False}, {"+244 222 123 456", "00244923456789", "92345678", "823456789"}.Select(Function(t) Validar.Telefone(t)))
        ' A space, or a dot at the end, makes an e-mail invalid; a leading space makes a company
        ' name invalid.
        Assert.Equal({False, False}, {"ana @exemplo.ao", "ana@exemplo."}.Select(Function(t) Validar.Email(t)))
        Assert.False(Validar.NomeDeEmpresa(" Lira"))
    End Sub

    <Fact>
    Public Sub CriptografiaDesfeitaPeloBotao2()
        Using f As New EvreTro.FrmCritografia
            f.Show()
            ' Accents, a colon, dots and a comma must all survive Button1's encryption and
            ' Button2's decryption.
            For Each texto As String In {"Torvalor", "Ação: 1.500,00 Kz!"}
                f.textoOriginal1.Text = texto
                f.Button1.PerformClick()
                Assert.NotEqual(texto, f.textoCriptografado.Text)
                f.Button2.PerformClick()
                Assert.Equal(texto, f.textoOriginal2.Text)
            Next
        End Using
        ' Text that is not an encrypted value makes DESENCRIPTAR throw FormatException.
        Assert.Throws(Of FormatException)(Function() New CriptoNataEstatico().DESENCRIPTAR("não é"))
    End Sub

    ' ---- FrmEnderecoXML ----

    <Fact>
    Public Sub EnderecoVaiParaXmlEVoltaAsCaixas()
        Using f As New EvreTro.FrmEnderecoXML
            f.Show()
            Dim caixas As TextBox() = {f.textoPais, f.textoProvincia, f.textoMunicipio, f.textoCidade, f.textoBairro, f.textoRua, f.textoPorta, f.textoReferencia}
            ' The boxes start filled; their texts are kept to check that Button3 restores them
            ' exactly.
            Dim escritos As String() = caixas.Select(Function(c) c.Text).ToArray
            f.Button1.PerformClick()
            ' Button1 builds XML from the boxes, Button2 clears them and Button3 fills them back
            ' from the XML.
            Assert.Contains("<Rua>Do Lisboa</Rua>", f.textoEnderecoXML.Text)
            f.Button2.PerformClick()
            Assert.All(caixas, Sub(c) Assert.Equal("", c.Text))
            f.Button3.PerformClick()
            Assert.Equal(escritos, caixas.Select(Function(c) c.Text).ToArray)

            ' LinkLabel2 shows the address from the XML as one line: street, door, city and
            ' reference.
            Assert.Equal({"Rua Do Lisboa, Nº SN, Carmona, Atrás do posto médico"}, Mensagens(Sub() Clicar(f.LinkLabel2)))
            f.Button5.PerformClick()
            Assert.Equal("", f.textoEnderecoXML.Text)
            ' Button5 empties the XML box and Button4 puts a sample address in it; LinkLabel1's
            ' line for that address runs from street to country.
            f.Button4.PerformClick()
            Assert.Contains("<CodigoPostal>xxx</CodigoPostal>", f.textoEnderecoXML.Text)
            Assert.Equal({"Rua Jamaica, Nº 002, Bairro Candombe Velho, Carmona, Uíge, Luanda, Angola"}, Mensagens(Sub() Clicar(f.LinkLabel1)))

            Clicar(f.LinkLabel3)
            Clicar(f.LinkLabel4)
            ' LinkLabel3 and LinkLabel4 each add one row to the grid, and the second row's street
            ' is Jamaica.
            Assert.Equal(2, f.DataGridView1.Rows.Count)
            Assert.Equal("Jamaica", f.DataGridView1.Rows(1).Cells("Rua").Value)
        End Using
    End Sub

    <Fact>
    Public Sub EnderecoEmXmlNadaPerde()
        Dim propriedades As PropertyInfo() = GetType(EnderecoAGT).GetProperties()
        Dim endereco As New EnderecoAGT
        ' Every property is set to its own name plus the XML special characters and ç, so the
        ' round trip must escape and unescape them; SetValue with a string assumes each property
        ' is a String.
        For Each p As PropertyInfo In propriedades
            p.SetValue(endereco, p.Name & " <&>'"" ç")
        Next
        ' An empty Porta and a Nothing Bairro must both come back as they went, because Equal
        ' below tells Nothing apart from an empty string.
        endereco.Porta = ""
        endereco.Bairro = Nothing
        Dim volta As EnderecoAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(EnderecoAGT.CRIAR_ENDERECO_XML_A_PARTIR_Da_classe(endereco))
        ' The list form is tried with a second address that has only Rua set.
        Dim lista As List(Of EnderecoAGT) = EnderecoAGT.CONVERTER_DE_XML_PARA_LISTA_AGT(EnderecoAGT.CONVERTER_DE_LISTA_AGT_PARA_XML({endereco, New EnderecoAGT With {.Rua = "B"}}.ToList))
        Assert.Equal(2, lista.Count)
        Assert.Equal("B", lista(1).Rua)
        For Each p As PropertyInfo In propriedades
            Assert.Equal(p.GetValue(endereco), p.GetValue(volta))
            Assert.Equal(p.GetValue(endereco), p.GetValue(lista(0)))
        Next
        ' Only two of the nine values are given; the empty ones are left out of the header, which
        ' joins just the street and the city with a comma.
        Assert.Equal("Rua Jamaica, Luanda", EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(EnderecoAGT.CRIAR_ENDERECO_XML_A_PARTIR_DOS_ATRIBUTOS("", "Jamaica", "", "", "", "Luanda", "", "", "")))
    End Sub

    ' ---- The service declaration PDF and the employees report ----

    <Fact>
    Public Sub DeclaracaoDeServicoEmPdf()
        Dim pdf As New EvreTro.PdfTesteMELNORO("REPÚBLICA DE ANGOLA", "GOVERNO PROVINCIAL DO UÍGE", "GABINETE PROVINCIAL DA EDUCAÇÃO", "ESCOLA PRIMÁRIA Nº 12", "Ana Lemos", "Directora", "Escola 12", "abono de família", False, "Professor", "Efectivo", "Por ser verdade.", "da", "False")
        Dim textos As List(Of String) = Nothing
        ' The PDF is written to the current folder, so it is made inside a new one. 7 is the
        ' declaration number. #1/9/2015# is a VB literal read month first, so it means 9 January.
        Dim pasta As String = NumaPastaNova(Sub() textos = Mensagens(Sub() pdf.CRIAR_RELATORIO(7, "João Manuel", "Pedro", "Rosa", "M", #3/5/1990#, "001234567UE041", #1/9/2015#, "Uíge", "Uíge", "Negage", "Negage", "Professor", 150000, "A1", 10)))
        Assert.Equal({"RELATÓRIO GERADO COM SUCESSO!"}, textos)
        Dim leitor As New iTextSharp.text.pdf.PdfReader(IO.Path.Combine(pasta, "DalmeTor.pdf"))
        ' The page's text, as the strings its content shows, in the PDF's one-byte encoding.
        Dim conteudo As String = Text.Encoding.GetEncoding(1252).GetString(leitor.GetPageContent(1))
        Dim texto As String = String.Concat(Text.RegularExpressions.Regex.Matches(conteudo, "\((.*?)\)\s*Tj").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value))
        leitor.Close()
        Assert.Equal(1, leitor.NumberOfPages)
        ' The number 7 is padded to three digits and followed by the current year.
        Assert.Contains("DECLARAÇÃO DE SERVÍÇO Nº 007/" & Now.Year, texto)
        Assert.Contains("João Manuel", texto)
        ' #3/5/1990# is read month first, so it is 5 March 1990, with the day padded to two
        ' digits.
        Assert.Contains("nascido aos 05 de Março de 1990", texto)
        Assert.Contains("aos 09 de Janeiro de 2015.", texto)
        Assert.Contains("destina-se para efeitos de abono de família.", texto)
    End Sub

    <Fact>
    Public Sub RelatorioDeFuncionariosMostraAsQuatroLinhasEOBotao1AchaWord()
        Using f As New EvreTro.frmRelatorioDeFuncionarios
            f.Show()
            ' The report's rows are read from the DataGridView inside the viewer, which must hold
            ' exactly one.
            Dim grelha As DataGridView = f.ReportViewer1.Controls.OfType(Of DataGridView).Single
            Assert.Equal(4, grelha.Rows.Count)
            Assert.Equal("NomeCompleto", grelha.Columns(0).Name)
            Assert.All(grelha.Rows.Cast(Of DataGridViewRow), Sub(l) Assert.Equal({"João Exemplo", "Informática"}, {l.Cells("NomeCompleto").Value, l.Cells("AreaDeFormacao").Value}))
            ' Button1's only message is WORD.
            Assert.Equal({"WORD"}, Mensagens(Sub() f.Button1.PerformClick()))
        End Using
    End Sub

End Class
