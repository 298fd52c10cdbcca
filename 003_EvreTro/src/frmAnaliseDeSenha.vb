''' <summary>
''' Windows Forms class whose handlers respond to TextBox1 text edits and Button1 clicks.
''' </summary>
Public Class frmAnaliseDeSenha

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub
End Class
