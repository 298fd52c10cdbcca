' Clicking Button1 looks up a record and copies its module code, serial, remaining time and
' registration date into the form's text boxes.
Imports Torvalor

Public Class FrmRegistoANTIGO

    Private Sub BUSCAR_E_ESCREVE_UMA_LICENCA()

        'Busca a ultima licenca, creada hoje
        Dim Today_ As String = rodapeStringDeConexao.Text

        ''Declarar classe VD
        Dim VD As New LicencaControladorACC

        'Selecao do módulo
        Dim Modulo As String = "CodigoModulo"
        Dim tabelModulo As String = "Tb00Modulos"
        Dim Tabela As String = "VD"

        ' The lookup receives the text of rodapeStringDeConexao and the table name "VD"; its
        ' result replaces VD.
        VD = LicencaControladorACC1111.BUSCAR_POR_CODIGO_DO_MODULO(Today_, Tabela)

        textoCodigoModulo.Text = VD.Codigo_Modulo
        textoLicença.Text = VD.Serial
        textoSerial.Text = VD.Serial
        textoTempo.Text = VD.Tempo_Restante
        textoDataRegisto.Text = VD.Data_Registo_Serial

    End Sub

 
    ''' <summary>
    ''' Nothing runs on load, so the fields stay empty until Button1 is clicked.
    ''' </summary>
    Private Sub FrmRegisto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        BUSCAR_E_ESCREVE_UMA_LICENCA()
    End Sub

End Class
