' Drives the serial encoding, decoding and remaining-time classes from one form, with each button
' doing one task. Button1 builds raw and final serials from a month count, module and NIF. Button2
' and Button6 read the final serial back from textoSerialFinalDesc, so they act on whatever
' Button1 last wrote there or on hand-typed text. Button4 and Button3 save and load the key text
' through one file beside the executable.
Imports Torvalor

Public Class F01Serial2

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Fazemos a codificação do serial desejado
        Dim numeroMes As Integer = textoNumero.Text
        Dim modulo As String = textoModulo.Text
        Dim nifPrincipal As String = textoNif.Text

        Dim meuSerial As New SerialNataCodificador(numeroMes, modulo, nifPrincipal)

        'Mandamos apresentar o serial em bruto
        textoSerialBruto.Text = meuSerial.Serial_bruto

        'mandamos apresentar ao utilizador o serial final com todas as alterações
        textoSerialFinalDesc.Text = meuSerial.Serial_final
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim meuSerial As String = textoSerialFinalDesc.Text
        Dim dataDeInstalacao As Date = textoDataInstalacao.Value

        ' The two outputs below show the same Tempo_de_Uso value, once in the text box and once in
        ' the table label.
        Dim meuDecodificador As New SerialNataDescodificador(meuSerial)
        textoTempoConvertido.Text = (meuDecodificador.Tempo_de_Uso).ToString
        legendaDias2.Text = meuDecodificador.Tempo_de_Uso 'Mandamos o tempo de uso para a Tabela 
        legendaModulo2.Text = meuDecodificador.CodigoDoModulo 'Mandamos para a Tabela o nome do Modulo
        legendaNif2.Text = meuDecodificador.NifDoSerial 'Mandamos para a Tabela o NIF do serial
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Button3 builds the same path, so a key saved here is what it loads back.
        Dim caminho As String = Application.StartupPath + "/SigenataNsabi.torvalor"
        Dim texto As String = textoChave.Text
        Ficheiro.GRAVAR_FICHEIRO(caminho, texto)

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim caminho As String = Application.StartupPath + "/SigenataNsabi.torvalor"
        Dim texto As String = Ficheiro.LER_FICHEIRO(caminho)
        textoChave.Text = texto

    End Sub

    Private Sub F01Serial_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim meuRegisto As New RegistoDoSigenata

        ' Each label shows the value read from a new RegistoDoSigenata at the moment of the click.
        legendaChave.Text = meuRegisto.Serial_Actual()
        legendaDataInstalacao.Text = meuRegisto.Data_de_Instalacao()
        legendaDataUltimaActualizacao.Text = meuRegisto.Data_do_ultimo_login()
        legendaDataUltimoRegisto.Text = meuRegisto.Data_do_ultimo_login()

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim meuSerial As String = textoSerialFinalDesc.Text
        ' Using .Date drops the time of day, so the calculator gets the installation day at
        ' midnight.
        Dim dataDeInstalacao As Date = textoDataInstalacao.Value.Date
        Dim eu As New SerialNataCalculador(meuSerial, dataDeInstalacao)
        Dim tempoRestante As Integer = eu.Tempo_Restante
        legendaTempoRestante.Text = tempoRestante

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

    End Sub
End Class
