''' <summary>
''' The licence menu that F0000MENU_SERIAL docks: registers a new software client (FrmLicenca with
''' NOVO), opens the client of the typed module code (FrmLicenca) or its details
''' (FrmLicencaDetalhes), and shows the licence of module VD from the program's database
''' (Frm0000000000).
''' </summary>
Public Class Fz03MenuLicencas

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim frm As New FrmLicenca
        frm.rodapeCodigoModulo.Text = "NOVO"
        frm.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim frm As New FrmLicenca
        frm.rodapeCodigoModulo.Text = textoCodigoModulo.Text
        frm.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim frm As New FrmLicencaDetalhes
        frm.rodapeCodigoModulo.Text = textoCodigoModulo.Text
        frm.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim frm As New Frm0000000000
        frm.rodapeStringDeConexao.Text = Conexao1.Buscar_string_de_conexao()
        frm.ShowDialog()
    End Sub

End Class
