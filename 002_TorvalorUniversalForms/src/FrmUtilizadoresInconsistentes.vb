''' <summary>
''' Lists orphan user records into the grid through UtilizadorNaoIntegro, using the connection text
''' in the footer, and shows their count. Resolving updates each listed row's category by the id in
''' its first cell, then closes the form.
''' </summary>
Public Class FrmUtilizadoresInconsistentes

    Private Sub ACTUALIZAR_TUDO()

        For Each linha As DataGridViewRow In tabelaVendas.Rows
            ' Skips the grid's blank entry row, which has no id to update.
            If linha.IsNewRow Then Continue For
            Dim id = linha.Cells(0).Value.ToString

            UtilizadorNaoIntegro.ACTUALIZAR_CATEGORIA_DO_UTILIZADOR(rodapeConexao.Text, id)
        Next
    End Sub


    Private Sub carregar()
        UtilizadorNaoIntegro.LISTAR_UTILIZADORES_ORFAOS(rodapeConexao.Text, tabelaVendas)
        Dim rowCount As Integer = tabelaVendas.RowCount
        legendaTotalFalhas.Text = rowCount

        ' Exactly one button is enabled, so continuing is only offered when no rows are listed.
        If rowCount > 0 Then
            botaoResolver.Enabled = True
            botaoContinuar.Enabled = False
        Else
            botaoResolver.Enabled = False
            botaoContinuar.Enabled = True
        End If

    End Sub

    Private Sub FrmUtilizadoresInconsistentes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        carregar()
    End Sub

    Private Sub botaoContinuar_Click(sender As System.Object, e As System.EventArgs) Handles botaoContinuar.Click
        Me.Close()
    End Sub

    Private Sub botaoResolver_Click(sender As System.Object, e As System.EventArgs) Handles botaoResolver.Click

        ACTUALIZAR_TUDO()
        MessageBox.Show("A ESTRUTURA DE FORNECEDORES FOI VERIFICADA!")
        Me.Close()
    End Sub
End Class
