' Windows form for software-client licences: on load it fills the fields from the record coded in
' rodapeCodigoModulo unless that reads NOVO, and its buttons register a new record or show a
' connection check, all through the connection string held in ST80.
Imports Torvalor
Public Class FrmLicenca

    Dim ST80 As String = Buscar_string_de_conexao()

    Private Sub BUECAR_E_ESCREVER()

        ' Case-insensitive, so any casing of NOVO leaves the fields blank.
        If UCase(rodapeCodigoModulo.Text) = "NOVO" Then

        Else

            Dim objCliente As New ClienteDeSoftware
            objCliente = ClienteDeSoftware.BUSCAR(ST80, rodapeCodigoModulo.Text)

            textoCodigoModulo.Text = objCliente.CodigoDoModulo
            textoNif.Text = objCliente.NifDoCliente
            textoMaximo.Text = objCliente.Maximo
            textoCodigoModulo.Text = objCliente.CodigoDoModulo

        End If

    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim ObjConexao As New MinhaConexao
        ObjConexao.torvalor_STRING_DE_COMEXAO = Buscar_string_de_conexao()
        De_Conexao = ObjConexao

        BUECAR_E_ESCREVER()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim CodigoModulo = textoCodigoModulo.Text
        ' The text is converted implicitly to Integer, so a blank or non-numeric box raises an
        ' exception here, as textoDias does below.
        Dim Maximo As Integer = textoMaximo.Text
        Dim NomeCliente = textoNomeCliente.Text
        Dim Nif = textoNif.Text
        Dim UsernameFuncionario = textoUsername.Text
        Dim dias As Integer = textoDias.Text


        Dim Resultado = ClienteDeSoftware.ADICIONAR(ST80, dias, Maximo, Nif, NomeCliente, CodigoModulo, UsernameFuncionario)

        ' A non-empty result string counts as success and closes the form, while an empty one
        ' keeps it open for another try.
        If Resultado.Length > 0 Then

            Dim Txt = "Registado com sucesso!"

            MessageBox.Show(Txt, "SIGENATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Me.Close()

        Else
            MessageBox.Show("Falha ao tentar registar", "SIGENATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim o = ClienteDeSoftware.existe_conexao(ST80)
        MessageBox.Show(o)

    End Sub
End Class
