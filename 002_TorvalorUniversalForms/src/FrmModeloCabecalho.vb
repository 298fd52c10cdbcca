''' <summary>
''' The header lines printed at the top of documents (lines 1 to 4, as Cabecalho_A to
''' Cabecalho_D), kept in tb00ModeloCabecalho of the database in rodapeStringDeConexao.
''' </summary>
Public Class FrmModeloCabecalho

    Private Sub LISTAR()
        tabelaCabecalhos.DataSource = AcessoAoBanco.LER(rodapeStringDeConexao.Text, "SELECT CabecalhoA, CabecalhoB, CabecalhoC, CabecalhoD FROM tb00ModeloCabecalho ORDER BY Codigo")
    End Sub

    Private Sub FrmModeloCabecalho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LISTAR()
        Catch ex As Exception
            MessageBox.Show("Não foi possível listar os cabeçalhos: " & ex.Message)
        End Try
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        ' The first two lines are always printed; the third and fourth only when filled.
        If textoCabecalhoA.Text.Trim = "" Or textoCabecalhoB.Text.Trim = "" Then
            MessageBox.Show("Preencha pelo menos as duas primeiras linhas do cabeçalho.")
            Exit Sub
        End If
        Try
            AcessoAoBanco.EXECUTAR(rodapeStringDeConexao.Text, "INSERT INTO tb00ModeloCabecalho (CabecalhoA, CabecalhoB, CabecalhoC, CabecalhoD) VALUES (?, ?, ?, ?)",
                              textoCabecalhoA.Text, textoCabecalhoB.Text, textoCabecalhoC.Text, textoCabecalhoD.Text)
            LISTAR()
            MessageBox.Show("Cabeçalho gravado com sucesso!")
        Catch ex As Exception
            MessageBox.Show("Não foi possível gravar o cabeçalho: " & ex.Message)
        End Try
    End Sub
End Class
