''' <summary>
''' Lists the clients returned by ClienteNaoIntegro.LISTAR_CLIENTES into the grid, using the
''' connection text in the footer label, and shows how many there are. Resolving calls a per-client
''' update for every listed row, re-lists, then closes the form.
''' </summary>
Public Class FrmClientesInconsistentes

    Private Sub carregar()

        ClienteNaoIntegro.LISTAR_CLIENTES(rodapeConexao.Text, tabelaVendas)

        Dim totalFalhas As Integer = tabelaVendas.RowCount

        legendaTotalFalhas.Text = totalFalhas

        ' Exactly one button is enabled, so Continue is only available once the listing is empty.
        If totalFalhas > 0 Then
            botaoResolver.Enabled = True
            botaoContinuar.Enabled = False
        Else
            botaoResolver.Enabled = False
            botaoContinuar.Enabled = True
        End If

    End Sub

    Private Sub ACTUALIZAR_TUDO()

        For Each dgRow As DataGridViewRow In tabelaVendas.Rows

            ' The grid's placeholder new row carries no client code.
            If dgRow.IsNewRow Then
                Continue For
            End If

            ' Relies on column index 5 of the listing holding the client code; a blank cell
            ' makes ToString throw.
            Dim codigo_cliente As String = dgRow.Cells(5).Value.ToString

            Actualizar.ACTUALIZAR_UM_ATRIBUTO_CLIENTE(rodapeConexao.Text, codigo_cliente)


        Next
        ' Re-lists so the count and button states reflect the updates.
        carregar()
    End Sub

    Private Sub botaoResolver_Click(sender As Object, e As EventArgs) Handles botaoResolver.Click
        ACTUALIZAR_TUDO()
        MessageBox.Show("A ESTRUTURA DE clientes FOI VERIFICADA!")
        Close()
    End Sub

    Private Sub botaoContinuar_Click(sender As Object, e As EventArgs) Handles botaoContinuar.Click
        Close()
    End Sub

    Private Sub FrmClientesInconsistentes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        carregar()
    End Sub
End Class
