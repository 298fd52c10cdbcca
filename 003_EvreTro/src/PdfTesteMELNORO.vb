' Builds a one-page service declaration for one employee as a PDF with iTextSharp and writes it to
' DalmeTor.pdf in the current working directory. The constructor stores texts that stay the same
' across declarations (header lines, the chief's name and post, the institution, the default
' purpose, the category and the authentication text). CRIAR_RELATORIO merges those with the
' per-employee arguments into centred header and title paragraphs, justified body paragraphs and a
' centred signature block. The document must be opened before the page border is drawn and closed
' before its stream. Only after both does the method report success and, if asked, open the file.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports Torvalor

''' <summary>
''' One instance can produce several declarations, since only CRIAR_RELATORIO's arguments change per
''' employee; each call overwrites the same output file.
''' </summary>
Public Class PdfTesteMELNORO

    Property Cabecalho_A As String
    Property Cabecalho_B As String
    Property Cabecalho_C As String
    Property Cabecalho_D As String
    Property Nome_do_Chefe As String
    Property Cargo_do_Chefe As String
    Property Nome_da_Instituicao As String

    ''' <summary>
    ''' Placed between the chief's post and the institution name in the opening sentence, with a
    ''' single space on each side.
    ''' </summary>
    Property Aux_Ligador_de_CARGO_e_INSTITUTICAO As String

    Property Efeito As String
    Property Categoria_Do_Funcionario As String
    Property Vinculo As String
    ''' <summary>
    ''' Printed unchanged as its own justified paragraph, after the category and salary paragraph.
    ''' </summary>
    Property Declaracao_de_Autenticacao As String

    ''' <summary>
    ''' When True, CRIAR_RELATORIO ignores Efeito and asks the user for the purpose through an
    ''' InputBox each time it runs.
    ''' </summary>
    Property Personalizar_Efeito As Boolean
    Property Abrir_Relatorio As Boolean


    ''' <summary>
    ''' Copies each argument into its property. Abrir50 is a String assigned to a Boolean property,
    ''' so VB's implicit conversion needs text it can read as a Boolean, such as "True" or "False".
    ''' </summary>
    Sub New(ByVal Cab_A As String, ByVal Cab_B As String, ByVal Cab_C As String, ByVal Cab_D As String, ByVal Nome_Chefe50 As String, ByVal Cargo_Chefe50 As String, ByVal Nome_Instituicao50 As String, ByVal Efeito50 As String, ByVal Personalizar_Efeito50 As Boolean, ByVal Categoria50 As String, ByVal Vinculo50 As String, ByVal Declaração_de_Autenticacao50 As String, ByVal lIGADORDE_cARGO_e_iNSTITUICAO50 As String, ByVal Abrir50 As String)

        Cabecalho_A = Cab_A
        Cabecalho_B = Cab_B
        Cabecalho_C = Cab_C
        Cabecalho_D = Cab_D
        Nome_do_Chefe = Nome_Chefe50
        Cargo_do_Chefe = Cargo_Chefe50
        Nome_da_Instituicao = Nome_Instituicao50
        Efeito = Efeito50
        Personalizar_Efeito = Personalizar_Efeito50
        Categoria_Do_Funcionario = Categoria50
        Vinculo = Vinculo50
        Declaracao_de_Autenticacao = Declaração_de_Autenticacao50
        Aux_Ligador_de_CARGO_e_INSTITUTICAO = lIGADORDE_cARGO_e_iNSTITUICAO50
        Abrir_Relatorio = Abrir50
    End Sub


    ''' <summary>
    ''' EFECTIVA O RELATORIO.
    ''' </summary>
    Public Sub CRIAR_RELATORIO(ByVal Numero_da_Declaracao50 As Integer, ByVal Nome50 As String, ByVal Pai50 As String, ByVal Mae50 As String, ByVal Genero50 As String, ByVal Data_Nascimento50 As Date, ByVal BI50 As String, ByVal Data_BI50 As Date, ByVal LocalBI50 As String, ByVal Provincia50 As String, ByVal Municipio50 As String, ByVal Naturalidade50 As String, ByVal Nome_Categoria50 As String, ByVal Salario50 As Double, ByVal Numero_Agente80 As String, ByVal Tempo_de_servico50 As Integer)

        ' FileMode.Create replaces any existing DalmeTor.pdf, so each call overwrites the previous
        ' declaration.
        Dim fs As New FileStream("DalmeTor.pdf", FileMode.Create)
        Dim document As New Document
        ' GetInstance binds the writer to the stream, and the document must be opened before
        ' writer.DirectContent is drawn on below.
        Dim writer As PdfWriter = PdfWriter.GetInstance(document, fs)
        document.Open()

        Dim myFont As Font
        Dim myFont14 As Font
        Dim myFont50 As Font
        Dim myFont10 As Font
        Dim myFont15 As Font
        Dim myFont_INSTIUTICAO As Font

        Dim blackColor As New BaseColor(System.Drawing.Color.Black)
        Dim Red_Color As New BaseColor(System.Drawing.Color.Red)
        Dim Black_Color As New BaseColor(System.Drawing.Color.Black)
        Dim Black_Color2 As New BaseColor(System.Drawing.Color.Black)
        Dim blackColor_INSTIUTICAO As New BaseColor(System.Drawing.Color.Black)

        ' Body text uses 13 pt; the name is the only body text in the bold 13 pt font.
        myFont = FontFactory.GetFont("Times New Roman", 13, Font.BOLD, blackColor)
        myFont50 = FontFactory.GetFont("Times New Roman", 16, Font.BOLD Or Font.UNDERLINE, Black_Color2)
        ' Same style as myFont50 but red, used only for the declaration number so it stands out
        ' inside the title.
        myFont14 = FontFactory.GetFont("Times New Roman", 16, Font.BOLD Or Font.UNDERLINE, Red_Color)

        myFont15 = FontFactory.GetFont("Times New Roman", 13, Black_Color)
        myFont10 = FontFactory.GetFont("Times New Roman", 10, Black_Color)
        myFont_INSTIUTICAO = FontFactory.GetFont("TORVALOR", 18, Font.BOLD, blackColor_INSTIUTICAO)

        ' DirectContent draws outside the paragraph flow, so the border does not move the text.
        ' With iTextSharp's default A4 page of 595 by 842 points, the rectangle spans x 20 to 570
        ' and y 30 to 810, stroked 4 points wide.
        Dim content As PdfContentByte = writer.DirectContent
        content.SetLineWidth(4)
        content.Rectangle(20, 30, 550, 780)
        content.ClosePathStroke()

        'DADO PARA O CABEÇALHO DO PAPEL
        Dim phrase1 As Phrase
        Dim phrase2 As Phrase
        Dim phrase3 As Phrase
        Dim paragraph As Paragraph
        Dim paragraph1 As Paragraph

        Dim paragraphCabecalho_1 As New Paragraph(Cabecalho_A, myFont15)
        Dim paragraphCabecalho_2 As New Paragraph(Cabecalho_B, myFont15)
        Dim paragraphCabecalho_3 As New Paragraph(Cabecalho_C, myFont15)
        Dim paragraphCabecalho_4 As New Paragraph(Cabecalho_D, myFont15)

        Dim efeitoTotal As String

        ' Negative spacing pulls the header lines closer together; the fourth line gets 20 points
        ' to separate the header from the title.
        paragraphCabecalho_1.SpacingAfter = -4
        paragraphCabecalho_2.SpacingAfter = -4
        paragraphCabecalho_3.SpacingAfter = -4
        paragraphCabecalho_4.SpacingAfter = 20

        Dim Numero_Declaracao As String
        Numero_Declaracao = Numero_da_Declaracao50
        ' The integer is turned into a String and passed to the Converter helper with length 3;
        ' the result becomes the red number in the title.
        Numero_Declaracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_Declaracao, 3)

        Dim phraseTitulo As New Phrase("DECLARAÇÃO DE SERVÍÇO Nº ", myFont50)
        Dim phraseNumero As New Phrase(Numero_Declaracao, myFont14)
        ' The year is taken from the system clock when the report is generated, not from any
        ' argument.
        Dim phraseAno As New Phrase("/" & CStr(Now.Year), myFont50)

        Dim paragraphTitulo As New Paragraph
        paragraphTitulo.Add(phraseTitulo)
        paragraphTitulo.Add(phraseNumero)
        paragraphTitulo.Add(phraseAno)
        paragraphTitulo.SpacingAfter = 20

        ' Two empty lines push the header down, away from the top edge of the border.
        document.Add(Chunk.NEWLINE)
        document.Add(Chunk.NEWLINE)

        paragraphCabecalho_1.Alignment = Element.ALIGN_CENTER
        paragraphCabecalho_2.Alignment = Element.ALIGN_CENTER
        paragraphCabecalho_3.Alignment = Element.ALIGN_CENTER
        paragraphCabecalho_4.Alignment = Element.ALIGN_CENTER
        paragraphTitulo.Alignment = Element.ALIGN_CENTER

        document.Add(paragraphCabecalho_1)
        document.Add(paragraphCabecalho_2)
        ' Cabecalho_C and Cabecalho_D must not be Nothing, because .Length is read directly; an
        ' empty string just leaves that header line out.
        If Cabecalho_C.Length > 0 Then
            document.Add(paragraphCabecalho_3)
        End If
        If Cabecalho_D.Length > 0 Then
            document.Add(paragraphCabecalho_4)
        End If
        document.Add(paragraphTitulo)

        Dim data_Dia_nasc As Integer
        Dim Data_Mes_NAsc As String
        Dim Data_Ano_Nasc As Integer

        Dim data_Dia_BI As Integer
        Dim Data_Mes_BI As String
        Dim Data_Ano_BI As Integer

        ' For a birth date of 5 March 1990, the day 5 goes to the Converter helper with length 2,
        ' the month 3 goes to Tempo.NUMERO_para_NOME_do_MES, and the year 1990 is kept as is.
        ' These parts are joined later with " de ".
        data_Dia_nasc = Data_Nascimento50.Day
        Data_Mes_NAsc = Tempo.NUMERO_para_NOME_do_MES(Data_Nascimento50.Month)
        Data_Ano_Nasc = Data_Nascimento50.Year

        data_Dia_BI = Data_BI50.Day
        Data_Mes_BI = Tempo.NUMERO_para_NOME_do_MES(Data_BI50.Month)
        Data_Ano_BI = Data_BI50.Year

        efeitoTotal = Efeito
        ' If the user cancels the InputBox, it returns an empty string, and the closing note then
        ' reads "para efeitos de .".
        If Personalizar_Efeito Then
            efeitoTotal = InputBox("Informe o efeito: ", "Efeito da declaração", "")
        End If

        Dim Data_Nasc_dia50, Data_BI_50 As String
        Dim salario20 As String

        Data_Nasc_dia50 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(data_Dia_nasc, 2)
        Data_BI_50 = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(data_Dia_BI, 2)

        ' The custom format string groups thousands and keeps two decimal places.
        salario20 = Salario50.ToString("#,###.00, Kz")

        ' The fifteen leading spaces act as a first-line indent. The sentence reads: chief name,
        ' post, linking text, institution, then "declara que, ", followed straight by the
        ' employee's name.
        Dim FraseInicial As String = "               " + Nome_do_Chefe + ", " + Cargo_do_Chefe + " " + Aux_Ligador_de_CARGO_e_INSTITUTICAO + " " + Nome_da_Instituicao + ", declara que, "

        phrase1 = New Phrase(FraseInicial, myFont15)
        phrase2 = New Phrase(Nome50, myFont)
        phrase3 = New Phrase(", Filho de " + Pai50 + " e de " + Mae50 + ", nascido aos ", myFont15)

        Dim phrase3ContinuaçãoDATA As New Phrase(Data_Nasc_dia50 & " de " & Data_Mes_NAsc & " de " & CStr(Data_Ano_Nasc), myFont15)
        Dim phrase4 As New Phrase(", natural de " + Naturalidade50 + ", Municipio de " + Municipio50, myFont15)
        Dim phrase5 As New Phrase(", Província de " + Provincia50 + ", portador do Bilhete de identidadede nº ", myFont15)
        Dim phrase6 As New Phrase(BI50 + ", passado pelo arquivo de identificação de " + LocalBI50, myFont15)
        Dim phrase7 As New Phrase(", aos " & Data_BI_50 & " de " & Data_Mes_BI & " de " & CStr(Data_Ano_BI) & ".", myFont15)
        ' Same fifteen-space indent as the opening sentence. The category comes from the
        ' Categoria_Do_Funcionario property, not from Nome_Categoria50.
        Dim phrase8 As New Phrase("               É Funcionário desta instituição, com a categoria de " + Categoria_Do_Funcionario, myFont15)
        Dim phrase9 As New Phrase(", Auferindo um salário de " + salario20, myFont15)
        Dim AutenticaçãoByCurso As New Phrase(Declaracao_de_Autenticacao, myFont15)
        Dim nota As New Phrase("               Nota: Esta Declaração, destina-se para efeitos de " + efeitoTotal + ".", myFont15)

        ' Phrases are added in reading order, so they form one continuous sentence from the
        ' chief's statement through the identity card details.
        paragraph = New Paragraph
        paragraph.Add(phrase1)
        paragraph.Add(phrase2)
        paragraph.Add(phrase3)
        paragraph.Add(phrase3ContinuaçãoDATA)
        paragraph.Add(phrase4)
        paragraph.Add(phrase5)
        paragraph.Add(phrase6)
        paragraph.Add(phrase7)

        Dim paragraph20 As Paragraph
        paragraph20 = New Paragraph
        paragraph20.Add(phrase8)
        paragraph20.Add(phrase9)
        paragraph20.SpacingAfter = 8

        paragraph1 = New Paragraph
        paragraph1.Add(AutenticaçãoByCurso)
        paragraph1.SpacingAfter = 8

        Dim NOta_Final As Paragraph
        NOta_Final = New Paragraph
        NOta_Final.Add(nota)
        NOta_Final.SpacingAfter = 8

        ' Justified alignment spreads the long phrase-built lines across the full text width.
        paragraph.Alignment = Element.ALIGN_JUSTIFIED
        paragraph20.Alignment = Element.ALIGN_JUSTIFIED
        paragraph1.Alignment = Element.ALIGN_JUSTIFIED
        NOta_Final.Alignment = Element.ALIGN_JUSTIFIED

        paragraph.SpacingAfter = 8

        'ADICIONAR PARAGRÁFOS AO RELATORIO..........
        document.Add(paragraph)
        document.Add(paragraph20)
        document.Add(paragraph1)
        document.Add(NOta_Final)

        document.Add(Chunk.NEWLINE)
        document.Add(Chunk.NEWLINE)
        document.Add(Chunk.NEWLINE)

        Dim dia_atual As Integer = Now.Day
        Dim mes_atual As String = Tempo.NUMERO_para_NOME_do_MES(Now.Month)
        Dim ano_atual As Integer = Now.Year

        'LOCAL E DATA DEACTUAL DE EMISSAO
        Dim paragraphdataLocalDeEmissao As Paragraph

        ' The place-and-date line uses the institution name and today's date from Now, not the
        ' dates passed in.
        paragraphdataLocalDeEmissao = New Paragraph(Nome_da_Instituicao & ", AOS " & CStr(dia_atual) & " DE " & mes_atual & " DE " & CStr(ano_atual), myFont10)
        paragraphdataLocalDeEmissao.Alignment = Element.ALIGN_CENTER
        document.Add(paragraphdataLocalDeEmissao)

        document.Add(Chunk.NEWLINE)
        document.Add(Chunk.NEWLINE)
        document.Add(Chunk.NEWLINE)

        'CARGO DO CHEFE
        Dim paragraphCargoChefe As Paragraph
        Dim paragraphDivisoriaAreaDaAssinatura As Paragraph
        Dim paragraphNomeDoCHefe As Paragraph

        ' The signature block is three centred paragraphs in fixed order: the chief's post, a rule
        ' line to sign on, then the chief's name.
        paragraphCargoChefe = New Paragraph(Cargo_do_Chefe, myFont15)
        paragraphCargoChefe.Alignment = Element.ALIGN_CENTER
        document.Add(paragraphCargoChefe)

        'AREA DA ASINATURA
        paragraphDivisoriaAreaDaAssinatura = New Paragraph("________________________", myFont15)
        paragraphDivisoriaAreaDaAssinatura.Alignment = Element.ALIGN_CENTER
        document.Add(paragraphDivisoriaAreaDaAssinatura)

        'NOME DO CHEFE 
        paragraphNomeDoCHefe = New Paragraph(Nome_do_Chefe, myFont15)
        paragraphNomeDoCHefe.Alignment = Element.ALIGN_CENTER
        document.Add(paragraphNomeDoCHefe)

        ' The document is closed first so iTextSharp finishes writing the PDF before the stream is
        ' closed. Opening the file earlier would find it incomplete.
        document.Close()
        fs.Close()

        MessageBox.Show("RELATÓRIO GERADO COM SUCESSO!")
        ' Process.Start with a file path opens it in whatever program the system associates with
        ' PDF files.
        If Abrir_Relatorio = True Then
            Process.Start("DalmeTor.pdf")
        End If
    End Sub
End Class
