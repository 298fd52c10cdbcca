Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports Torvalor.UniversalForms

''' <summary>
''' Test panel for the shared user and rights screens. Every screen it opens is handed the same
''' connection string through its footer field, so all of them work on one database.
''' </summary>
Public Class F000USUARIOS

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    ''' <summary>
    ''' This must run before any button is used, because every handler reads
    ''' de_Conexao.torvalor_STRING_DE_COMEXAO and nothing else fills it.
    ''' </summary>
    Private Sub FrmMenu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim de_Conexao1 As Torvalor.MinhaConexao = New Torvalor.MinhaConexao
        'set de_conexao1.
        de_Conexao1.torvalor_STRING_DE_COMEXAO = Conexao1.BUSCAR_STRING_DE_CONEXAO_REMOTA
        ' Other code can reach de_Conexao, so the string set here is the one they see too.
        de_Conexao = de_Conexao1
    End Sub
    ''' <summary>
    ''' Footer fields must be filled before ShowDialog. ShowDialog blocks until the form closes, so
    ''' a value set after it would reach the form too late.
    ''' </summary>
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        Dim FrmDireitos1 As Torvalor.UniversalForms.FrmDireitos = New Torvalor.UniversalForms.FrmDireitos
        'COnfigurar a string de conexao
        FrmDireitos1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'Mostrar o dorm
        FrmDireitos1.ShowDialog()
    End Sub



    Private Sub Button17_Click(sender As System.Object, e As System.EventArgs) Handles Button17.Click
        Dim frmmodulossoftware1 As Torvalor.UniversalForms.FrmModulosSoftware = New Torvalor.UniversalForms.FrmModulosSoftware
        'Configurar a string d conexao
        frmmodulossoftware1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'Mostrar o formu
        frmmodulossoftware1.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim FrmDireitosDoUsuario1 As Torvalor.UniversalForms.FrmDireitosDoUsuario = New Torvalor.UniversalForms.FrmDireitosDoUsuario
        'Configurar a string d conexao
        FrmDireitosDoUsuario1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'Mostrar o formu
        FrmDireitosDoUsuario1.ShowDialog()
    End Sub

    ''' <summary>
    ''' This takes the user name from textoUsuario, which the designer prefills, so an untouched box
    ''' still sends a name.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim FrmDireitosSeleccionados1 As Torvalor.UniversalForms.FrmDIreitosSeleccionados = New Torvalor.UniversalForms.FrmDIreitosSeleccionados
        'Configurar a sstring de conexaoS
        FrmDireitosSeleccionados1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'Configrar o nome de usaurio
        FrmDireitosSeleccionados1.textoNomedeUsuario.Text = textoUsuario.Text
        'Mostrar o formu
        FrmDireitosSeleccionados1.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim FrmTesteDeDireitos1 As Torvalor.UniversalForms.FrmTesteDeDireitos = New Torvalor.UniversalForms.FrmTesteDeDireitos
        'Configurar a string de conexao
        FrmTesteDeDireitos1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'Mostrar o form deles
        FrmTesteDeDireitos1.ShowDialog()
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim FrmUtilizadores1 As Torvalor.UniversalForms.FrmUtilizadores = New Torvalor.UniversalForms.FrmUtilizadores
        'Configurar a string de conexao 
        FrmUtilizadores1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'configurar a caixa se estamos em Teste.
        FrmUtilizadores1.rodapeEstamosEmTeste.Text = selectorEstamosEmTeste.Checked.ToString
        ' Button18 opens this same form, but with "Programador". The entity text is the only
        ' difference between the two buttons.
        FrmUtilizadores1.rodapeEntidade.Text = "Cliente"
        'Mostrar a  forma deles
        FrmUtilizadores1.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim FrmTipoUtilizadores1 As Torvalor.UniversalForms.FrmTipoUtilizadores = New Torvalor.UniversalForms.FrmTipoUtilizadores
        'Confiurar a string de conexao 
        FrmTipoUtilizadores1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'Mostrar o frm
        FrmTipoUtilizadores1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sends the user name and password as typed, with no trimming or empty check. An empty box
    ''' goes through as an empty string.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim stringConexao As String = de_Conexao.torvalor_STRING_DE_COMEXAO
        'Buscar o nome de utioizador
        Dim nome_de_usaurio As String = textoUsuario.Text
        'Bsucara senha
        Dim senha As String = textoSenha.Text
        'faer o loog in 
        Dim este_usaurio_existe As Boolean = Utilizador.ESTE_USUARIO_EXISTE(stringConexao, nome_de_usaurio, senha)
        ' The Boolean is converted to text, so the box shows only "True" or "False".
        MessageBox.Show(este_usaurio_existe)
    End Sub

    ''' <summary>
    ''' Auto mode passes only the connection string, so the new admin's details are decided inside
    ''' ADICIONAR_USUARIO_PADRAO1.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Dim stringConexao As String = de_Conexao.torvalor_STRING_DE_COMEXAO
        Dim adicionou As Boolean = Utilizador.ADICIONAR_USUARIO_PADRAO1(stringConexao)
        ' Any False result is reported as the admin already existing. No other failure is told
        ' apart here.
        If adicionou = True Then
            MessageBox.Show("Adicionado com sucesso!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("O Admin já existe!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Dim FrmConfigurarUtilizadorInicio1 As Torvalor.UniversalForms.FrmConfigurarUtilizadorInicio = New Torvalor.UniversalForms.FrmConfigurarUtilizadorInicio
        'Configurar asstring de conexao.
        FrmConfigurarUtilizadorInicio1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        FrmConfigurarUtilizadorInicio1.rodaoeNomeDeUsuario.Text = "admin"
        'Mostrar o form
        FrmConfigurarUtilizadorInicio1.ShowDialog()

    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs)
        Dim FrmCambioDeSenha1 As Torvalor.UniversalForms.FrmCambioDeSenha = New Torvalor.UniversalForms.FrmCambioDeSenha
        'Configurar a string de conexao
        FrmCambioDeSenha1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'Configura nn o usurio
        FrmCambioDeSenha1.rodaoeNomeDeUsuario.Text = "admin"
        'Mostrar o formiu
        FrmCambioDeSenha1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The test flag is always "True" here, whatever selectorEstamosEmTeste says, while the user
    ''' name follows textoUsuario.
    ''' </summary>
    Private Sub Button9_Click_1(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        Dim FrmRecuperarSenha1 As Torvalor.UniversalForms.FrmRecuperarSenha = New Torvalor.UniversalForms.FrmRecuperarSenha
        'Configurar a string de conexao 
        FrmRecuperarSenha1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'configurar nome de usurio.
        FrmRecuperarSenha1.rodapeNomeDeUsuario.Text = textoUsuario.Text
        'configurar sse estamos envolvidoa com teste.
        FrmRecuperarSenha1.rodapeEstamosEmTeste.Text = "True"
        'mosrar o formularioi
        FrmRecuperarSenha1.ShowDialog()
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click

    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs) Handles Button11.Click
        Dim FrmDIreitosDaCategoria1 As Torvalor.UniversalForms.FrmDIreitosDaCategoria = New Torvalor.UniversalForms.FrmDIreitosDaCategoria
        'Configurar a stringd e conexao.
        FrmDIreitosDaCategoria1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'configurar a categoria sdo usaurioo 
        FrmDIreitosDaCategoria1.rodapeCodigoCategoria.Text = "SA"
        'Mostrar a frome
        FrmDIreitosDaCategoria1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The user is fixed as "admin", not taken from textoUsuario.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        Dim FrmCambioDeSenha1 As Torvalor.UniversalForms.FrmCambioDeSenha = New Torvalor.UniversalForms.FrmCambioDeSenha
        'Configurar a string de conexao
        FrmCambioDeSenha1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'Configura nn o usurio
        FrmCambioDeSenha1.rodaoeNomeDeUsuario.Text = "admin"
        'Mostrar o formiu
        FrmCambioDeSenha1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The result is shown as "True" or "False", the same way as the login check.
    ''' </summary>
    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        Dim existe_usarioai As Boolean = Utilizador.JA_EXISTE_USUARIO_ADMIN(de_Conexao.torvalor_STRING_DE_COMEXAO)
        MessageBox.Show(existe_usarioai)
    End Sub

    ''' <summary>
    ''' This shows the exact string that FrmMenu_Load stored and that every screen receives.
    ''' </summary>
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        MessageBox.Show(de_Conexao.torvalor_STRING_DE_COMEXAO)
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs) Handles Button15.Click
        Dim FrmConfigurarUtilizadorInicio1 As Torvalor.UniversalForms.FrmConfigurarUtilizadorInicio = New Torvalor.UniversalForms.FrmConfigurarUtilizadorInicio
        'Configurar a string de conexao
        FrmConfigurarUtilizadorInicio1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        ' Checked.ToString gives "True" or "False", so the receiving form gets the flag as text.
        FrmConfigurarUtilizadorInicio1.rodapeEstamosEmTeste.Text = selectorEstamosEmTeste.Checked.ToString
        ' The fixed name is passed as the user to configure, with this exact casing.
        FrmConfigurarUtilizadorInicio1.rodaoeNomeDeUsuario.Text = "Admin"
        FrmConfigurarUtilizadorInicio1.ShowDialog()
    End Sub

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Dim FrmUtilizadores1 As Torvalor.UniversalForms.FrmUtilizadores = New Torvalor.UniversalForms.FrmUtilizadores
        'Configurar a string de conexao 
        FrmUtilizadores1.rodapeStringDeConexao.Text = de_Conexao.torvalor_STRING_DE_COMEXAO
        'configurar a caixa se estamos em Teste.
        FrmUtilizadores1.rodapeEstamosEmTeste.Text = selectorEstamosEmTeste.Checked.ToString
        FrmUtilizadores1.rodapeEntidade.Text = "Programador"
        'Mostrar a  forma deles
        FrmUtilizadores1.ShowDialog()
    End Sub
End Class
