''' <summary>
''' The rights of one user type (the category in rodapeCodigoCategoria): every right, ticked where
''' the type has it; Gravar keeps the ticked ones as the type's rights (Tb00DireitosDosTipos).
''' </summary>
Public Class FrmDIreitosDaCategoria

    ''' <summary>
    ''' Lists every right, ticked where the category has it.
    ''' </summary>
    Protected Sub LISTAR()
        Dim dt As DataTable = AcessoAoBanco.LER(rodapeStringDeConexao.Text, "SELECT CodigoDireito, Designacao FROM Tb00Direitos ORDER BY CodigoDireito")
        Dim concedidos As New List(Of String)
        For Each linha As DataRow In AcessoAoBanco.LER(rodapeStringDeConexao.Text, "SELECT CodigoDireito FROM Tb00DireitosDosTipos WHERE CodigoTipoUtilizador = ?", rodapeCodigoCategoria.Text).Rows
            concedidos.Add(UCase(linha(0).ToString))
        Next
        dt.Columns.Add("Concedido", GetType(Boolean))
        For Each linha As DataRow In dt.Rows
            linha("Concedido") = concedidos.Contains(UCase(linha("CodigoDireito").ToString))
        Next
        legendaCategoria.Text = "Categoria: " & rodapeCodigoCategoria.Text
        tabelaDireitos.DataSource = dt
        tabelaDireitos.Columns("CodigoDireito").ReadOnly = True
        tabelaDireitos.Columns("Designacao").ReadOnly = True
    End Sub

    Private Sub FrmDIreitosDaCategoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    ''' <summary>
    ''' The ticked rights become the category's rights; the category must exist.
    ''' </summary>
    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        Dim categoria As String = rodapeCodigoCategoria.Text
        tabelaDireitos.EndEdit()
        If AcessoAoBanco.LER(rodapeStringDeConexao.Text, "SELECT CodigoTipoUtilizador FROM Tb00TiposDeUtilizadores WHERE CodigoTipoUtilizador = ?", categoria).Rows.Count = 0 Then
            MessageBox.Show("A categoria " & categoria & " não existe!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        AcessoAoBanco.EXECUTAR(rodapeStringDeConexao.Text, "DELETE FROM Tb00DireitosDosTipos WHERE CodigoTipoUtilizador = ?", categoria)
        For Each linha As DataRow In CType(tabelaDireitos.DataSource, DataTable).Rows
            If linha("Concedido") = True Then
                AcessoAoBanco.EXECUTAR(rodapeStringDeConexao.Text, "INSERT INTO Tb00DireitosDosTipos (CodigoTipoUtilizador, CodigoDireito) VALUES (?, ?)", categoria, linha("CodigoDireito"))
            End If
        Next
        MessageBox.Show("Direitos da categoria " & categoria & " gravados!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
