''' <summary>
''' Does a user have a right? Type the user (its rights are listed, as in FrmDIreitosSeleccionados)
''' and the right's code; Testar says whether the user has it.
''' </summary>
Public Class FrmTesteDeDireitos

    Private Sub botaoTestar_Click(sender As Object, e As EventArgs) Handles botaoTestar.Click
        Dim direito As String = Trim(textoCodigoDireito.Text)
        For Each linha As DataRow In Utilizador.DIREITOS_DO_UTILIZADOR(rodapeStringDeConexao.Text, textoNomedeUsuario.Text).Rows
            If UCase(linha("CodigoDireito").ToString) = UCase(direito) Then
                MessageBox.Show("O utilizador " & textoNomedeUsuario.Text & " tem o direito " & direito & ".", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Next
        MessageBox.Show("O utilizador " & textoNomedeUsuario.Text & " não tem o direito " & direito & "!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

End Class
