' Form that passes numbers typed in its text boxes to the Torvalor library's validation, rounding
' and formatting routines, and shows each result in a label or a message box. On load it builds
' one MinhaConexao from the string returned by Conexao1.Buscar_string_de_conexao and stores it in
' Variaveis.De_Conexao. The dialog-opening handlers read it back from there, so they depend on
' Load having run first. Price and rate checks share one label, coloured blue when valid and red
' when not. Rounding is recalculated whenever the input text or the unit combo changes.
Imports Torvalor
Public Class F000NUMEROS


    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub

    Private Sub FrmMenu_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' ESTE CÓDIGO SERVE PARA FAZER CONFIGURAÇÕES DE INICIO COMO
        ' (1) BUSCAR DOS SETTINGS, A LOCALIZAÇÃO DO FICHEIRO DA BASE DE DADOS
        Dim CONE As New MinhaConexao

        CONE.torvalor_STRING_DE_COMEXAO = Conexao1.Buscar_string_de_conexao()
        '--------------------------, VAI PARA VARIÁVEIS, PARA PODER SER CHAMADA EM QUALQUER FORMULARIO
        Variaveis.De_Conexao = CONE

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim FRM As New UniversalForms.FrmDIreitosSeleccionados
        FRM.rodapeStringDeConexao.Text = Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO
        FRM.textoNomedeUsuario.Text = Me.textoUsuario.Text

        ' ShowDialog blocks until the dialog closes, and a form shown this way is not disposed by
        ' closing, so Dispose follows explicitly.
        FRM.ShowDialog()
        FRM.Dispose()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs)

        Dim FRM As New UniversalForms.FrmCambioDeSenha
        FRM.rodapeStringDeConexao.Text = Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO
        ' The user name is fixed to "admin" here, unlike Button2_Click, which copies textoUsuario.
        FRM.rodaoeNomeDeUsuario.Text = "admin"

        FRM.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim entrada_booleana As Boolean
        entrada_booleana = False
        Dim entrada_tipos As String
        entrada_tipos = textoNumero.Text

        ' The raw text is handed over, so whatever parsing and range rules apply are those of
        ' Validar.PRECO_DE_PRODUTO, and the initial False is always overwritten.
        entrada_booleana = Torvalor.Validar.PRECO_DE_PRODUTO(entrada_tipos)

        If entrada_booleana = True Then

            legendaValidaNumero.Text = "Preço Válido"
            legendaValidaNumero.ForeColor = Color.Blue
        Else

            legendaValidaNumero.Text = "Preço inválido"
            legendaValidaNumero.ForeColor = Color.Red

        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim entrada_booleana As Boolean
        entrada_booleana = False
        Dim entrada_tipos As String
        entrada_tipos = textoNumero.Text

        ' This mirrors Button1_Click with the rate rule. Both write to legendaValidaNumero, so the
        ' last button pressed decides what the label shows.
        entrada_booleana = Torvalor.Validar.TAXA(entrada_tipos)

        If entrada_booleana = False Then

            legendaValidaNumero.Text = "Taxa inválida"
            legendaValidaNumero.ForeColor = Color.Red

        Else
            legendaValidaNumero.Text = "Taxa válida"
            legendaValidaNumero.ForeColor = Color.Blue
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim entrada_numeros As Double
        ' CDbl uses the current culture and throws InvalidCastException for empty or non-numeric
        ' text, so such text is refused first.
        If Not IsNumeric(textoNumero.Text) Then
            MessageBox.Show("Informe um número")
            Return
        End If
        entrada_numeros = CDbl(textoNumero.Text)

        Dim entrada_taxa As Double
        entrada_taxa = 0.0005

        Dim saida_final As String
        ' The typed number is formatted with the arguments False, "AOA" and 2.
        saida_final = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(entrada_numeros, False, "AOA", 2)

        MessageBox.Show(saida_final)

    End Sub

    ''' <summary>
    ''' Both the unit combo and the text box call this method, so changing either one refreshes
    ''' Label5 immediately.
    ''' </summary>
    Private Sub CALCULAR_ARREDONDAMENTO()

        Dim AVALIAR_NUMERO As Double = 0

        ' The check comes first so that empty or partial input typed during live updates never
        ' reaches CDbl.
        If IsNumeric(textoNumeroPorArredondar.Text) Then

            AVALIAR_NUMERO = CDbl(textoNumeroPorArredondar.Text)

        End If

        Dim NUMERO_ARREDONDADO As Double

        ' Non-numeric text arrives here as 0. The result keeps its cêntimos ("Nenhum").
        NUMERO_ARREDONDADO = Torvalor.Numeros.ARREDONDAR_TUDO_POR_DEFEITO_COM_IVA(AVALIAR_NUMERO, 5, comboUnidadeArredondamento.Text)

        ' The arguments here (True, "AOA", 4) differ from those in Button4_Click (False, "AOA",
        ' 2), so the same value can be displayed differently.
        Label5.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(NUMERO_ARREDONDADO, True, "AOA", 4)

    End Sub

    Private Sub comboUnidadeArredondamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboUnidadeArredondamento.SelectedIndexChanged

        CALCULAR_ARREDONDAMENTO()

    End Sub

    Private Sub textoNumeroPorArredondar_TextChanged(sender As Object, e As EventArgs) Handles textoNumeroPorArredondar.TextChanged

        CALCULAR_ARREDONDAMENTO()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim ENTRADA_DUPLO_NUMERO As Double
        If Not IsNumeric(textoNumero.Text) Then
            MessageBox.Show("Informe um número")
            Return
        End If
        ENTRADA_DUPLO_NUMERO = CDbl(textoNumero.Text)

        Dim ENTRADA_TAXA_A_ICLUIR As Double
        ENTRADA_TAXA_A_ICLUIR = 500000

        Dim SAIDA_STRING As String
        ' The AGT format routine takes only the number, unlike the client format routine used in
        ' Button4_Click.
        SAIDA_STRING = Torvalor.Converter.COLOCAR_NO_FORMATO_AGT(ENTRADA_DUPLO_NUMERO)

        MessageBox.Show(SAIDA_STRING)
    End Sub
End Class
