''' <summary>
''' Test form that exercises routines and dialogs from the Torvalor library against the program's
''' databases. On load it fetches a connection string from Conexao1, wraps it in a MinhaConexao
''' object shared through Variaveis.De_Conexao, and echoes it into the rodapeStringDeConexao footer.
''' Some buttons open library dialogs: each is configured by writing values into its footer fields
''' before ShowDialog. Other buttons call shared date, licence or machine routines with the footer's
''' connection string and show the result in a message box. Load must run first, since Button1 and
''' Button8 read the shared object and the date and install buttons read the footer it fills.
''' </summary>
Public Class Fm0000UNIVERSAL

    ''' <summary>
    ''' Points the generic two-attribute editor at one table and its key column; the connection
    ''' comes from the shared object set in Load.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Frm As New Torvalor.UniversalForms.FrmUnivDoisAtributoString
        Frm.rodapeStringDeConexao.Text = Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO
        Frm.rodapeNomeTabela.Text = "tb100ActEncoAGT"
        Frm.rodapeNomeCampoChave.Text = "CodigoDaActividadeEconomica"
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Storing the object in Variaveis.De_Conexao lets other forms and Button1/Button8 reuse the
    ''' same connection string without fetching it again.
    ''' </summary>
    Private Sub Fm0000UNIVERSAL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim DeConexao As New Torvalor.MinhaConexao
        DeConexao.torvalor_STRING_DE_COMEXAO = Conexao1.Buscar_string_de_conexao
        Variaveis.De_Conexao = DeConexao
        rodapeStringDeConexao.Text = DeConexao.torvalor_STRING_DE_COMEXAO
    End Sub

    ''' <summary>
    ''' Uses the ConexaoDeSIGENATA1 connection rather than the shared one, with fixed module code,
    ''' client identifier and licence text.
    ''' </summary>
    Private Sub VER_LICENCA()
        Dim Frm As New Torvalor.UniversalForms.Frm00SobreRegisto
        Frm.rodapeCodigoModuloModulo.Text = "PS"
        Frm.rodapeNifDoCliente.Text = "000000"
        Frm.rodapeStringDeConexao.Text = ConexaoDeSIGENATA1.Buscar_string_de_conexao
        Frm.rodapeStringDasLicencas.Text = "Paranada"
        Frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' The registration dialog takes two separate connection strings, one for the main database and
    ''' one from ConexaoDeLicencas.
    ''' </summary>
    Private Sub LICENCIAR()
        Dim FrmLicencia As New Torvalor.UniversalForms.FrmRegistoDeLicenca
        FrmLicencia.rodapeNifDoCliente.Text = "123456789XY000"
        FrmLicencia.rodapeCodigoModuloInformado.Text = "VD"
        FrmLicencia.rodapeStringDeConexao.Text = ConexaoDeSIGENATA1.Buscar_string_de_conexao
        FrmLicencia.rodapeStringDeConexaoDeLicencas.Text = ConexaoDeLicencas.Buscar_string_de_conexao
        FrmLicencia.ShowDialog()
    End Sub

    Private Sub DETALHAR()
        Dim Frm As New Torvalor.UniversalForms.FrmLicencaDetalhada
        Frm.RODAPEcODIGOmODULO.Text = "PS"
        Frm.rodapeStringDeConexao.Text = ConexaoDeSIGENATA1.Buscar_string_de_conexao
        Frm.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        VER_LICENCA()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        LICENCIAR()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        DETALHAR()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Reads whatever text the footer holds when clicked, so it follows any change made to the
        ' footer after Load.
        Dim de_conexao As String = rodapeStringDeConexao.Text
        Dim hoje As Date = Now
        Dim ultimo_login_do_ultilzador_na_data_do_passado As Date
        ultimo_login_do_ultilzador_na_data_do_passado = Torvalor.UniversalForms.ControladorDeData.BUSCAR_DATA_DO_ULTIMO_LOGIN(de_conexao)
        ' The Date is passed where a String is expected, relying on implicit conversion for
        ' display.
        MessageBox.Show(ultimo_login_do_ultilzador_na_data_do_passado)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim de_conexao As String = rodapeStringDeConexao.Text
        Dim hoje As Date = Now
        Dim recuo_de_data As Boolean
        ' The Boolean result is shown as True or False text.
        recuo_de_data = Torvalor.UniversalForms.ControladorDeData.ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(de_conexao)
        MessageBox.Show(recuo_de_data)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim de_conexao As String = rodapeStringDeConexao.Text
        Dim hoje As Date = Now
        Dim actualizador_da_data As Boolean
        actualizador_da_data = Torvalor.UniversalForms.ControladorDeData.ACTUALIZAR_DATA_DE_ULTIMO_LOGIN(de_conexao)
        ' Only a True result counts as success; False gives the failure message.
        If actualizador_da_data = True Then
            MessageBox.Show("Actualizador com sucesso")
        Else
            MessageBox.Show("Falha ao actualizaro")
        End If

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim Frm As New Torvalor.UniversalForms.FrmMensagemDataRecuada
        Frm.rodapeStringDeConexao.Text = Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO
        Frm.ShowDialog()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim de_conexao As String = rodapeStringDeConexao.Text
        Dim data_da_instalacao As Date
        data_da_instalacao = Torvalor.LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(de_conexao)
        MessageBox.Show(data_da_instalacao)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim endereco_fisico_MAC As String = Torvalor.Computador.BUSCAR_ENDERECO_MAC_ETHERNET_DESTE_COMPUTADOR
        MessageBox.Show(endereco_fisico_MAC)

    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim frm As New Torvalor.UniversalForms.FrmGerirNovasTabelas
        ' Uses Conexao1's local connection string instead of the one chosen in Load.
        frm.rodapeStringDeConexao.Text = Conexao1.Buscar_string_de_conexao_LOCAL
        frm.ShowDialog()
    End Sub
End Class
