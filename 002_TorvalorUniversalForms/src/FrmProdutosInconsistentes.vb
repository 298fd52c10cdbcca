' Lists products from the database whose tax data may be inconsistent, marks each one as up to
' date or critical, and lets the user run a bulk correction. Loading the form, the refresh button
' and both correction actions all go through one listing routine, which refills the grid,
' recolours it and updates the critical count and button states. The connection string is always
' read from the footer label, so that label must be filled before the form loads.
Imports Torvalor

Public Class FrmProdutosInconsistentes
    ''' <summary>
    ''' Colours every row by the up-to-date flag in cell 12, blue when true and red when false,
    ''' across all 13 columns. It reads that cell, so it must run after the grid is filled. An empty
    ''' grid leaves the loop without iterations.
    ''' </summary>
    Private Sub PINTAR_TABELA_DE_TABELAS()
        Dim tabelaEstilo As New DataGridViewCellStyle

        ' The initial black is always replaced by blue or red.
        For i = 0 To TabelaDeColunas.Rows.Count() - 1

            Dim corDaLetra As Color
            corDaLetra = Color.Black

            Dim ÉEmDia As Boolean = TabelaDeColunas.Rows(i).Cells(12).Value

            If ÉEmDia = True Then
                corDaLetra = Color.Blue
            Else
                corDaLetra = Color.Red
            End If

            TabelaDeColunas.Rows(i).Cells(0).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(1).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(2).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(3).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(4).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(5).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(6).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(7).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(8).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(9).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(10).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(11).Style.ForeColor = corDaLetra
            TabelaDeColunas.Rows(i).Cells(12).Style.ForeColor = corDaLetra
        Next

    End Sub
    Private Sub LISTAR_TODOS_REGISTO_DE_COLUNAS()
        Dim stringDeConexao As String = rodapeConexao.Text
        Dim listarTodosProdutos As New List(Of ProdutosInconsistentes)
        ' The whole list is loaded before the grid is cleared, so the old rows stay visible if the
        ' load throws.
        listarTodosProdutos = ProdutosInconsistentes.LISTAR_TODAS(stringDeConexao)

        TabelaDeColunas.Rows.Clear()

        Dim N As Integer = 0
        Dim CodigoDoImpostOAGT As String
        Dim CodigoDoImposto As String
        Dim CodigoCategoriaImpostoAGT As String
        Dim CodigoDoMotivo As String
        Dim CodigoTipoRetencao As String
        Dim CodigoTipoRetencaoAGT As String
        Dim DesignacaoDoMotivo As String
        Dim DesignacaoProduto As String
        Dim IdProduto As String
        Dim NumeroCorrecto As String
        Dim NomeDoImposto As String
        Dim NumeroIncorrecto As Integer = 0
        Dim taxaDeIva As String
        Dim ÉImpostoAGT As Boolean
        Dim ÉMotivoCorrecto As Boolean
        Dim ÉProdutoEmDia As Boolean


        Dim categoriasDoIvaCorrectos() As String = {"IVA", "IS", "IEC", "NS"}

        For Each Registo As ProdutosInconsistentes In listarTodosProdutos

            N += 1
            ' Passes the running row counter with a length of 2 to build the displayed row number.
            NumeroCorrecto = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(N, 2)

            IdProduto = Registo.CodigoProduto
            DesignacaoProduto = Registo.Designacao
            CodigoDoImposto = Registo.CodigoDoImposto
            CodigoDoImpostOAGT = Registo.CodigoDoImpostoAGT
            CodigoDoMotivo = Registo.CodigoMotivo
            DesignacaoDoMotivo = Registo.DesignacaoDoMotivo
            taxaDeIva = Registo.TaxaDoImposto
            NomeDoImposto = Registo.NomeDoImposto
            CodigoCategoriaImpostoAGT = Registo.CodigoCategoriaImpostoAGT
            CodigoTipoRetencao = Registo.CodigoTipoRetencao
            CodigoTipoRetencaoAGT = Registo.CodigoTipoRetencaoAGT

            ÉImpostoAGT = categoriasDoIvaCorrectos.Contains(CodigoCategoriaImpostoAGT)
            ÉMotivoCorrecto = CodigoDoMotivo <> "Vazio" And CodigoDoMotivo <> ""
            ÉProdutoEmDia = ÉImpostoAGT And ÉMotivoCorrecto

            ' A row is up to date only when both checks pass. For example, category "IVA" with
            ' reason "Vazio" gives False and adds one to the critical count.
            If ÉProdutoEmDia = False Then
                NumeroIncorrecto += 1
            End If

            TabelaDeColunas.Rows.Add(NumeroCorrecto, IdProduto, DesignacaoProduto, CodigoDoImposto,
                                     CodigoDoImpostOAGT, CodigoDoMotivo, DesignacaoDoMotivo,
                                     taxaDeIva, NomeDoImposto, CodigoCategoriaImpostoAGT,
                                     CodigoTipoRetencao, CodigoTipoRetencaoAGT, ÉProdutoEmDia)
        Next
        ' Painting runs only after all rows exist, because each row's colour comes from its flag
        ' cell.
        PINTAR_TABELA_DE_TABELAS()

        legendaTotalFalhas.Text = "TOTAL CRÍTICOS: " & NumeroIncorrecto

        ' While any critical row remains, only bulk correction is available. Continue becomes
        ' available only when the count reaches zero.
        If NumeroIncorrecto > 0 Then
            botaoResolverTudo.Enabled = True
            botaoContinuar.Enabled = False
        Else
            botaoResolverTudo.Enabled = False
            botaoContinuar.Enabled = True
        End If

        TabelaDeColunas.ClearSelection()
    End Sub

    Private Sub FrmProdutosInconsistentes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR_TODOS_REGISTO_DE_COLUNAS()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        LISTAR_TODOS_REGISTO_DE_COLUNAS()
    End Sub

    Private Sub ActualizarColunaCategoriaImpostoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualizarColunaCategoriaImpostoToolStripMenuItem.Click
        ' Runs the same bulk correction as the resolve button, but shows no message, then reloads
        ' so the colours and count reflect the corrected data.
        Dim sucesso As Boolean = ProdutosInconsistentes.CORRIGIR_TODO_IMPOSTOS(rodapeConexao.Text)

        LISTAR_TODOS_REGISTO_DE_COLUNAS()

    End Sub

    Private Sub botaoResolverTudo_Click(sender As Object, e As EventArgs) Handles botaoResolverTudo.Click
        ' The correction result is used here as the number of corrected records, shown to the user
        ' before the grid is reloaded.
        Dim numeroDeRegistosCorrigidos As Integer = ProdutosInconsistentes.CORRIGIR_TODO_IMPOSTOS(rodapeConexao.Text)

        Dim message As String = "(" & numeroDeRegistosCorrigidos & ") REGISTOS FORMAM CORRIGIDOS"
        Dim title As String = "SIGENATA/Notificação"
        Dim buttons As MessageBoxButtons = MessageBoxButtons.OK
        Dim icon As MessageBoxIcon = MessageBoxIcon.Information
        MessageBox.Show(message, title, buttons, icon)

        LISTAR_TODOS_REGISTO_DE_COLUNAS()
    End Sub

    Private Sub botaoContinuar_Click(sender As Object, e As EventArgs) Handles botaoContinuar.Click
        ' This is reachable only when the last listing found no critical products.
        Me.Close()
    End Sub
End Class
