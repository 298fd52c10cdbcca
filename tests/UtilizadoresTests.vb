Imports Torvalor.UniversalForms

''' <summary>
''' Group E: users and rights, through F000USUARIOS's buttons and the dialogs of
''' Torvalor.UniversalForms they open, on a database made from the shipped schema.
''' </summary>
Public Class UtilizadoresTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test gets its own database
    ''' connection string. Every assertion below reads back through this same string.
    ''' </summary>
    Private ReadOnly con As String = NovaBase()
    ''' <summary>
    ''' This is the screen under test. Its numbered buttons open the dialogs the tests drive, and a
    ''' fresh one is made and disposed for each test.
    ''' </summary>
    Private ReadOnly ecra As New EvreTro.F000USUARIOS

    ''' <summary>
    ''' Runs before each test. It shows the screen, then points the shared connection setting at
    ''' this test's database, so every button pressed afterwards works on that database.
    ''' </summary>
    Public Sub New()
        ecra.Show()
        ' This setting is shared, not per form, so each test overwrites it with its own database.
        ' The B2 test assigns it again after showing a second screen.
        EvreTro.Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO = con
    End Sub

    ''' <summary>
    ''' Runs after each test and disposes the screen, so no window from one test remains open in the
    ''' next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ecra.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the key and value boxes and presses Save. The tests also pass FrmTipoUtilizadores,
    ''' FrmDireitos and FrmModulosSoftware here, so those dialogs are used through this same
    ''' two-attribute form.
    ''' </summary>
    Private Shared Sub Gravar(ByVal d As FrmUnivDoisAtributoString, ByVal chave As String, ByVal valor As String)
        d.textoChave.Text = chave
        d.textoValor.Text = valor
        d.botaoGravar.PerformClick()
    End Sub

    ''' <summary>
    ''' Seeds the fixture shared by the rights tests: type CX beside SA (already in the schema,
    ''' because SA is referenced without being inserted), user ana of type SA, rui of type CX,
    ''' rights ANULAR and VENDER, and SA granted only VENDER.
    ''' </summary>
    Private Sub DoisUtilizadoresEDireitos()
        Sql(con, "INSERT INTO Tb00TiposDeUtilizadores VALUES ('CX', 'Caixa')")
        Sql(con, "INSERT INTO Tb00Utilizadores (NomeDeUsuario, CodigoTipoUtilizador) VALUES ('ana', 'SA'), ('rui', 'CX')")
        Sql(con, "INSERT INTO Tb00Direitos VALUES ('ANULAR', 'Anular vendas'), ('VENDER', 'Vender')")
        ' With only VENDER granted, a rights grid listing ANULAR then VENDER shows SA as not
        ' granted, granted. That is the {False, True} the B11 test expects.
        Sql(con, "INSERT INTO Tb00DireitosDosTipos VALUES ('SA', 'VENDER')")
    End Sub

    <Fact>
    Public Sub DialogoDeDoisAtributosListaAcrescentaAlteraEElimina()
        ' As Fm0000UNIVERSAL's Button1 opens it.
        Using d As New FrmUnivDoisAtributoString
            ' The dialog gets its connection, table and key column from these footer boxes. They
            ' are filled before Show, after which the value caption reads Designacao.
            d.rodapeStringDeConexao.Text = con
            d.rodapeNomeTabela.Text = "tb100ActEncoAGT"
            d.rodapeNomeCampoChave.Text = "CodigoDaActividadeEconomica"
            d.Show()
            Assert.Equal("Designacao:", d.legendaValor.Text)
            ' Saving the same key twice must update rather than add. Both saves report success,
            ' yet only one row is left, holding the second text.
            Dim textos As List(Of String) = Mensagens(Sub()
                                                         Gravar(d, "01110", "Cereais")
                                                         Gravar(d, "01110", "Cereais e leguminosas")
                                                     End Sub)
            Assert.Equal({"Gravado com sucesso!", "Gravado com sucesso!"}, textos)
            ' Cells(1) is the value column. Single throws if the second save had inserted a
            ' duplicate row instead of updating.
            Assert.Equal("Cereais e leguminosas", d.tabelaDados.Rows.Cast(Of DataGridViewRow).Single().Cells(1).Value)
            ' Delete acts on the key still in the box, 01110. It empties the grid and clears the
            ' key box, ready for a new entry.
            Assert.Equal({"Eliminado com sucesso!"}, Mensagens(Sub() d.botaoEliminar.PerformClick()))
            Assert.Equal(0, d.tabelaDados.Rows.Count)
            Assert.Equal("", d.textoChave.Text)
        End Using
    End Sub

    <Fact>
    Public Sub B6B16B17GuardamTiposDireitosEModulos()
        ' Buttons 6, 16 and 17 each open a two-attribute dialog bound to a different table. The
        ' checks below query each table directly instead of the grids.
        NoDialogo(Of FrmTipoUtilizadores)(ecra.Button6, Sub(d) Gravar(d, "CX", "Caixa"))
        NoDialogo(Of FrmDireitos)(ecra.Button16, Sub(d) Gravar(d, "VENDER", "Vender"))
        NoDialogo(Of FrmModulosSoftware)(ecra.Button17, Sub(d) Gravar(d, "VD", "Vendas"))
        Assert.Equal("Caixa", Sql(con, "SELECT Designacao FROM Tb00TiposDeUtilizadores WHERE CodigoTipoUtilizador = 'CX'"))
        Assert.Equal("Vender", Sql(con, "SELECT Designacao FROM Tb00Direitos WHERE CodigoDireito = 'VENDER'"))
        Assert.Equal("Vendas", Sql(con, "SELECT Designacao FROM Tb00Modulos WHERE CodigoModulo = 'VD'"))
    End Sub

    <Fact>
    Public Sub B18EB5AcrescentamUtilizadoresDeDoisTipos()
        ' CX must exist before the dialogs open so the client's type list can offer it.
        Sql(con, "INSERT INTO Tb00TiposDeUtilizadores VALUES ('CX', 'Caixa')")
        Dim tiposDoCliente As New List(Of String)
        ' Button18 opens the users dialog in programmer mode, as its caption shows, and this mode
        ' may assign ADMIN. Button5 opens the same dialog for the client.
        NoDialogo(Of FrmUtilizadores)(ecra.Button18,
            Sub(d)
                Assert.Equal("Utilizadores - Programador", d.Text)
                d.textoChave.Text = "ana"
                ' Setting SelectedValue to ADMIN only takes effect if the programmer's list
                ' contains ADMIN. The query afterwards confirms that ana was saved with it.
                d.comboTipo.SelectedValue = "ADMIN"
                d.textoSenha.Text = "s1"
                d.botaoGravar.PerformClick()
            End Sub)
        NoDialogo(Of FrmUtilizadores)(ecra.Button5,
            Sub(d)
                ' A Cliente neither sees nor gives the type ADMIN.
                tiposDoCliente.AddRange(d.comboTipo.Items.Cast(Of DataRowView).Select(Function(r) r(0).ToString))
                ' The client's grid starts empty even though ana exists, because ADMIN users are
                ' not listed to it. After rui is saved it shows exactly one row.
                Assert.Equal(0, d.tabelaDados.Rows.Count)
                d.textoChave.Text = "rui"
                d.textoValor.Text = "Rui Lopes"
                d.comboTipo.SelectedValue = "CX"
                d.textoSenha.Text = "s2"
                d.botaoGravar.PerformClick()
                Assert.Equal(1, d.tabelaDados.Rows.Count)
            End Sub)
        ' Only CX and SA are offered to the client, in this order, and ADMIN is absent.
        Assert.Equal({"CX", "SA"}, tiposDoCliente)
        Assert.Equal("ADMIN", Sql(con, "SELECT CodigoTipoUtilizador FROM Tb00Utilizadores WHERE NomeDeUsuario = 'ana'"))
        ' The || joins both columns, so a single scalar query checks the full name and the type
        ' together.
        Assert.Equal("Rui Lopes|CX", Sql(con, "SELECT NomeCompleto || '|' || CodigoTipoUtilizador FROM Tb00Utilizadores WHERE NomeDeUsuario = 'rui'"))
        ' The password typed as s2 is stored in a form that the login check accepts.
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(con, "rui", "s2"))
    End Sub

    <Fact>
    Public Sub B7AcrescentaOAdminUmaVezEB13DizSeExiste()
        ' Button13 reports whether admin exists as True or False text. Button7 adds admin only
        ' when absent, so its second press reports that admin already exists, and the final
        ' Button13 press then says True.
        Dim textos As List(Of String) = Mensagens(Sub()
                                                     ecra.Button13.PerformClick()
                                                     ecra.Button7.PerformClick()
                                                     ecra.Button7.PerformClick()
                                                     ecra.Button13.PerformClick()
                                                 End Sub)
        Assert.Equal({"False", "Adicionado com sucesso!", "O Admin já existe!", "True"}, textos)
        Assert.Equal("ADMIN", Sql(con, "SELECT CodigoTipoUtilizador FROM Tb00Utilizadores WHERE NomeDeUsuario = 'admin'"))
    End Sub

    <Fact>
    Public Sub B4FazLoginComASenhaCertaOuErrada()
        ' Creates the default admin user. The login below succeeds with the password admin.
        Utilizador.ADICIONAR_USUARIO_PADRAO1(con)
        ' The password box starts empty and hides what is typed.
        Assert.True(ecra.textoSenha.Text = "" AndAlso ecra.textoSenha.UseSystemPasswordChar)
        ecra.textoSenha.Text = "admin"
        ' Button4 reports the login result as True or False text. The two presses are captured
        ' separately and then concatenated, so the right and wrong attempts stay in order.
        Dim certa As List(Of String) = Mensagens(Sub() ecra.Button4.PerformClick())
        ecra.textoSenha.Text = "errada"
        Assert.Equal({"True", "False"}, certa.Concat(Mensagens(Sub() ecra.Button4.PerformClick())))
    End Sub

    <Fact>
    Public Sub B11DaDireitosACategoriaSA()
        DoisUtilizadoresEDireitos()
        Dim textos As List(Of String) = NoDialogo(Of FrmDIreitosDaCategoria)(ecra.Button11,
            Sub(d)
                Assert.Equal("Categoria: SA", d.legendaCategoria.Text)
                Assert.Equal({False, True}, d.tabelaDireitos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells("Concedido").Value)))
                ' Ticking ANULAR adds to SA's existing VENDER, giving 1 + 1 = 2 rows. The count is
                ' compared as a Long because the scalar comes back as a 64-bit integer.
                d.tabelaDireitos.Rows(0).Cells("Concedido").Value = True
                d.botaoGravar.PerformClick()
            End Sub)
        Assert.Equal({"Direitos da categoria SA gravados!"}, textos)
        Assert.Equal(2L, Sql(con, "SELECT COUNT(*) FROM Tb00DireitosDosTipos WHERE CodigoTipoUtilizador = 'SA'"))
    End Sub

    <Fact>
    Public Sub B1MostraEGuardaOsDireitosDoUtilizadorPeloSeuTipo()
        DoisUtilizadoresEDireitos()
        ' Button1 opens on the first user, ana, showing her type SA with VENDER (row 1) ticked.
        ' Choosing index 1, rui, switches the category to CX.
        NoDialogo(Of FrmDireitosDoUsuario)(ecra.Button1,
            Sub(d)
                Assert.Equal("Categoria: SA", d.legendaCategoria.Text)
                Assert.True(CBool(d.tabelaDireitos.Rows(1).Cells("Concedido").Value))
                d.comboUtilizador.SelectedIndex = 1
                Assert.Equal("Categoria: CX", d.legendaCategoria.Text)
                d.tabelaDireitos.Rows(0).Cells("Concedido").Value = True
                d.botaoGravar.PerformClick()
            End Sub)
        ' Saving from the user view writes the grant against the user's type, CX, not against rui
        ' himself.
        Assert.Equal("ANULAR", Sql(con, "SELECT CodigoDireito FROM Tb00DireitosDosTipos WHERE CodigoTipoUtilizador = 'CX'"))
    End Sub

    <Fact>
    Public Sub B2MostraOsDireitosSeleccionadosParaOUtilizadorEscrito()
        DoisUtilizadoresEDireitos()
        ' Button2 reads the user name typed on the screen. ana's type SA holds only VENDER, which
        ' becomes the first entry of the list.
        ecra.textoUsuario.Text = "ana"
        Dim direitos As New List(Of String)
        Dim listar As Action(Of FrmDIreitosSeleccionados) = Sub(d) direitos.AddRange(d.tabelaDireitos.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
        NoDialogo(ecra.Button2, listar)
        ' F000NUMEROS's Button2 opens the same dialog for the user typed there.
        Using numeros As New EvreTro.F000NUMEROS
            numeros.Show()
            EvreTro.Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO = con
            numeros.textoUsuario.Text = "rui"
            ' The grant is inserted after this screen is shown but before Button2 is pressed, and
            ' the dialog still lists it. Both dialogs append to one list, in the order VENDER,
            ' ANULAR.
            Sql(con, "INSERT INTO Tb00DireitosDosTipos VALUES ('CX', 'ANULAR')")
            NoDialogo(numeros.Button2, listar)
        End Using
        Assert.Equal({"VENDER", "ANULAR"}, direitos)
    End Sub

    <Fact>
    Public Sub B3TestaSeOUtilizadorTemODireito()
        DoisUtilizadoresEDireitos()
        Dim textos As List(Of String) = NoDialogo(Of FrmTesteDeDireitos)(ecra.Button3,
            Sub(d)
                d.textoNomedeUsuario.Text = "ana"
                ' Lowercase vender is reported as held, so the right code matches regardless of
                ' case. The message echoes the code as it was typed.
                For Each direito As String In {"vender", "ANULAR"}
                    d.textoCodigoDireito.Text = direito
                    d.botaoTestar.PerformClick()
                Next
            End Sub)
        Assert.Equal({"O utilizador ana tem o direito vender.", "O utilizador ana não tem o direito ANULAR!"}, textos)
    End Sub

    <Fact>
    Public Sub B12MudaASenhaDoAdmin()
        Utilizador.ADICIONAR_USUARIO_PADRAO1(con)
        Dim textos As List(Of String) = NoDialogo(Of FrmCambioDeSenha)(ecra.Button12,
            Sub(d)
                ' Button12 asks for the current password in the secret box before it accepts the
                ' new one.
                d.textoSegredo.Text = "admin"
                d.textoNovaSenha.Text = "nova"
                d.textoConfirmarSenha.Text = "nova"
                d.botaoGravar.PerformClick()
            End Sub)
        Assert.Equal({"Senha alterada com sucesso!"}, textos)
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(con, "admin", "nova"))
    End Sub

    <Fact>
    Public Sub B15CriaOAdminPersonalizadoEB8EditaOs()
        ' Button15 is pressed with the test selector checked. The dialog's status strip visibility
        ' is captured inside the callback while the dialog is still open.
        ecra.selectorEstamosEmTeste.Checked = True
        Dim rodapeVisivel As Boolean
        Dim textos As List(Of String) = NoDialogo(Of FrmConfigurarUtilizadorInicio)(ecra.Button15,
            Sub(d)
                rodapeVisivel = d.StatusStrip1.Visible
                d.textoNomeCompleto.Text = "Chefe"
                d.textoNovaSenha.Text = "s1"
                d.textoConfirmarSenha.Text = "s1"
                d.textoSegredo.Text = "gato"
                d.botaoGravar.PerformClick()
            End Sub)
        Assert.True(rodapeVisivel)
        Assert.Equal({"Dados do utilizador gravados!"}, textos)
        ' The user is stored with the name Admin and type ADMIN, and is later found at login under
        ' the name admin.
        Assert.Equal("Admin|ADMIN", Sql(con, "SELECT NomeDeUsuario || '|' || CodigoTipoUtilizador FROM Tb00Utilizadores"))

        ' Button8 reopens the same dialog prefilled with the saved full name. The recovery word
        ' gato, set when the user was created, is required again to save the edit.
        NoDialogo(Of FrmConfigurarUtilizadorInicio)(ecra.Button8,
            Sub(d)
                Assert.Equal("Chefe", d.textoNomeCompleto.Text)
                d.textoNomeCompleto.Text = "Chefe Geral"
                d.textoNovaSenha.Text = "s2"
                d.textoConfirmarSenha.Text = "s2"
                d.textoSegredo.Text = "gato"
                d.botaoGravar.PerformClick()
            End Sub)
        Assert.Equal("Chefe Geral", Sql(con, "SELECT NomeCompleto FROM Tb00Utilizadores"))
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(con, "admin", "s2"))
    End Sub

    <Fact>
    Public Sub B9RecuperaASenhaComAPalavraDeRecuperacao()
        ' The recovery word is stored already passed through CODIFICAR, the form the recovery
        ' dialog compares against. The extra argument binds to @p0.
        Sql(con, "INSERT INTO Tb00Utilizadores (NomeDeUsuario, CodigoTipoUtilizador, PalavraDeRecuperacao) VALUES ('ana', 'ADMIN', @p0)", Utilizador.CODIFICAR("gato"))
        ' Button9 takes the user from the screen's user box, and the dialog names that user in its
        ' caption.
        ecra.textoUsuario.Text = "ana"
        Dim textos As List(Of String) = NoDialogo(Of FrmRecuperarSenha)(ecra.Button9,
            Sub(d)
                Assert.Equal("Utilizador: ana", d.legendaUtilizador.Text)
                d.textoSegredo.Text = "gato"
                d.textoNovaSenha.Text = "nova"
                d.textoConfirmarSenha.Text = "nova"
                d.botaoGravar.PerformClick()
            End Sub)
        Assert.Equal({"Senha alterada com sucesso!"}, textos)
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(con, "ana", "nova"))
    End Sub

    <Fact>
    Public Sub B14MostraAConexao()
        ' Button14 shows the connection string as its only message, and it must equal the string
        ' set in the constructor.
        Assert.Equal({con}, Mensagens(Sub() ecra.Button14.PerformClick()))
    End Sub

    <Fact>
    Public Sub SenhasNaoMudamComSegredoErradoOuConfirmacaoDiferente()
        Utilizador.ADICIONAR_USUARIO_PADRAO1(con)
        ' Opens a password dialog from the given button, fills the secret, new password and
        ' confirmation, saves, and returns the one message shown. Single fails if none or several
        ' messages appear.
        Dim tentar = Function(botao As Button, segredo As String, nova As String, confirmacao As String)
                         Return NoDialogo(Of FrmCambioDeSenha)(botao,
                             Sub(d)
                                 d.textoSegredo.Text = segredo
                                 d.textoNovaSenha.Text = nova
                                 d.textoConfirmarSenha.Text = confirmacao
                                 d.botaoGravar.PerformClick()
                             End Sub).Single()
                     End Function
        Assert.Equal("Utilizador ou senha actual errada!", tentar(ecra.Button12, "errada", "x", "x"))
        ' A mismatched confirmation and an empty new password are rejected with the same message.
        Assert.Equal("A nova senha está vazia ou difere da confirmação!", tentar(ecra.Button12, "admin", "x", "y"))
        Assert.Equal("A nova senha está vazia ou difere da confirmação!", tentar(ecra.Button12, "admin", "", ""))
        ' admin has no recovery word yet: none is right.
        Assert.Equal("Utilizador ou palavra de recuperação errada!", tentar(ecra.Button9, "", "x", "x"))
        ' Button8's dialog rejects a confirmation that differs, even with a recovery word given.
        Assert.Equal("Indique a senha, igual na confirmação, e a palavra de recuperação!", tentar(ecra.Button8, "gato", "x", "y"))
        ' After every failed attempt, admin still logs in with the original password.
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(con, "admin", "admin"))
    End Sub

    <Fact>
    Public Sub UtilizadoresPedemOQueFaltaEOClienteNaoTocaNoAdmin()
        Utilizador.ADICIONAR_USUARIO_PADRAO1(con)
        ' In order: save with no name, save a new name without type or password, save then delete
        ' admin as the client, and delete an unknown name. Each step yields one message.
        Dim textos As List(Of String) = NoDialogo(Of FrmUtilizadores)(ecra.Button5,
            Sub(d)
                d.botaoGravar.PerformClick()
                d.textoChave.Text = "novo"
                d.botaoGravar.PerformClick()
                d.textoChave.Text = "admin"
                d.textoSenha.Text = "x"
                d.botaoGravar.PerformClick()
                d.botaoEliminar.PerformClick()
                d.textoChave.Text = "ninguem"
                d.botaoEliminar.PerformClick()
            End Sub)
        Assert.Equal({"Indique o NomeDeUsuario!", "Indique o tipo e, num utilizador novo, a senha!",
                      "Só o programador altera os utilizadores do tipo ADMIN!", "Só o programador altera os utilizadores do tipo ADMIN!",
                      "Não existe o registo ninguem!"}, textos)
        Assert.True(Utilizador.ESTE_USUARIO_EXISTE(con, "admin", "admin"))
    End Sub

    <Fact>
    Public Sub DireitosDeUmaCategoriaQueNaoExisteNaoSaoGravados()
        ' SA is removed while Button11 still opens on category SA, so saving is refused and the
        ' grants table stays empty.
        Sql(con, "DELETE FROM Tb00TiposDeUtilizadores WHERE CodigoTipoUtilizador = 'SA'")
        Sql(con, "INSERT INTO Tb00Direitos VALUES ('VENDER', 'Vender')")
        Dim textos As List(Of String) = NoDialogo(Of FrmDIreitosDaCategoria)(ecra.Button11,
            Sub(d)
                ' Row 0 is the only right, VENDER.
                d.tabelaDireitos.Rows(0).Cells("Concedido").Value = True
                d.botaoGravar.PerformClick()
            End Sub)
        Assert.Equal({"A categoria SA não existe!"}, textos)
        Assert.Equal(0L, Sql(con, "SELECT COUNT(*) FROM Tb00DireitosDosTipos"))
    End Sub

End Class
