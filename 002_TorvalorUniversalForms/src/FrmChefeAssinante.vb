''' <summary>
''' The head who signs documents (name and position, as Nome_do_Chefe and Cargo_do_Chefe),
''' kept in tb00ChefeAssinante of the database in rodapeStringDeConexao.
''' </summary>
Public Class FrmChefeAssinante

    Private Sub LISTAR()
        RegistosDoDialogo.LISTAR(rodapeStringDeConexao.Text, "SELECT NomeDoChefe, CargoDoChefe FROM tb00ChefeAssinante ORDER BY Codigo", tabelaChefes, "os chefes")
    End Sub

    Private Sub FrmChefeAssinante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        ' A document is signed with both the name and the position.
        If textoNomeDoChefe.Text.Trim = "" Or textoCargoDoChefe.Text.Trim = "" Then
            MessageBox.Show("Preencha o nome e o cargo do chefe.")
            Exit Sub
        End If
        RegistosDoDialogo.GRAVAR(rodapeStringDeConexao.Text, "INSERT INTO tb00ChefeAssinante (NomeDoChefe, CargoDoChefe) VALUES (?, ?)", "Chefe", textoNomeDoChefe.Text, textoCargoDoChefe.Text)
        LISTAR()
    End Sub
End Class
