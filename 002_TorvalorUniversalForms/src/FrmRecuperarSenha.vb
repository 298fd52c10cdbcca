''' <summary>
''' Recovers the password of the user in rodapeNomeDeUsuario: its recovery word (given with the
''' user's data), then the new password twice. When rodapeEstamosEmTeste is "True" the footer
''' shows.
''' </summary>
Public Class FrmRecuperarSenha

    Public Sub New()
        InitializeComponent()
        campoSegredo = "PalavraDeRecuperacao"
    End Sub

    Protected Overrides Function NomeDeUsuario() As String
        Return rodapeNomeDeUsuario.Text
    End Function

    Private Sub FrmRecuperarSenha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StatusStrip1.Visible = (UCase(rodapeEstamosEmTeste.Text) = "TRUE")
    End Sub

End Class
