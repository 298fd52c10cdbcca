''' <summary>
''' On load, stores a connection in Variaveis.De_Conexao, then fills the text boxes from the record
''' fetched for the footer's module code.
''' </summary>
Public Class FrmLicencaDetalhes
    Private ST80 As String = Buscar_string_de_conexao()

    Sub BUECAR_E_ESCREVER()

        ' A footer code of "NOVO", in any letter case, leaves the fields unchanged.
        If UCase(rodapeCodigoModulo.Text) = "NOVO" Then
        Else

            Dim s As New Torvalor.ClienteDeSoftware
            s = Torvalor.ClienteDeSoftware.BUSCAR(ST80, rodapeCodigoModulo.Text)
            textoDesignacao.Text = s.Designaca
            textoCodigoModulo.Text = s.CodigoDoModulo
            textoNif.Text = s.NifDoCliente
            textoMaximo.Text = s.Maximo
            textoCodigoModulo.Text = s.CodigoDoModulo
        End If
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim r As New Torvalor.MinhaConexao
        r.torvalor_STRING_DE_COMEXAO = Buscar_string_de_conexao()

        Variaveis.De_Conexao = r


        ' Runs only after the shared connection has been set.
        BUECAR_E_ESCREVER()
    End Sub

End Class
