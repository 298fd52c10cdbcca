' Validates three text boxes as the user types: each handler passes its box's current text to the
' matching Torvalor.Validar function and shows that box's warning label only while the function
' returns False, with no state shared between handlers.
Imports Torvalor

Public Class formValidacaDeCampos

    Private Sub textoNome_TextChanged(sender As Object, e As EventArgs) Handles textoNome.TextChanged
        Dim nome As String
        Dim resultado As Boolean

        nome = textoNome.Text
        resultado = Torvalor.Validar.NomeDeEmpresa(nome)

        ' The label's visibility is the inverse of the result, so True hides legendaNome and False
        ' shows it; the label is the only record of the check.
        If resultado = True Then
            legendaNome.Visible = False
        Else
            legendaNome.Visible = True
        End If
    End Sub

    Private Sub textoTelefone_TextChanged(sender As Object, e As EventArgs) Handles textoTelefone.TextChanged
        Dim telefone As String
        Dim resultado As Boolean

        telefone = textoTelefone.Text
        resultado = Torvalor.Validar.Telefone(telefone)


        If resultado = True Then
            legendaTelefone.Visible = False
        Else
            legendaTelefone.Visible = True
        End If
    End Sub

    Private Sub textoEmail_TextChanged(sender As Object, e As EventArgs) Handles textoEmail.TextChanged
        Dim email As String
        Dim resultado As Boolean

        email = textoEmail.Text
        resultado = Torvalor.Validar.Email(email)


        If resultado = True Then
            legendaEmail.Visible = False
        Else
            legendaEmail.Visible = True
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim variavel As Integer = 0

        MessageBox.Show(variavel)

    End Sub
End Class
