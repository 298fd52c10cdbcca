''' <summary>
''' Runs the structure helpers (EditarAtributo, PreencherColuna, CorrigirChaves, ActualizeAgora)
''' on the table, field and value typed into it, and opens the correction and inconsistency
''' screens, each handed the connection from rodapeStringDeConexao in its rodapeConexao.
''' </summary>
Public Class FrmUpDateCamposdeTabela

    ''' <summary>
    ''' The connection text, copied from the footer once at Load. Every helper call and every screen
    ''' opened here uses this copy, so a later change to the footer text is not seen.
    ''' </summary>
    Private StConexao As String

    Private Sub FrmUpDateCamposdeTabela_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StConexao = rodapeStringDeConexao.Text
    End Sub

    ''' <summary>
    ''' Runs one helper and shows its result: a Boolean as success or failure, any other value as
    ''' its text, and an exception as its message.
    ''' </summary>
    Private Sub EXECUTAR(ByVal Accao50 As Func(Of Object))
        Try
            ' The helper runs inside the Try, so an exception it throws is shown as a message and
            ' does not leave the click handler.
            Dim resultado As Object = Accao50()
            If TypeOf resultado Is Boolean Then
                ' A Boolean is swapped for wording. True becomes the success text and False the
                ' not-concluded text, while strings and other values pass through unchanged.
                resultado = If(CBool(resultado), "Operação concluída com sucesso!", "A operação não foi concluída.")
            End If
            MessageBox.Show(CStr(resultado), Text)
        Catch ex As Exception
            ' Text is the form's own caption, used as the title of both kinds of message box.
            MessageBox.Show("Erro: " & ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the connection to the screen's footer (rodapeConexao, which each of the correction
    ''' screens has) and shows it.
    ''' </summary>
    Private Sub ABRIR(ByVal Ecra50 As Object)
        ' Ecra50 is typed Object, so rodapeConexao and ShowDialog are resolved at run time. A
        ' screen without a rodapeConexao member throws there, and since ABRIR has no Try, that
        ' exception is not caught.
        Ecra50.rodapeConexao.Text = StConexao
        ' ShowDialog blocks until the screen is closed, so the Dispose below runs only afterwards.
        Ecra50.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        ' Each button creates a new screen for each click.
        Ecra50.Dispose()
    End Sub

    ''' <summary>
    ''' Each button wraps its helper in a lambda so the call, and any exception it raises, happens
    ''' inside EXECUTAR's Try.
    ''' </summary>
    Private Sub botaoAlargarSerieSo_Click(sender As Object, e As EventArgs) Handles botaoAlargarSerieSo.Click
        EXECUTAR(Function() EditarAtributo.ALTERAR_TAMANHO_SERIE_APLICACAO_SO(StConexao))
    End Sub

    Private Sub botaoRemoverRelacaoSerie_Click(sender As Object, e As EventArgs) Handles botaoRemoverRelacaoSerie.Click
        EXECUTAR(Function() EditarAtributo.REMOVER_RELACAO_SERIE(StConexao))
    End Sub

    Private Sub botaoAlargarSerie_Click(sender As Object, e As EventArgs) Handles botaoAlargarSerie.Click
        EXECUTAR(Function() EditarAtributo.ALTERAR_TAMANHO_SERIE_APLICACAO(StConexao))
    End Sub

    Private Sub botaoDoubleSemVerificacao_Click(sender As Object, e As EventArgs) Handles botaoDoubleSemVerificacao.Click
        ' The table and field names are read from the text boxes at the moment of the click, not
        ' at Load.
        EXECUTAR(Function() EditarAtributo.BUDAR_ATRIBUTO_PARA_DOUBLE_SEM_VERIFICACAO(StConexao, textoTabela.Text, textoCampo.Text))
    End Sub

    Private Sub botaoDoubleComVerificacao_Click(sender As Object, e As EventArgs) Handles botaoDoubleComVerificacao.Click
        EXECUTAR(Function() EditarAtributo.MUDAR_ATRIBUTO_PARA_DOUBLE_COM_VERIFICACAO(StConexao, textoTabela.Text, textoCampo.Text))
    End Sub

    Private Sub botaoPreencherVazios_Click(sender As Object, e As EventArgs) Handles botaoPreencherVazios.Click
        ' PREENCHER_COLUNA and PREENCHER_COLUNA11 receive the same four arguments: the connection,
        ' table, field and typed value.
        EXECUTAR(Function() PreencherColuna.PREENCHER_COLUNA(StConexao, textoTabela.Text, textoCampo.Text, textoValor.Text))
    End Sub

    Private Sub botaoPreencherTudo_Click(sender As Object, e As EventArgs) Handles botaoPreencherTudo.Click
        EXECUTAR(Function() PreencherColuna.PREENCHER_COLUNA11(StConexao, textoTabela.Text, textoCampo.Text, textoValor.Text))
    End Sub

    Private Sub botaoActivarIsencoes_Click(sender As Object, e As EventArgs) Handles botaoActivarIsencoes.Click
        EXECUTAR(Function() PreencherColuna.ACTIVAR_ISENCAO_DE_EXCLUSAO_E_SIMPLIFICADO(StConexao))
    End Sub

    Private Sub botaoCriarChave_Click(sender As Object, e As EventArgs) Handles botaoCriarChave.Click
        ' The prefix makes the result a String, so EXECUTAR never takes its Boolean branch here.
        ' For example, if CRIAR returned True, the box would read "Chave estrangeira: True".
        EXECUTAR(Function() "Chave estrangeira: " & CorrigirChaves.CRIAR(StConexao, textoTabela.Text, textoCampo.Text, textoTabelaPai.Text, textoCampoPai.Text))
    End Sub

    Private Sub botaoNomeDoMomento_Click(sender As Object, e As EventArgs) Handles botaoNomeDoMomento.Click
        ' The momento helpers take only the connection and the typed value; the table and field
        ' boxes are not used.
        EXECUTAR(Function() ActualizeAgora.NOME_DO_MOMENTO(StConexao, textoValor.Text))
    End Sub

    Private Sub botaoCodigoDoMomento_Click(sender As Object, e As EventArgs) Handles botaoCodigoDoMomento.Click
        EXECUTAR(Function() ActualizeAgora.CODIGO_DO_MOMENTO(StConexao, textoValor.Text))
    End Sub

    Private Sub botaoClientesCorrige_Click(sender As Object, e As EventArgs) Handles botaoClientesCorrige.Click
        ' The correction and inconsistency screens all go through ABRIR, each receiving StConexao
        ' in its rodapeConexao.
        ABRIR(New FrmClientesCORRIGE)
    End Sub

    Private Sub botaoClientesInconsistentes_Click(sender As Object, e As EventArgs) Handles botaoClientesInconsistentes.Click
        ABRIR(New FrmClientesInconsistentes)
    End Sub

    Private Sub botaoFornecedoresInconsistentes_Click(sender As Object, e As EventArgs) Handles botaoFornecedoresInconsistentes.Click
        ABRIR(New FrmFornecedoresInconsistentes)
    End Sub

    Private Sub botaoUtilizadoresInconsistentes_Click(sender As Object, e As EventArgs) Handles botaoUtilizadoresInconsistentes.Click
        ABRIR(New FrmUtilizadoresInconsistentes)
    End Sub

    Private Sub botaoProdutosInconsistentes_Click(sender As Object, e As EventArgs) Handles botaoProdutosInconsistentes.Click
        ABRIR(New FrmProdutosInconsistentes)
    End Sub
End Class
