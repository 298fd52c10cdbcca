''' <summary>
''' Changes the password of the user in rodaoeNomeDeUsuario: its current password, then the new
''' one twice.
''' </summary>
Public Class FrmCambioDeSenha

    ''' <summary>The user's field that must hold what is typed in the first box.</summary>
    Protected campoSegredo As String = "Senha"

    ''' <summary>The user whose password changes.</summary>
    Protected Overridable Function NomeDeUsuario() As String
        Return rodaoeNomeDeUsuario.Text
    End Function

    Private Sub FrmCambioDeSenha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        legendaUtilizador.Text = "Utilizador: " & NomeDeUsuario()
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub

    ''' <summary>
    ''' What Gravar does: here, the new password replaces the user's when the first box holds
    ''' what the user's field campoSegredo keeps.
    ''' </summary>
    Protected Overridable Sub GRAVAR()
        Dim trocou As Boolean
        Dim mensagem As String = Utilizador.TROCAR_SENHA(rodapeStringDeConexao.Text, NomeDeUsuario(), campoSegredo, textoSegredo.Text, textoNovaSenha.Text, textoConfirmarSenha.Text, trocou)
        MessageBox.Show(mensagem, "Notificação!", MessageBoxButtons.OK, If(trocou, MessageBoxIcon.Information, MessageBoxIcon.Error))
        If trocou Then Me.Close()
    End Sub

End Class
