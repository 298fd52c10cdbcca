' Reads the licence record for one module code through the licence controller, using the
' connection string shown in the footer. It copies that record into this form's text boxes. The
' same refresh runs when the form loads and when the button is clicked.
Imports Torvalor

Partial Public Class Frm0000000000

    ''' <summary>
    ''' Looks up the licence by module code and company marker, fills the fields, then hands the
    ''' final-name label to APRESENTAR.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER()

        Const CODIGO_DO_MODULO = "VD"

        ' Read fresh on every call, so any change to the footer text is used on the next refresh.
        Dim string_de_conexao = Me.rodapeStringDeConexao.Text
        Dim MULTI_EMPRESA = "XXXX"
        Dim objecto As New LicencaControladorACC
        objecto = LicencaControladorACC.BUSCAR_POR_CODIGO_DO_MODULO(string_de_conexao, CODIGO_DO_MODULO, MULTI_EMPRESA)

        textoDataRegisto.Text = objecto.Data_Registo_Serial
        textoDataExpiracao.Text = objecto.Data_Expiracao
        textoTempoLicenca.Text = objecto.Tempo_Restante
        textoTempoLicenca.Text = objecto.TempoDachave
        textoTempoRestante.Text = objecto.Tempo_Restante
        textoEstado.Text = objecto.Esta_em_dia
        textoSerial.Text = objecto.Serial
        textoTempoAnterior.Text = objecto.TempoUltimaChave

        Dim foiApresentado = LicencaControladorACC.APRESENTAR(string_de_conexao, CODIGO_DO_MODULO, legendaNomeFinal, False, "xxxxx")
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        BUSCAR_E_ESCREVER()
    End Sub

    ''' <summary>
    ''' Load and Button1 run the same routine, so the button repeats the lookup.
    ''' </summary>
    Private Sub Frm0000000000_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        BUSCAR_E_ESCREVER()
    End Sub
End Class
