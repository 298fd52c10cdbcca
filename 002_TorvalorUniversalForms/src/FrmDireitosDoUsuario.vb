''' <summary>
''' The rights of a user: choose the user, and its type's rights are listed and kept as in
''' FrmDIreitosDaCategoria (rights belong to the user's type, so every user of it shares them).
''' </summary>
Public Class FrmDireitosDoUsuario

    Private Sub FrmDireitosDoUsuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        comboUtilizador.DisplayMember = "NomeDeUsuario"
        comboUtilizador.ValueMember = "CodigoTipoUtilizador"
        comboUtilizador.DataSource = AcessoAoBanco.LER(rodapeStringDeConexao.Text, "SELECT NomeDeUsuario, CodigoTipoUtilizador FROM Tb00Utilizadores ORDER BY NomeDeUsuario")
    End Sub

    Private Sub comboUtilizador_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboUtilizador.SelectedIndexChanged
        If comboUtilizador.SelectedIndex < 0 Then Return
        rodapeCodigoCategoria.Text = comboUtilizador.SelectedValue.ToString
        LISTAR()
    End Sub

End Class
