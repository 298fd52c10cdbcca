''' <summary>
''' The header lines printed at the top of documents (lines 1 to 4, as Cabecalho_A to
''' Cabecalho_D), kept in tb00ModeloCabecalho of the database in rodapeStringDeConexao.
''' </summary>
Public Class FrmModeloCabecalho

    Private Sub LISTAR()
        RegistosDoDialogo.LISTAR(rodapeStringDeConexao.Text, "SELECT CabecalhoA, CabecalhoB, CabecalhoC, CabecalhoD FROM tb00ModeloCabecalho ORDER BY Codigo", tabelaCabecalhos, "os cabeçalhos")
    End Sub

    Private Sub FrmModeloCabecalho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        ' The first two lines are always printed; the third and fourth only when filled.
        If textoCabecalhoA.Text.Trim = "" Or textoCabecalhoB.Text.Trim = "" Then
            MessageBox.Show("Preencha pelo menos as duas primeiras linhas do cabeçalho.")
            Exit Sub
        End If
        RegistosDoDialogo.GRAVAR(rodapeStringDeConexao.Text, "INSERT INTO tb00ModeloCabecalho (CabecalhoA, CabecalhoB, CabecalhoC, CabecalhoD) VALUES (?, ?, ?, ?)", "Cabeçalho",
                                 textoCabecalhoA.Text, textoCabecalhoB.Text, textoCabecalhoC.Text, textoCabecalhoD.Text)
        LISTAR()
    End Sub
End Class
