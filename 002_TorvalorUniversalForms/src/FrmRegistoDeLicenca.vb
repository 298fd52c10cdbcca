''' <summary>
''' Registers a licence: the code is opened with the private key typed into the key box
''' (Torvalor.Licencas) and, when it is for the module, client (NIF) and validation code given in
''' the footer (an empty footer field is not compared), stored in rodapeStringDeConexao's database.
''' rodapeStringDeConexaoDeLicencas, when given, names the licences' database the module's client
''' is shown from. Without the right key nothing is stored.
''' </summary>
Public Class FrmRegistoDeLicenca

    Private Sub FrmRegistoDeLicenca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If rodapeStringDeConexaoDeLicencas.Text <> "" Then
            Dim cliente As Torvalor.ClienteDeSoftware = Torvalor.ClienteDeSoftware.BUSCAR(rodapeStringDeConexaoDeLicencas.Text, rodapeCodigoModuloInformado.Text)
            legendaCliente.Text = "Cliente: " & cliente.Designaca & " (NIF " & cliente.NifDoCliente & ")"
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        REGISTAR()
    End Sub

    Protected Overridable Sub REGISTAR()
        Dim licenca As New Torvalor.Licencas(textoLicencaCodificadaNova.Text, textoChavePrivada.Text)
        ' Licencas has already said why a code it could not open was refused.
        If licenca.CodigoModulo = "" Then Return
        Dim informados As String() = {rodapeCodigoModuloInformado.Text, rodapeNifDoCliente.Text, rodapeValidacaoInformada.Text}
        Dim lidos As String() = {licenca.CodigoModulo, licenca.NifDoCliente, licenca.CodigoDeValidacao}
        For i As Integer = 0 To informados.Length - 1
            If informados(i) <> "" AndAlso UCase(informados(i)) <> UCase(lidos(i)) Then
                MessageBox.Show("Esta licença não é do módulo, do cliente ou da validação indicados. A licença foi recusada.", "Licença", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        Next
        Torvalor.LicencaControladorACC.GRAVAR(rodapeStringDeConexao.Text, licenca.CodigoModulo, licenca.IdSerial80, CInt(Val(licenca.TempoDaLicencaEmDias)))
        MessageBox.Show("Licença do módulo " & licenca.CodigoModulo & " registada por " & licenca.TempoDaLicencaEmDias & " dias.", "Licença", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
