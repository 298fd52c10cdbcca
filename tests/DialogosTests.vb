Imports Torvalor.UniversalForms

''' <summary>
''' Group G: the other dialogs of Torvalor.UniversalForms (from F000GERAL, F000RH, and as
''' F0000_BANCO_DE_DADOS B5 and Fm0000UNIVERSAL B11 open them), on a database made from the
''' shipped schema.
''' </summary>
Public Class DialogosTests

    ''' <summary>A database with one inconsistent row for each of group A's screens.</summary>
    Private Shared Function BaseInconsistente() As String
        ' Each insert writes one row with codes that the later tests expect the inconsistency
        ' screens to flag, so each screen counts exactly one. The product row stores '6.5' as text
        ' in CodigoTipoRetencao, and the checked double conversion later has to carry that value
        ' over.
        Dim con As String = NovaBase()
        Sql(con, "INSERT INTO tb01Clientes (CodigoCliente, Designacao, CodigoCategoriaCliente, CodigoPais, CodigoProvincia, CodigoMunicipio) VALUES ('C2', 'Bento', 'NAC', 'XX', 'YY', 'ZZ')")
        Sql(con, "INSERT INTO tb01Fornecedores (CodigoFornecedor, Designacao, CodigoPais, CodigoProvincia, CodigoMunicipio, IdAutoFacturacao) VALUES ('F1', 'Forn', 'XX', 'UIG', 'UIG16', 'Activo')")
        Sql(con, "INSERT INTO Tb00Utilizadores (NomeDeUsuario, NomeCompleto, CodigoTipoUtilizador) VALUES ('ze', 'José', 'SUMIU')")
        Sql(con, "INSERT INTO tb03Produtos (CodigoProduto, Designacao, CodigoDoImposto, CodigoMotivo, CodigoCategoriaImpostoAGT, CodigoTipoRetencao) VALUES ('P2', 'Feijão', 'NS', 'M04', '', '6.5')")
        Return con
    End Function

    ''' <summary>FrmUpDateCamposdeTabela as F0000_BANCO_DE_DADOS B5 opens it.</summary>
    Private Shared Function Actualizador(ByVal con As String) As FrmUpDateCamposdeTabela
        Dim f As New FrmUpDateCamposdeTabela
        ' The connection is typed into the footer box before Show. The form is handed back still
        ' open, so the caller drives its buttons and disposes it through Using.
        f.rodapeStringDeConexao.Text = con
        f.Show()
        Return f
    End Function

    ''' <summary>Types table, field and value (and the parent for a key), clicks, returns the messages.</summary>
    Private Shared Function Correr(ByVal f As FrmUpDateCamposdeTabela, ByVal botao As Button, ByVal tabela As String, ByVal campo As String, Optional ByVal valor As String = "", Optional ByVal tabelaPai As String = "", Optional ByVal campoPai As String = "") As List(Of String)
        ' All five boxes are written on every call, blanks included, so a value typed for an
        ' earlier button does not carry over to the next button run on the same form.
        f.textoTabela.Text = tabela
        f.textoCampo.Text = campo
        f.textoValor.Text = valor
        f.textoTabelaPai.Text = tabelaPai
        f.textoCampoPai.Text = campoPai
        ' The click runs inside Mensagens, and the texts it raises come back as an ordered list
        ' that the tests compare whole.
        Return Mensagens(Sub() botao.PerformClick())
    End Function

    ''' <summary>
    ''' This is the success text most updater buttons report. Assertions compare it exactly, so any
    ''' change of wording breaks every one of them.
    ''' </summary>
    Private Const Sucesso As String = "Operação concluída com sucesso!"

    <Fact>
    Public Sub ActualizadorCorreOsAjudantesComOQueSeEscreve()
        Dim con As String = BaseInconsistente()
        Using f As FrmUpDateCamposdeTabela = Actualizador(con)
            ' Fill-blanks on clients reports only success. Fill-all on suppliers also reports a
            ' count, and with one supplier row that count is 1.
            Assert.Equal({Sucesso}, Correr(f, f.botaoPreencherVazios, "tb01Clientes", "TipoDeContabilidade", "D"))
            Assert.Equal({"TOTAL ACTUALIZADOS: 1", Sucesso}, Correr(f, f.botaoPreencherTudo, "tb01Fornecedores", "Designacao", "Novo"))
            ' Both updates are checked in one query by joining the single value of each table with
            ' '|', so 'D|Novo' means both rows changed.
            Assert.Equal("D|Novo", Sql(con, "SELECT (SELECT TipoDeContabilidade FROM tb01Clientes) || '|' || (SELECT Designacao FROM tb01Fornecedores)"))

            ' The checked conversion runs on the column that holds '6.5' as text. The unchecked
            ' one then targets CodigoTipoRetencaoAGT, whose declared type is read back from
            ' sqlite_master, because SQLite keeps each table's CREATE text there.
            Assert.Equal({Sucesso}, Correr(f, f.botaoDoubleComVerificacao, "tb03Produtos", "CodigoTipoRetencao"))
            Assert.Equal({Sucesso}, Correr(f, f.botaoDoubleSemVerificacao, "tb03Produtos", "CodigoTipoRetencaoAGT"))
            Assert.Contains("CodigoTipoRetencaoAGT DOUBLE", CStr(Sql(con, "SELECT sql FROM sqlite_master WHERE name = 'tb03Produtos'")))
            ' Activation ignores the table and field boxes, so both are passed blank. The count of
            ' active exemption reasons is expected to be 2 afterwards.
            Assert.Equal({Sucesso}, Correr(f, f.botaoActivarIsencoes, "", ""))
            Assert.Equal(2L, Sql(con, "SELECT COUNT(*) FROM tb100MotivosDeIsencao WHERE Activo = 1"))

            ' Order matters here: the relation is dropped first and then the column is widened
            ' alone, so the full correction that follows finds nothing to drop.
            Assert.Equal({Sucesso}, Correr(f, f.botaoRemoverRelacaoSerie, "", ""))
            Assert.Equal({Sucesso}, Correr(f, f.botaoAlargarSerieSo, "", ""))
            ' No relation left to drop: the full correction says so, widens and makes it again.
            Assert.Equal(Sucesso, Correr(f, f.botaoAlargarSerie, "", "").Last())
            ' The constraint name in tb100TiposDocAGT's stored CREATE text shows that the relation
            ' was made again after the widening.
            Assert.Contains("tb100SerieDeDocumentostb100TiposDocAGT", CStr(Sql(con, "SELECT sql FROM sqlite_master WHERE name = 'tb100TiposDocAGT'")))

            ' Provinces to countries is a key the shipped data satisfies. The clients row with
            ' 'XX' makes the same key fail in the failure test.
            Assert.Equal({"Chave estrangeira: Sucesso"}, Correr(f, f.botaoCriarChave, "Tb00Provincias", "CodigoPais", "", "Tb00Paises", "CodigoPais"))
            ' These two buttons read only the value box, so table and field stay blank.
            Assert.Equal({Sucesso}, Correr(f, f.botaoNomeDoMomento, "", "", "Fecho"))
            Assert.Equal({Sucesso}, Correr(f, f.botaoCodigoDoMomento, "", "", "F01"))
            ' group_concat follows the subquery's Nome DESC order, which the assertion expects to
            ' put the moment's name before its code.
            Assert.Equal("Fecho|F01", Sql(con, "SELECT group_concat(Valor, '|') FROM (SELECT Valor FROM tbConfVariaveisstring ORDER BY Nome DESC)"))
        End Using
    End Sub

    <Fact>
    Public Sub ActualizadorAbreOsEcrasDeCorreccaoComASuaConexao()
        Dim con As String = BaseInconsistente()
        Dim vistos As New List(Of String)
        Using f As FrmUpDateCamposdeTabela = Actualizador(con)
            ' All five clicks run inside one Mensagens call. The second lambda receives each
            ' screen as it opens, records its name and counter text, then closes it.
            Mensagens(Sub()
                          For Each botao As Button In {f.botaoClientesCorrige, f.botaoClientesInconsistentes, f.botaoFornecedoresInconsistentes, f.botaoUtilizadoresInconsistentes, f.botaoProdutosInconsistentes}
                              botao.PerformClick()
                          Next
                      End Sub,
                      Sub(ecra)
                          ' The screens name their counter label differently, so both names are
                          ' searched. Single then demands that exactly one of them exists on each
                          ' screen.
                          Dim contador As Control = ecra.Controls.Find("legendaTotalFalhas", True).Concat(ecra.Controls.Find("legendaTotalCritocos", True)).Single()
                          vistos.Add(ecra.Name & ": " & contador.Text)
                          ecra.Close()
                      End Sub)
        End Using
        ' The expected list is in click order, and its texts show that each screen words its total
        ' differently.
        Assert.Equal({"FrmClientesCORRIGE: EXISTE UM REGISTO CRÍTICO!", "FrmClientesInconsistentes: 1", "FrmFornecedoresInconsistentes: 1", "FrmUtilizadoresInconsistentes: 1", "FrmProdutosInconsistentes: TOTAL CRÍTICOS: 1"}, vistos)
    End Sub

    <Fact>
    Public Sub ActualizadorMostraFalhasEErros()
        Dim con As String = BaseInconsistente()
        Using f As FrmUpDateCamposdeTabela = Actualizador(con)
            ' A helper that answers False, one that throws, and a key the data breaks.
            Assert.Equal({"A operação não foi concluída."}, Correr(f, f.botaoDoubleComVerificacao, "tb03Produtos", "NaoExiste"))
            ' A table that is not in the schema makes the helper throw. Only the 'Erro: ' prefix
            ' is fixed, because the rest of the message varies.
            Assert.StartsWith("Erro: ", Correr(f, f.botaoPreencherTudo, "NaoExiste", "Coluna", "X").Single())
            ' The clients row inserted with CodigoPais 'XX' breaks the key to Tb00Paises, so the
            ' button reports Insucesso instead of throwing.
            Assert.Equal({"Chave estrangeira: Insucesso"}, Correr(f, f.botaoCriarChave, "tb01Clientes", "CodigoPais", "", "Tb00Paises", "CodigoPais"))
        End Using
    End Sub

    <Fact>
    Public Sub NovasTabelasListaECriaAPartirDasColunasEscritas()
        Dim con As String = NovaBase()
        ' As with the updater, the footer gets the connection before Show, and the table list is
        ' expected to hold the shipped tables once the form is shown.
        Using f As New FrmGerirNovasTabelas
            f.rodapeStringDeConexao.Text = con
            f.Show()
            Assert.Contains("tb01Clientes", f.listaTabelas.Items.Cast(Of String))
            f.textoNomeTabela.Text = "tb00Turmas"
            f.textoChavePrimaria.Text = "CodigoTurma"
            ' Each grid row holds a column name, a type text and a flag. The flag is True only for
            ' the key column.
            f.tabelaColunas.Rows.Add("CodigoTurma", "TEXT(20)", True)
            f.tabelaColunas.Rows.Add("Designacao", "TEXT(100)", False)
            Assert.Equal({"Tabela criada com sucesso!"}, Mensagens(Sub() f.botaoCriar.PerformClick()))
            Assert.Contains("tb00Turmas", f.listaTabelas.Items.Cast(Of String))
            ' Inserting without a column list relies on the table having exactly the two columns
            ' written above, in that order.
            Sql(con, "INSERT INTO tb00Turmas VALUES ('T1', 'Primeira')")
            ' The lowercase 't1' finds the row stored as 'T1', so the created key column is
            ' expected to compare without regard to case.
            Assert.Equal("Primeira", Sql(con, "SELECT Designacao FROM tb00Turmas WHERE CodigoTurma = 't1'"))

            ' The same name again; a key that is not among the columns.
            Assert.Equal({"A tabela tb00Turmas já existe."}, Mensagens(Sub() f.botaoCriar.PerformClick()))
            f.textoNomeTabela.Text = "tb00Salas"
            ' A primary key that is not among the grid's columns makes creation fail, and the list
            ' must then not show the table.
            f.textoChavePrimaria.Text = "NaoExiste"
            Assert.Equal({"Falha ao criar tabela!"}, Mensagens(Sub() f.botaoCriar.PerformClick()))
            Assert.DoesNotContain("tb00Salas", f.listaTabelas.Items.Cast(Of String))
        End Using
    End Sub

    ''' <summary>The screen shown, with the connection its buttons pass on pointing at the test database.</summary>
    Private Shared Function Ecra(Of T As {Form, New})(ByVal con As String) As T
        Dim e As New T
        e.Show()
        ' The connection variable is shared, so each call overwrites whatever an earlier test left
        ' there. It is set only after Show.
        EvreTro.Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO = con
        Return e
    End Function

    Private Shared Function Linhas(ByVal grelha As DataGridView) As String()
        ' Each grid row becomes its cell values joined by '|'. String.Join writes a Nothing cell
        ' as an empty piece, which is why a row can end in '|'.
        Return grelha.Rows.Cast(Of DataGridViewRow).Select(Function(l) String.Join("|", l.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToArray()
    End Function

    ''' <summary>
    ''' Clicks the button of a two-text table dialog, writes the two rows in it and returns the
    ''' rows it then shows.
    ''' </summary>
    Private Shared Function DuasLinhas(ByVal botao As Button, ByVal ParamArray chavesEValores As String()) As String()
        Dim mostradas As String() = Nothing
        Dim textos As List(Of String) = NoDialogo(Of FrmUnivDoisAtributoString)(botao,
            Sub(d)
                ' The arguments are read as key/value pairs, stepping by two, with one save per
                ' pair.
                For i As Integer = 0 To chavesEValores.Length - 1 Step 2
                    d.textoChave.Text = chavesEValores(i)
                    d.textoValor.Text = chavesEValores(i + 1)
                    d.botaoGravar.PerformClick()
                Next
                ' The grid is read inside the callback, while the dialog is still open.
                mostradas = Linhas(d.tabelaDados)
            End Sub)
        ' Exactly two success messages are expected, so callers pass exactly two pairs.
        Assert.Equal({"Gravado com sucesso!", "Gravado com sucesso!"}, textos)
        Return mostradas
    End Function

    <Fact>
    Public Sub GeralB2ChefeAssinanteGuardaEMostraDuasLinhas()
        Dim con As String = NovaBase()
        Using g As EvreTro.F000GERAL = Ecra(Of EvreTro.F000GERAL)(con)
            ' The password box starts empty and masked.
            Assert.True(g.textoSenha.Text = "" AndAlso g.textoSenha.UseSystemPasswordChar)
            Assert.Equal({"Ana Silva|Directora", "Bento Costa|Chefe de Secção"}, DuasLinhas(g.Button2, "Ana Silva", "Directora", "Bento Costa", "Chefe de Secção"))
        End Using
        ' The lowercase name matches the row written as 'Ana Silva'.
        Assert.Equal("Directora", Sql(con, "SELECT CargoDoChefe FROM tb00ChefeAssinante WHERE NomeDoChefe = 'ana silva'"))
    End Sub

    <Fact>
    Public Sub RhB16FuncoesGuardaEMostraDuasLinhas()
        Dim con As String = NovaBase()
        Using rh As EvreTro.F000RH = Ecra(Of EvreTro.F000RH)(con)
            ' Rows were written PROF first but MOT is shown first, so this grid is expected to
            ' list rows ordered by code rather than by insertion.
            Assert.Equal({"MOT|Motorista", "PROF|Professor"}, DuasLinhas(rh.Button16, "PROF", "Professor", "MOT", "Motorista"))
        End Using
        Assert.Equal(2L, Sql(con, "SELECT COUNT(*) FROM tb00FuncoesDeFuncionarios"))
    End Sub

    <Fact>
    Public Sub RhB17CategoriasGuardaEMostraDuasLinhasEPassaOSinalDeTeste()
        Dim con As String = NovaBase()
        Using rh As EvreTro.F000RH = Ecra(Of EvreTro.F000RH)(con)
            ' The footer shows only in test, as the box says at the click.
            Dim rodapeVisivel As New List(Of Boolean)
            ' The test box is set before each click, and the footer's visibility is recorded once
            ' for each state.
            For Each emTeste As Boolean In {False, True}
                rh.selectorEstamosEmTeste.Checked = emTeste
                NoDialogo(Of Frm02MenuCategorias)(rh.Button17, Sub(d) rodapeVisivel.Add(d.StatusStrip1.Visible))
            Next
            Assert.Equal({False, True}, rodapeVisivel)
            Assert.Equal({"A1|Técnico superior", "B2|Auxiliar"}, DuasLinhas(rh.Button17, "A1", "Técnico superior", "B2", "Auxiliar"))
        End Using
        Assert.Equal("Auxiliar", Sql(con, "SELECT Designacao FROM tb00CategoriasDeFuncionarios WHERE CodigoCategoria = 'B2'"))
    End Sub

    <Fact>
    Public Sub GeralB3CabecalhoGuardaEMostraDuasLinhas()
        Dim mostradas As String() = Nothing
        Using g As EvreTro.F000GERAL = Ecra(Of EvreTro.F000GERAL)(NovaBase())
            Dim textos As List(Of String) = NoDialogo(Of FrmModeloCabecalho)(g.Button3,
                Sub(f)
                    For Each escola As String In {"Escola 1", "Escola 2"}
                        f.textoCabecalhoA.Text = "República de Angola"
                        f.textoCabecalhoB.Text = "Ministério da Educação"
                        f.textoCabecalhoC.Text = escola
                        f.botaoGravar.PerformClick()
                    Next
                    mostradas = Linhas(f.tabelaCabecalhos)
                End Sub)
            Assert.Equal({"Cabeçalho gravado com sucesso!", "Cabeçalho gravado com sucesso!"}, textos)
        End Using
        ' The trailing '|' on each row is a fourth cell with no value.
        Assert.Equal({"República de Angola|Ministério da Educação|Escola 1|", "República de Angola|Ministério da Educação|Escola 2|"}, mostradas)
    End Sub

    <Fact>
    Public Sub GeralB1NotificacaoFechaSozinhaAoFimDeTresSegundos()
        Dim notificacao As FrmMensagemNotificacao = Nothing
        Dim relogio As Stopwatch = Stopwatch.StartNew()
        Using g As EvreTro.F000GERAL = Ecra(Of EvreTro.F000GERAL)(NovaBase())
            ' The second lambda only keeps the notification so it can be read after it has closed.
            Mensagens(Sub() g.Button1.PerformClick(), Sub(e) notificacao = DirectCast(e, FrmMensagemNotificacao))
        End Using
        relogio.Stop()
        ' Elapsed time is measured across the whole click, and a range around three seconds allows
        ' for form start-up and timer delay.
        Assert.InRange(relogio.Elapsed.TotalSeconds, 2.8, 4.5)
        Assert.Equal("Notificação nova|Bom dia senhores|Rodapé da notificação", notificacao.legendaTitulo.Text & "|" & notificacao.legendaMensagem.Text & "|" & notificacao.legendaRodape.Text)
        ' Without the test signals, the notification is borderless and its status strip is hidden.
        Assert.Equal(FormBorderStyle.None, notificacao.FormBorderStyle)
        Assert.False(notificacao.StatusStrip1.Visible)
    End Sub

    <Fact>
    Public Sub NotificacaoSegueOsSinaisEFicaSemDuracaoValida()
        Using f As New FrmMensagemNotificacao
            ' The duration is not a number, and both signals are set to True in the footer boxes
            ' before Show.
            f.rodapeTempoDeDuracao.Text = "três"
            f.rodapeMostrarBoradaEN.Text = "True"
            f.rodapeEstamosEmTesteEN.Text = "True"
            f.Show()
            Assert.NotEqual(FormBorderStyle.None, f.FormBorderStyle)
            Assert.True(f.StatusStrip1.Visible)
            ' With no duration it waits for a click.
            Assert.False(f.relogio.Enabled)
            ' OnClick is protected, so it is invoked by reflection to simulate a click on the
            ' message label, after which the form must be hidden.
            f.legendaMensagem.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.legendaMensagem, {EventArgs.Empty})
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CabecalhoPedeAsDuasPrimeirasLinhasESemTabelaDizQueNaoLista()
        Dim con As String = NovaBase()
        Using g As EvreTro.F000GERAL = Ecra(Of EvreTro.F000GERAL)(con)
            Dim textos As List(Of String) = NoDialogo(Of FrmModeloCabecalho)(g.Button3,
                Sub(f)
                    ' Line B is left empty, so the validation message appears, and the count below
                    ' confirms nothing was saved.
                    f.textoCabecalhoA.Text = "República de Angola"
                    f.textoCabecalhoC.Text = "Escola 1"
                    f.botaoGravar.PerformClick()
                End Sub)
            Assert.Equal({"Preencha pelo menos as duas primeiras linhas do cabeçalho."}, textos)
            Assert.Equal(0L, Sql(con, "SELECT COUNT(*) FROM tb00ModeloCabecalho"))

            ' The shared connection is pointed at a different file name, so listing the headers
            ' fails. The dialog reports this as a message.
            EvreTro.Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO = con.Replace("teste.accdb", "outra.accdb")
            ' The callback does nothing, because only the message raised while opening matters.
            Assert.StartsWith("Não foi possível listar os cabeçalhos: ", NoDialogo(Of FrmModeloCabecalho)(g.Button3, Sub(f) Return).Single())
        End Using
    End Sub

    <Fact>
    Public Sub UniversalB1ActividadesEconomicasEB11NovasTabelas()
        Dim con As String = NovaBase()
        Dim recebida As String = Nothing
        Using ecra As New EvreTro.Fm0000UNIVERSAL
            ecra.Show()
            ' The connection is set after Show, as Ecra does.
            EvreTro.Variaveis.De_Conexao.torvalor_STRING_DE_COMEXAO = con
            NoDialogo(Of Torvalor.UniversalForms.FrmUnivDoisAtributoString)(ecra.Button1,
                Sub(d)
                    d.textoChave.Text = "01110"
                    d.textoValor.Text = "Cereais"
                    d.botaoGravar.PerformClick()
                End Sub)
            ' B11 hands the local database to the tables' dialog.
            NoDialogo(Of Torvalor.UniversalForms.FrmGerirNovasTabelas)(ecra.Button11, Sub(d) recebida = d.rodapeStringDeConexao.Text)
        End Using
        Assert.Equal("Cereais", Sql(con, "SELECT Designacao FROM tb100ActEncoAGT WHERE CodigoDaActividadeEconomica = '01110'"))
        ' The received text must equal Buscar_string_de_conexao_LOCAL, which need not be the test
        ' connection set above.
        Assert.Equal(EvreTro.Conexao1.Buscar_string_de_conexao_LOCAL, recebida)
    End Sub

End Class
