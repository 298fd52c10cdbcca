' Lists inconsistent suppliers and lets the user either repair them or move on. On load,
' tabelaVendas is filled through ClienteNaoIntegro.LISTAR_FORNECEDORES using the connection text
' in rodapeConexao, and the row count decides which button is enabled. Resolving passes each row's
' sixth-column code to Actualizar.ACTUALIZAR_UM_ATRIBUTO_FORNECEDOR, then confirms and closes.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Color


Public Class FrmFornecedoresInconsistentes

    Private Sub ACTUALIZAR_TUDO()

        Dim codigoFornecedorActual As String

        For Each row As DataGridViewRow In tabelaVendas.Rows
            ' The grid's placeholder new row holds no supplier, so calling ToString on its empty
            ' value would throw.
            If row.IsNewRow Then Continue For

            ' Cells(5) is the sixth column, counted from zero.
            codigoFornecedorActual = row.Cells(5).Value.ToString()
            Actualizar.ACTUALIZAR_UM_ATRIBUTO_FORNECEDOR(rodapeConexao.Text, codigoFornecedorActual)
        Next


    End Sub

    Private Sub carregar()

        ClienteNaoIntegro.LISTAR_FORNECEDORES((rodapeConexao.Text), tabelaVendas)

        Dim COUNTER As Integer = tabelaVendas.RowCount
        legendaTotalFalhas.Text = COUNTER

        ' Any listed row means inconsistencies remain, so only Resolver is offered. With zero
        ' rows, only Continuar is enabled.
        If COUNTER > 0 Then
            ' com falhas
            botaoResolver.Enabled = True
            botaoContinuar.Enabled = False
        Else
            ' sem falhas
            botaoResolver.Enabled = False
            botaoContinuar.Enabled = True
        End If

    End Sub


    Private Sub botaoResolver_Click(sender As System.Object, e As System.EventArgs) Handles botaoResolver.Click

        ' Every row is processed before the message is shown. If any update throws, the message
        ' and the close are skipped.
        ACTUALIZAR_TUDO()

        MessageBox.Show("A ESTRUTURA DE FORNECEDORES FOI VERIFICADA!")
        Me.Close()

    End Sub

    Private Sub botaoContinuar_Click(sender As System.Object, e As System.EventArgs) Handles botaoContinuar.Click
        Me.Close()
    End Sub

    Private Sub FrmFornecedoresInconsistentes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        carregar()
    End Sub

End Class
