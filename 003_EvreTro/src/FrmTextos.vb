''' <summary>
''' On Button1 click, the text in textoNomeOriginal goes to Torvalor.Textos.Abreviar with 25, and
''' the returned string is shown in legendaNomeFinal.
''' </summary>
Public Class FrmTextos

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNomeOriginal.TextChanged

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim msg As String = Torvalor.Textos.Abreviar(Me.textoNomeOriginal.Text, 25)

        Me.legendaNomeFinal.Text = msg
    End Sub
End Class
