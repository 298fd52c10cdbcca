''' <summary>
''' Decodes a licence and shows its fields on the form, running once when the form loads and again
''' on each Button1 click. The shared routine reads the connection string, private key and licence
''' code from the form's own controls, builds a Torvalor.Licencas object from the code and key, and
''' copies that object's properties into the display boxes. It also looks up the module's name in
''' the database by the decoded module code.
''' </summary>
Public Class FrmRegisto11

    Private Sub BUSCAR_E_ESCREVE_UMA_LICENCA()


        ' These inputs are re-read on every call, so editing them and clicking Button1 decodes the
        ' licence again with the new values.
        Dim strDeConexao As String = rodapeStringDeConexao.Text
        Dim condicao As String = "CodigoModulo"
        Dim tabela As String = "Tb00Modulos"
        Dim chavePrivadaMenStd As String = textoChavePrivada.Text
        Dim roadaCodigoDaLicenca As String = rodapeCodigoLicenca.Text

        'Criar um objecto desta entidade..
        Dim EntidadeRegisto1 As New Torvalor.Licencas(roadaCodigoDaLicenca, chavePrivadaMenStd)
        textoSerial.Text = EntidadeRegisto1.LicencaDescriptografadaEncriptada

        Dim valorCondicao As String = EntidadeRegisto1.CodigoModulo
        Dim campoAPesquisar As String = "Designacao"
        ' Reads the Designacao column of Tb00Modulos for the row whose CodigoModulo matches the
        ' module code decoded from the licence.
        Dim nomeDoModulo As String = Torvalor.Buscas.BUSCAR_TEXTO_POR_UM_TEXTO(strDeConexao, tabela, campoAPesquisar, condicao, valorCondicao)

        textoCodigoModulo.Text = EntidadeRegisto1.CodigoModulo
        textoLicença.Text = EntidadeRegisto1.IdSerial80
        textoNIF.Text = EntidadeRegisto1.NifDoCliente
        textoNomeModulo.Text = nomeDoModulo
        textoTempo.Text = EntidadeRegisto1.TempoDaLicencaEmDias
        textoUsername.Text = EntidadeRegisto1.UsernameAtendente
        textoValidacao.Text = EntidadeRegisto1.CodigoDeValidacao
        textoMascara.Text = EntidadeRegisto1.Mascara
        textoDataRegisto.Text = EntidadeRegisto1.DataRegisto
        textoTotalMaquinas.Text = EntidadeRegisto1.NumeroDeMaquinas


    End Sub

    Private Sub FrmRegisto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        BUSCAR_E_ESCREVE_UMA_LICENCA()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        BUSCAR_E_ESCREVE_UMA_LICENCA()

    End Sub
End Class
