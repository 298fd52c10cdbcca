''' <summary>
''' The details of the licence of the module in RODAPEcODIGOmODULO, from rodapeStringDeConexao's
''' database.
''' </summary>
Public Class FrmLicencaDetalhada

    Private Sub FrmLicencaDetalhada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The licence is looked up by the module code in the footer, so the module line shows that
        ' code as given rather than one read from the licence.
        Dim licenca As Torvalor.LicencaControladorACC = Torvalor.LicencaControladorACC.BUSCAR_POR_CODIGO_DO_MODULO(rodapeStringDeConexao.Text, RODAPEcODIGOmODULO.Text)
        ' One label holds all eight lines, joined by line breaks. Estado is the only line derived
        ' from the licence rather than copied: Esta_em_dia chooses between the valid and the
        ' not-valid text.
        legendaTexto.Text = String.Join(vbCrLf, {
            "Módulo: " & RODAPEcODIGOmODULO.Text,
            "Serial: " & licenca.Serial,
            "Data de registo: " & licenca.Data_Registo_Serial,
            "Dias da licença: " & licenca.TempoDachave,
            "Data de expiração: " & licenca.Data_Expiracao,
            "Dias restantes: " & licenca.Tempo_Restante,
            "Dias da licença anterior: " & licenca.TempoUltimaChave,
            "Estado: " & If(licenca.Esta_em_dia, "licença válida", "sem licença válida")})
    End Sub

End Class
