''' <summary>
''' The data of the user in rodaoeNomeDeUsuario, the first user of the program: full name,
''' password (twice) and recovery word, in the boxes of FrmCambioDeSenha. Gravar changes them, or
''' adds the user as type ADMIN when there is none of that name. When rodapeEstamosEmTeste is
''' "True" the footer shows.
''' </summary>
Public Class FrmConfigurarUtilizadorInicio

    Private Sub FrmConfigurarUtilizadorInicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StatusStrip1.Visible = (UCase(rodapeEstamosEmTeste.Text) = "TRUE")
        Dim dt As DataTable = AcessoAoBanco.LER(rodapeStringDeConexao.Text, "SELECT NomeCompleto FROM Tb00Utilizadores WHERE NomeDeUsuario = ?", rodaoeNomeDeUsuario.Text)
        If dt.Rows.Count > 0 Then textoNomeCompleto.Text = dt.Rows(0)(0).ToString
    End Sub

    Protected Overrides Sub GRAVAR()
        If textoNovaSenha.Text = "" OrElse textoNovaSenha.Text <> textoConfirmarSenha.Text OrElse textoSegredo.Text = "" Then
            MessageBox.Show("Indique a senha, igual na confirmação, e a palavra de recuperação!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Dim campos As New List(Of String) From {"NomeCompleto", "Senha", "PalavraDeRecuperacao"}
        Dim valores As New List(Of Object) From {textoNomeCompleto.Text, Utilizador.CODIFICAR(textoNovaSenha.Text), Utilizador.CODIFICAR(textoSegredo.Text)}
        If Utilizador.CATEGORIA(rodapeStringDeConexao.Text, rodaoeNomeDeUsuario.Text) Is Nothing Then
            campos.Add("CodigoTipoUtilizador")
            valores.Add("ADMIN")
        End If
        Consulta.GRAVAR(rodapeStringDeConexao.Text, "Tb00Utilizadores", "NomeDeUsuario", rodaoeNomeDeUsuario.Text, campos.ToArray, valores.ToArray)
        MessageBox.Show("Dados do utilizador gravados!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

End Class
