''' <summary>
''' Provides a panel of buttons that open dialogs or call routines from Torvalor.UniversalForms
''' against one client database. The Load handler fetches the connection string from Conexao1 and
''' stores it in De_Conexao. Every handler with code reads it from there, so none of them can work
''' before Load has run. Each dialog gets its inputs as text written into its footer or text box
''' controls before ShowDialog is called, and the modal call blocks until the user closes it.
''' Several handlers pass fixed encoded license strings, module codes and key text to registration
''' forms.
''' </summary>
Public Class F000SERIAL_REMOTO


    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    ''' <summary>
    ''' Every button handler reads De_Conexao.torvalor_STRING_DE_COMEXAO, so this must run before any
    ''' click. The string is read once per opening of the form, and later changes are not seen until
    ''' it is reopened.
    ''' </summary>
    Private Sub FrmMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection object is filled before it is assigned, so De_Conexao is never seen
        ' holding an object whose string has not been set yet.
        Dim CODIGOLAZARENTREGA As New Torvalor.MinhaConexao ' *** carregar a conexao do cliente
        CODIGOLAZARENTREGA.torvalor_STRING_DE_COMEXAO = Conexao1.Buscar_string_de_conexao()
        De_Conexao = CODIGOLAZARENTREGA
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim teste_de_direitos As New Torvalor.UniversalForms.FrmTesteDeDireitos
        ' The dialog takes the connection string through a footer text box rather than a
        ' constructor argument, so it must be written before ShowDialog opens the form.
        teste_de_direitos.rodapeStringDeConexao.Text = De_Conexao.torvalor_STRING_DE_COMEXAO
        teste_de_direitos.ShowDialog()
        ' A form shown with ShowDialog is only hidden when closed, not disposed, so Dispose is
        ' needed to release its window and controls.
        teste_de_direitos.Dispose()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim strCodigoDeConexao As String = De_Conexao.torvalor_STRING_DE_COMEXAO

        ' The routine returns True when it added the default user; on False the message reports
        ' that the admin already exists.
        If Torvalor.UniversalForms.Utilizador.ADICIONAR_USUARIO_PADRAO1(strCodigoDeConexao) = True Then
            MessageBox.Show("Adicionado com sucesso!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("O Admin já existe!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mudarPalavraChave As New Torvalor.UniversalForms.FrmCambioDeSenha
        mudarPalavraChave.rodapeStringDeConexao.Text = De_Conexao.torvalor_STRING_DE_COMEXAO
        ' The user name is fixed to "admin", so this dialog always targets that account.
        mudarPalavraChave.rodaoeNomeDeUsuario.Text = "admin"
        mudarPalavraChave.ShowDialog()
        mudarPalavraChave.Dispose()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim Direitos_de_categoria As New Torvalor.UniversalForms.FrmDIreitosDaCategoria
        Direitos_de_categoria.rodapeStringDeConexao.Text = De_Conexao.torvalor_STRING_DE_COMEXAO
        ' The category code is fixed to "SA", so only that category's rights are shown.
        Direitos_de_categoria.rodapeCodigoCategoria.Text = "SA"
        Direitos_de_categoria.ShowDialog()
        Direitos_de_categoria.Dispose()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim ja_tem As Boolean = Torvalor.UniversalForms.Utilizador.JA_EXISTE_USUARIO_ADMIN(De_Conexao.torvalor_STRING_DE_COMEXAO)
        ' The Boolean is converted implicitly to the text "True" or "False" for display.
        MessageBox.Show(ja_tem)
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Shows the raw connection string loaded in FrmMenu_Load, which is useful for checking
        ' which database the other buttons will use.
        MessageBox.Show(De_Conexao.torvalor_STRING_DE_COMEXAO)
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        'abertura de licença na studio

        Dim strLicencaVelha As String = "RGw1znXBuFSGaq3Rzaci0WbjPfEDaha9wHCecQ/3+5DO0iOgi93Q6XFvuZhcZtes84f5C+cthtq9wKJ0BWEahl38WiAtt5uyJ1rVmabH5gpMyvyUleuEC8t+baUgUtosBUM78vtkoi7Yyo4IwU4CL0CF6e25KG57gNiL7JPtM9U="

        Dim codigoEixtencia As String = "Vazio"

        ' UCase makes the test case-insensitive: "Vazio" becomes "VAZIO", which matches, so the
        ' registration form opens.
        If UCase(codigoEixtencia) = "VAZIO" Then
            Dim licencaNova As New FrmRegisto11
            licencaNova.rodapeCodigoLicenca.Text = strLicencaVelha
            licencaNova.rodapeStringDeConexao.Text = De_Conexao.torvalor_STRING_DE_COMEXAO
            licencaNova.ShowDialog()
        Else
            MessageBox.Show("Não possui licença disponível!")
        End If

    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        'abertura de licença na studio


        Dim codeModulo As String = "PS"
        Dim strLicencaNova As String = "qT/6L/Q1ijYKyPzQaAcxDXY+5kc44AMYVP5b838IttOaumz8I/9NjMn4oR7D7eoJYE/uKvAhD97QpWgHyBAxvhcOCLnSeJXZK1DwNqxtIeqCGdsR3ztMy7Q9En8cs3QFoM6QOviTG3aFyefqtmR/X4gkK3wGU7w9k9HQ/NqYCi0="
        ' The module code "PS", the encoded license and the connection string are all set in
        ' footer and text controls before the dialog is shown.
        Dim licencaNova As New Torvalor.UniversalForms.FrmRegistoDeLicencaMYSQl
        licencaNova.textoLicencaCodificadaNova.Text = strLicencaNova
        licencaNova.rodapeStringDeConexao.Text = De_Conexao.torvalor_STRING_DE_COMEXAO
        licencaNova.rodapeCodigoModuloInformado.Text = codeModulo
        licencaNova.ShowDialog()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'abertura de licença na studio
        Dim codeModulo As String = "VD001"
        Dim strLicencaNova As String = "RGw1znXBuFSGaq3Rzaci0WbjPfEDaha9wHCecQ/3+5DO0iOgi93Q6XFvuZhcZtes84f5C+cthtq9wKJ0BWEahl38WiAtt5uyJ1rVmabH5gpMyvyUleuEC8t+baUgUtosBUM78vtkoi7Yyo4IwU4CL0CF6e25KG57gNiL7JPtM9U="
        Const RSAcodigoVelho As String = "282828"

        Dim licencaNova As New Torvalor.UniversalForms.FrmRegistoMAIS
        licencaNova.textoLicencaCodificadaNova.Text = strLicencaNova
        ' The fixed validation code goes into its own footer field, separate from the encoded
        ' license text.
        licencaNova.rodapeValidacaoInformada.Text = RSAcodigoVelho
        licencaNova.rodapeStringDeConexao.Text = De_Conexao.torvalor_STRING_DE_COMEXAO
        licencaNova.rodapeCodigoModuloInformado.Text = codeModulo

        ' The key texts are copied from this form's own text boxes at click time, so whatever is
        ' typed there when the button is pressed is what the dialog receives.
        licencaNova.textoChavePrivada.Text = textoChavePrivada.Text
        licencaNova.textoChavePublica.Text = textoChavePublica.Text

        licencaNova.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'abertura de licença na studio

        Dim strLicencaVelha As String = "RGw1znXBuFSGaq3Rzaci0WbjPfEDaha9wHCecQ/3+5DO0iOgi93Q6XFvuZhcZtes84f5C+cthtq9wKJ0BWEahl38WiAtt5uyJ1rVmabH5gpMyvyUleuEC8t+baUgUtosBUM78vtkoi7Yyo4IwU4CL0CF6e25KG57gNiL7JPtM9U="

        Dim codigoEixtencia As String = "Vazio"

        If UCase(codigoEixtencia) = "VAZIO" Then
            ' Same flow as Button18_Click, but it opens FrmRegistoANTIGO with the same encoded
            ' license and the same connection string.
            Dim licencaNova As New FrmRegistoANTIGO
            licencaNova.rodapeCodigoLicenca.Text = strLicencaVelha
            licencaNova.rodapeStringDeConexao.Text = De_Conexao.torvalor_STRING_DE_COMEXAO
            licencaNova.ShowDialog()
        Else
            MessageBox.Show("Não possui licença disponível!")
        End If

    End Sub

End Class
