' Menu form that, on load, stores a MinhaConexao holding a connection string from Conexao1 in
' Variaveis.De_Conexao. Each button then opens a child form modally and copies that string into
' the child's footer, so Load must run first.
Imports Torvalor
Imports Torvalor.UniversalForms
Public Class F000RH

    Private Sub MenuStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub FrmMenu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'inicializar os valores da string de conexao
        Dim Conexao = New MinhaConexao()
        Conexao.torvalor_STRING_DE_COMEXAO = Conexao1.Buscar_string_de_conexao

        Variaveis.De_Conexao = Conexao

    End Sub

    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click ' Funcoes
        Dim FrmFuncoes = New FrmFuncionarioFuncao()

        FrmFuncoes.rodapeStringDeConexao.Text = Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO
        FrmFuncoes.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here once
        ' the dialog returns.
        FrmFuncoes.Dispose()
    End Sub

    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click 'categorias
        Dim FrmCategorias = New Frm02MenuCategorias()

        FrmCategorias.rodapeStringDeConexao.Text = Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO
        ' Only the categories form also gets the test-mode checkbox state, as the text True or
        ' False.
        FrmCategorias.rodapeEstamosEmTeste.Text = selectorEstamosEmTeste.Checked.ToString
        FrmCategorias.ShowDialog()
        FrmCategorias.Dispose()
    End Sub
End Class
