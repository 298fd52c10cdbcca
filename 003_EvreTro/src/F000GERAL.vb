' Opens Torvalor dialog forms modally and hands them their settings through their text fields. The
' connection stored when the form loads is what the header and subscriber dialogs receive.
Imports Bunifu.Framework.UI
Imports Bunifu.Framework.Lib
Imports Torvalor

Public Class F000GERAL

    Private Sub MenuStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub FrmMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The shared connection is set here on load, so Button2 and Button3 only read a populated
        ' Variaveis.De_Conexao after this has run.
        Dim SDC As New MinhaConexao : SDC.torvalor_STRING_DE_COMEXAO = Conexao1.BUSCAR_STRING_DE_CONEXAO_REMOTA()
        Variaveis.De_Conexao = SDC

    End Sub

    ' CHEFE PASSADNTE
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        Dim F As New Torvalor.UniversalForms.FrmChefeAssinante

        F.rodapeStringDeConexao.Text = Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO

        F.ShowDialog()

    End Sub

    ' NOTIFICACAO TOTAL APAREVER 
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Dim F As New Torvalor.UniversalForms.FrmMensagemNotificacao

        ' Settings travel as text, so the duration and both flags are strings such as "3" and
        ' "False", not numbers or booleans.
        F.rodapeTempoDeDuracao.Text = "3"
        F.rodapemensagem.Text = "Bom dia senhores"
        F.rodapeTitulo.Text = "Notificação nova"
        F.rodapeRodape.Text = "Rodapé da notificação"
        F.rodapeMostrarBoradaEN.Text = "False"
        F.rodapeEstamosEmTesteEN.Text = "False"
        ' ShowDialog blocks this form until the notification closes.
        F.ShowDialog()

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        Dim F As New Torvalor.UniversalForms.FrmModeloCabecalho

        F.rodapeStringDeConexao.Text = Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO

        F.ShowDialog()

    End Sub

End Class
