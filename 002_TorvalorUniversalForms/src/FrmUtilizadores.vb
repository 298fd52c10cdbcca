''' <summary>
''' The users (Tb00Utilizadores): the two-text table dialog over user name and full name, with
''' the user's type, password and recovery word besides (left blank, the password or word the
''' user has stays). rodapeEntidade says who keeps them: a Cliente neither sees, gives nor
''' touches the type ADMIN, which the Programador keeps. When rodapeEstamosEmTeste is "True"
''' the footer shows.
''' </summary>
Public Class FrmUtilizadores

    ''' <summary>The users and types a Cliente sees: those not of type ADMIN.</summary>
    Private Const SEM_ADMIN As String = "ISNULL(CodigoTipoUtilizador, '') <> 'ADMIN'"

    Public Sub New()
        MyBase.New("Tb00Utilizadores", "NomeDeUsuario", "Utilizadores")
        InitializeComponent()
    End Sub

    Private Function ECliente() As Boolean
        Return UCase(rodapeEntidade.Text) = "CLIENTE"
    End Function

    Private Function SEM_ADMIN_PARA_O_CLIENTE(ByVal Dt50 As DataTable) As DataTable
        If ECliente() Then Dt50.DefaultView.RowFilter = SEM_ADMIN
        Return Dt50
    End Function

    Protected Overrides Function LINHAS() As DataTable
        Return SEM_ADMIN_PARA_O_CLIENTE(AcessoAoBanco.LER(rodapeStringDeConexao.Text, "SELECT NomeDeUsuario, NomeCompleto, CodigoTipoUtilizador FROM Tb00Utilizadores ORDER BY NomeDeUsuario"))
    End Function

    ''' <summary>
    ''' A Cliente may not touch a user of type ADMIN; a user needs a type, and a new one a password.
    ''' </summary>
    Protected Overrides Function PODE_ALTERAR(ByVal Campos50 As List(Of String), ByVal Valores50 As List(Of Object)) As Boolean
        Dim tipoActual As String = Utilizador.CATEGORIA(rodapeStringDeConexao.Text, Trim(textoChave.Text))
        If ECliente() AndAlso UCase(tipoActual) = "ADMIN" Then
            MessageBox.Show("Só o programador altera os utilizadores do tipo ADMIN!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If Campos50 Is Nothing Then Return True
        If comboTipo.SelectedIndex < 0 OrElse (tipoActual Is Nothing AndAlso textoSenha.Text = "") Then
            MessageBox.Show("Indique o tipo e, num utilizador novo, a senha!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Campos50.Add("CodigoTipoUtilizador")
        Valores50.Add(comboTipo.SelectedValue)
        For Each segredo As TextBox In {textoSenha, textoPalavraDeRecuperacao}
            If segredo.Text = "" Then Continue For
            Campos50.Add(If(segredo Is textoSenha, "Senha", "PalavraDeRecuperacao"))
            Valores50.Add(Utilizador.CODIFICAR(segredo.Text))
        Next
        Return True
    End Function

    Private Sub FrmUtilizadores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StatusStrip1.Visible = (UCase(rodapeEstamosEmTeste.Text) = "TRUE")
        Text = "Utilizadores - " & rodapeEntidade.Text
        comboTipo.DisplayMember = "CodigoTipoUtilizador"
        comboTipo.ValueMember = "CodigoTipoUtilizador"
        comboTipo.DataSource = SEM_ADMIN_PARA_O_CLIENTE(AcessoAoBanco.LER(rodapeStringDeConexao.Text, "SELECT CodigoTipoUtilizador FROM Tb00TiposDeUtilizadores ORDER BY CodigoTipoUtilizador"))
    End Sub

    Private Sub tabelaDados_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaDados.CellClick
        If e.RowIndex < 0 Then Return
        comboTipo.SelectedValue = tabelaDados.Rows(e.RowIndex).Cells("CodigoTipoUtilizador").Value.ToString
        textoSenha.Clear()
        textoPalavraDeRecuperacao.Clear()
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        textoSenha.Clear()
        textoPalavraDeRecuperacao.Clear()
    End Sub

End Class
