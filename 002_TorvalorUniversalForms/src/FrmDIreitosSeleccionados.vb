''' <summary>
''' The rights selected for the user typed in textoNomedeUsuario, that is, its type's rights;
''' listed on Load and again on Buscar.
''' </summary>
Public Class FrmDIreitosSeleccionados

    Private Sub LISTAR()
        tabelaDireitos.DataSource = Utilizador.DIREITOS_DO_UTILIZADOR(rodapeStringDeConexao.Text, textoNomedeUsuario.Text)
    End Sub

    Private Sub FrmDIreitosSeleccionados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoBuscar_Click(sender As Object, e As EventArgs) Handles botaoBuscar.Click
        LISTAR()
    End Sub

End Class
