''' <summary>
''' A notification that shows a title, a message and a footer line and closes itself after the
''' number of seconds in rodapeTempoDeDuracao. Every setting arrives as footer text: the duration
''' as "3", the flags as "True" or "False".
''' </summary>
Public Class FrmMensagemNotificacao

    Private Sub FrmMensagemNotificacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        legendaTitulo.Text = rodapeTitulo.Text
        legendaMensagem.Text = rodapemensagem.Text
        legendaRodape.Text = rodapeRodape.Text

        If rodapeMostrarBoradaEN.Text = "True" Then
            FormBorderStyle = FormBorderStyle.FixedDialog
        End If
        ' In test the footer fields the caller passed are shown under the notification.
        StatusStrip1.Visible = (rodapeEstamosEmTesteEN.Text = "True")

        ' A duration that is not a whole number of seconds above zero leaves the notification
        ' open until it is clicked.
        Dim segundos As Integer
        If Integer.TryParse(rodapeTempoDeDuracao.Text, segundos) AndAlso segundos > 0 Then
            relogio.Interval = segundos * 1000
            relogio.Start()
        End If
    End Sub

    Private Sub relogio_Tick(sender As Object, e As EventArgs) Handles relogio.Tick
        relogio.Stop()
        Close()
    End Sub

    Private Sub legendaMensagem_Click(sender As Object, e As EventArgs) Handles legendaMensagem.Click
        Close()
    End Sub
End Class
