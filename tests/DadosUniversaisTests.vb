Imports Torvalor.UniversalForms

''' <summary>
''' Group A: the universal data screens of Torvalor.UniversalForms and the structure helpers, on a
''' database made from the shipped schema.
''' </summary>
Public Class DadosUniversaisTests

    ''' <summary>
    ''' A client whose category, country, province and municipality codes are all ones the screens
    ''' accept. The tests below expect it marked Normal and kept out of the inconsistency lists, and
    ''' its 'AO' is the country that the relation and cascade test renames.
    ''' </summary>
    Private Const ClienteCorrecto As String = "INSERT INTO tb01Clientes (CodigoCliente, Designacao, CodigoCategoriaCliente, CodigoPais, CodigoProvincia, CodigoMunicipio, TipoDeContabilidade, IdAutoFacturacao) VALUES ('C1', 'Ana', 'NAC', 'AO', 'UIG', 'UIG16', 'O', 'Activo')"

    <Fact>
    Public Sub ClientesCorrigeMarcaOsCriticosEResolverCorrigeOs()
        Dim con As String = NovaBase()
        Sql(con, ClienteCorrecto)
        ' C2's category, country, province and municipality codes match none of the accepted ones,
        ' so it is the critical row. Its TipoDeContabilidade 'D' must come through Resolver
        ' unchanged.
        Sql(con, "INSERT INTO tb01Clientes (CodigoCliente, Designacao, CodigoCategoriaCliente, CodigoPais, CodigoProvincia, CodigoMunicipio, TipoDeContabilidade) VALUES ('C2', 'Bento', 'OUTRA', 'XX', 'YY', 'ZZ', 'D')")
        Using f As New FrmClientesCORRIGE
            f.rodapeConexao.Text = con
            f.Show()
            ' Column 8 holds each row's state, and rows keep insert order, so C1 comes first.
            Assert.Equal({"Normal", "Crítico"}, {f.tabelaClientes.Rows(0).Cells(8).Value, f.tabelaClientes.Rows(1).Cells(8).Value})
            Assert.Equal("EXISTE UM REGISTO CRÍTICO!", f.legendaTotalCritocos.Text)
            ' While any row is critical the way out stays shut.
            Assert.False(f.botaoContinuar.Enabled)

            ' The combos cascade: a country lists its provinces, a province its municipalities.
            f.comboPais.SelectedIndex = 0
            Assert.Equal({"Uíge"}, f.comboProvincia.Items.Cast(Of String))
            ' Taking the first item of each combo picks the same codes as ClienteCorrecto, as the
            ' six-column check below shows.
            f.comboProvincia.SelectedIndex = 0
            f.comboMunicipio.SelectedIndex = 0
            f.comboCategoria.SelectedIndex = 0
            Dim textos As List(Of String) = Mensagens(Sub() f.botaoResolver.PerformClick())

            Assert.Contains("Total corrigidos: 1", textos.Single())
            ' One concatenated scalar checks six columns at once. NomeCidade comes out as the
            ' province name 'Uíge', although nothing set it directly.
            Assert.Equal("AO|UIG|UIG16|Uíge|D|NAC", Sql(con, "SELECT CodigoPais || '|' || CodigoProvincia || '|' || CodigoMunicipio || '|' || NomeCidade || '|' || TipoDeContabilidade || '|' || CodigoCategoriaCliente FROM tb01Clientes WHERE CodigoCliente = 'C2'"))
            Assert.Equal("TODOS REGISTOS DE CLIENTES ESTÃO CORRECTOS!", f.legendaTotalCritocos.Text)
            ' With no critical row left, Continuar is enabled and hides the screen.
            f.botaoContinuar.PerformClick()
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ClientesCorrigeSemTodosOsCombosPedeQueSejamPreenchidos()
        Dim con As String = NovaBase()
        ' C2 has no location at all and no combo is chosen before Resolver.
        Sql(con, "INSERT INTO tb01Clientes (CodigoCliente, Designacao, CodigoCategoriaCliente) VALUES ('C2', 'Bento', 'OUTRA')")
        Using f As New FrmClientesCORRIGE
            f.rodapeConexao.Text = con
            f.Show()
            ' A missing combo only warns. The row is not touched, so its country stays Null.
            Assert.Equal({"Por favor, preencha todos campos nos ComboBox!"}, Mensagens(Sub() f.botaoResolver.PerformClick()))
            Assert.Equal(DBNull.Value, Sql(con, "SELECT CodigoPais FROM tb01Clientes"))
        End Using
    End Sub

    <Fact>
    Public Sub ClientesEFornecedoresInconsistentesSaoListadosEResolvidos()
        Dim con As String = NovaBase()
        Sql(con, ClienteCorrecto)
        ' C2 has valid location codes but no category and no IdAutoFacturacao. F1 has the unknown
        ' country 'XX'.
        Sql(con, "INSERT INTO tb01Clientes (CodigoCliente, Designacao, CodigoPais, CodigoProvincia, CodigoMunicipio) VALUES ('C2', 'Bento', 'AO', 'UIG', 'UIG16')")
        Sql(con, "INSERT INTO tb01Fornecedores (CodigoFornecedor, Designacao, CodigoPais, CodigoProvincia, CodigoMunicipio, IdAutoFacturacao) VALUES ('F1', 'Forn', 'XX', 'UIG', 'UIG16', 'Activo')")

        Using f As New FrmClientesInconsistentes
            f.rodapeConexao.Text = con
            f.Show()
            ' Only C2 is counted; ClienteCorrecto is not listed. Column 5 holds the client code.
            Assert.Equal("1", f.legendaTotalFalhas.Text)
            Assert.Equal("C2", f.tabelaVendas.Rows(0).Cells(5).Value)
            ' Resolver shows its notice and then closes the screen.
            Assert.Equal({"A ESTRUTURA DE clientes FOI VERIFICADA!"}, Mensagens(Sub() f.botaoResolver.PerformClick()))
            Assert.False(f.Visible)
        End Using
        ' The client is fixed by being set Inactivo, not by filling its missing fields.
        Assert.Equal("Inactivo", Sql(con, "SELECT IdAutoFacturacao FROM tb01Clientes WHERE CodigoCliente = 'C2'"))

        Using f As New FrmFornecedoresInconsistentes
            f.rodapeConexao.Text = con
            f.Show()
            Assert.Equal("F1", f.tabelaVendas.Rows(0).Cells(5).Value)
            Assert.Equal({"A ESTRUTURA DE FORNECEDORES FOI VERIFICADA!"}, Mensagens(Sub() f.botaoResolver.PerformClick()))
        End Using
        ' Resolving the supplier brings its unknown country to 'AO'.
        Assert.Equal("AO", Sql(con, "SELECT CodigoPais FROM tb01Fornecedores"))

        ' Nothing left: Continuar is the way out.
        Using f As New FrmFornecedoresInconsistentes
            ' A new screen over the same database reads the supplier as already fixed.
            f.rodapeConexao.Text = con
            f.Show()
            Assert.Equal("0", f.legendaTotalFalhas.Text)
            ' With zero failures Resolver is disabled.
            Assert.False(f.botaoResolver.Enabled)
            f.botaoContinuar.PerformClick()
            Assert.False(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub UtilizadoresSemTipoPassamAAdmin()
        Dim con As String = NovaBase()
        ' 'ADMIN' is a known user type and 'SUMIU' is not, so only ze is listed.
        Sql(con, "INSERT INTO Tb00Utilizadores (NomeDeUsuario, NomeCompleto, CodigoTipoUtilizador) VALUES ('ana', 'Ana', 'ADMIN'), ('ze', 'José', 'SUMIU')")
        Using f As New FrmUtilizadoresInconsistentes
            f.rodapeConexao.Text = con
            f.Show()
            Assert.Equal("1", f.legendaTotalFalhas.Text)
            Assert.Equal("ze", f.tabelaVendas.Rows(0).Cells(0).Value)
            ' The notice text is not checked; Mensagens is used only so the box is closed.
            Mensagens(Sub() f.botaoResolver.PerformClick())
        End Using
        Assert.Equal("ADMIN", Sql(con, "SELECT CodigoTipoUtilizador FROM Tb00Utilizadores WHERE NomeDeUsuario = 'ze'"))
    End Sub

    <Fact>
    Public Sub ProdutosInconsistentesSaoPintadosContadosECorrigidos()
        Dim con As String = NovaBase()
        ' P1 is complete. P2 has an empty AGT category, and the sale line gives it a row in
        ' tb03DetalheVendaMercadorias.
        Sql(con, "INSERT INTO tb03Produtos (CodigoProduto, Designacao, CodigoDoImposto, CodigoMotivo, CodigoCategoriaImpostoAGT) VALUES ('P1', 'Arroz', 'NOR', 'M00', 'IVA'), ('P2', 'Feijão', 'NS', 'M04', '')")
        Sql(con, "INSERT INTO tb03DetalheVendaMercadorias (CodigoVenda, CodigoProduto) VALUES ('V1', 'P2')")
        Using f As New FrmProdutosInconsistentes
            f.rodapeConexao.Text = con
            f.Show()
            ' Only P2 is critical. Consistent rows are painted blue in column 2 and critical ones
            ' red, and column 0 numbers rows with two digits.
            Assert.Equal("TOTAL CRÍTICOS: 1", f.legendaTotalFalhas.Text)
            Assert.Equal({Color.Blue, Color.Red}, {f.TabelaDeColunas.Rows(0).Cells(2).Style.ForeColor, f.TabelaDeColunas.Rows(1).Cells(2).Style.ForeColor})
            Assert.Equal("01", f.TabelaDeColunas.Rows(0).Cells(0).Value)

            ' The count covers every product listed, not only the critical one. The fix also
            ' writes P2's category 'NS' into its sale line.
            Assert.Equal({"(2) REGISTOS FORMAM CORRIGIDOS"}, Mensagens(Sub() f.botaoResolverTudo.PerformClick()))
            Assert.Equal("NS", Sql(con, "SELECT CodigoCategoriaImposto FROM tb03DetalheVendaMercadorias"))
            Assert.Equal("TOTAL CRÍTICOS: 0", f.legendaTotalFalhas.Text)
            Assert.True(f.botaoContinuar.Enabled)

            ' The menu item recomputes too.
            Sql(con, "UPDATE tb03Produtos SET CodigoCategoriaImpostoAGT = 'ERRADO' WHERE CodigoProduto = 'P1'")
            ' Button2 reloads the list after the direct SQL change, so the count goes back to one.
            f.Button2.PerformClick()
            Assert.Equal("TOTAL CRÍTICOS: 1", f.legendaTotalFalhas.Text)
            ' The menu item derives the AGT category from the tax code, NOR to IVA, and then
            ' recounts.
            f.ActualizarColunaCategoriaImpostoToolStripMenuItem.PerformClick()
            Assert.Equal("IVA", Sql(con, "SELECT CodigoCategoriaImpostoAGT FROM tb03Produtos WHERE CodigoProduto = 'P1'"))
            Assert.Equal("TOTAL CRÍTICOS: 0", f.legendaTotalFalhas.Text)

            ' A product with no tax code and no withholding rate is listed, and Resolver goes past it.
            Sql(con, "INSERT INTO tb03Produtos (CodigoProduto, Designacao, CodigoMotivo, TaxaRetencaoNaFonte) VALUES ('P3', 'Sal', 'M00', NULL)")
            f.Button2.PerformClick()
            Assert.Equal("TOTAL CRÍTICOS: 1", f.legendaTotalFalhas.Text)
            ' The count is now 3 because P3 is included. With no tax code, its category is written
            ' as an empty text rather than left Null.
            Assert.Equal({"(3) REGISTOS FORMAM CORRIGIDOS"}, Mensagens(Sub() f.botaoResolverTudo.PerformClick()))
            Assert.Equal("", Sql(con, "SELECT CodigoCategoriaImpostoAGT FROM tb03Produtos WHERE CodigoProduto = 'P3'"))
        End Using
    End Sub

    ''' <summary>
    ''' Returns the CREATE statement SQLite keeps for the table, so column types and constraint
    ''' names can be checked as text.
    ''' </summary>
    Private Shared Function DefinicaoDe(ByVal con As String, ByVal tabela As String) As String
        Return CStr(Sql(con, "SELECT sql FROM sqlite_master WHERE name = @p0", tabela))
    End Function

    <Fact>
    Public Sub EditarAtributoAlargaASerieComESemARelacao()
        Dim con As String = NovaBase()
        ' With the relation in place the column cannot change: a notice, and still True.
        Dim textos As List(Of String) = Mensagens(Sub() Assert.True(EditarAtributo.ALTERAR_TAMANHO_SERIE_APLICACAO_SO(con)))
        Assert.StartsWith("Não é possível actualizar o campo SÉRIES.", textos.Single())

        ' The full correction drops the old relation, widens the column and makes the relation again under the tb100 name.
        Assert.Empty(Mensagens(Sub() Assert.True(EditarAtributo.ALTERAR_TAMANHO_SERIE_APLICACAO(con))))
        Dim definicao As String = DefinicaoDe(con, "tb100TiposDocAGT")
        ' The column is now TEXT(200), and only the tb100-named relation remains in the
        ' definition.
        Assert.Contains("TEXT(200)", definicao)
        Assert.Contains("tb100SerieDeDocumentostb100TiposDocAGT", definicao)
        Assert.DoesNotContain("tb00SerieDeDocumentostb00TiposDocAGT", definicao)
    End Sub

    <Fact>
    Public Sub RemoverRelacaoSerieSoUmaVezEDepoisAlargaSemAviso()
        Dim con As String = NovaBase()
        ' The first removal succeeds. The second finds no relation, returns False and explains
        ' why.
        Assert.True(EditarAtributo.REMOVER_RELACAO_SERIE(con))
        Dim textos As List(Of String) = Mensagens(Sub() Assert.False(EditarAtributo.REMOVER_RELACAO_SERIE(con)))
        Assert.StartsWith("Não foi possível remover a relação.", textos.Single())
        ' Once the relation is gone, the short variant widens the column with no notice.
        Assert.Empty(Mensagens(Sub() Assert.True(EditarAtributo.ALTERAR_TAMANHO_SERIE_APLICACAO_SO(con))))
        Assert.Contains("TEXT(200)", DefinicaoDe(con, "tb100TiposDocAGT"))
    End Sub

    <Fact>
    Public Sub MudarParaDoubleComESemVerificacao()
        Dim con As String = NovaBase()
        ' The column holds the text '6.5', so the checked conversion has a value to carry over.
        Sql(con, "INSERT INTO tb03Produtos (CodigoProduto, CodigoTipoRetencao) VALUES ('P1', '6.5')")
        ' Already Double: nothing to do. An unknown column: False.
        Assert.True(EditarAtributo.MUDAR_ATRIBUTO_PARA_DOUBLE_COM_VERIFICACAO(con, "tb03Produtos", "TaxaDoImposto"))
        Assert.False(EditarAtributo.MUDAR_ATRIBUTO_PARA_DOUBLE_COM_VERIFICACAO(con, "tb03Produtos", "NaoExiste"))
        Assert.True(EditarAtributo.MUDAR_ATRIBUTO_PARA_DOUBLE_COM_VERIFICACAO(con, "tb03Produtos", "CodigoTipoRetencao"))
        Assert.Contains("CodigoTipoRetencao DOUBLE", DefinicaoDe(con, "tb03Produtos"))

        ' The unchecked variant converts another column the same way. An unknown table gives False
        ' and one notice.
        Assert.True(EditarAtributo.BUDAR_ATRIBUTO_PARA_DOUBLE_SEM_VERIFICACAO(con, "tb03Produtos", "CodigoTipoRetencaoAGT"))
        Assert.Contains("CodigoTipoRetencaoAGT DOUBLE", DefinicaoDe(con, "tb03Produtos"))
        Dim textos As List(Of String) = Mensagens(Sub() Assert.False(EditarAtributo.BUDAR_ATRIBUTO_PARA_DOUBLE_SEM_VERIFICACAO(con, "NaoExiste", "Coluna")))
        Assert.Equal({"Não foi possível editar o tipo de dados!"}, textos)
    End Sub

    <Fact>
    Public Sub PreencherColunaEIsencoes()
        Dim con As String = NovaBase()
        ' C1 is Null, C2 is 'Vazio' and C3 is 'O'. The count of 2 shows that Null and 'Vazio' are
        ' both treated as empty, and C3 is left alone.
        Sql(con, "INSERT INTO tb01Clientes (CodigoCliente, TipoDeContabilidade) VALUES ('C1', NULL), ('C2', 'Vazio'), ('C3', 'O')")
        Assert.True(PreencherColuna.PREENCHER_COLUNA(con, "tb01Clientes", "TipoDeContabilidade", "D"))
        Assert.Equal(2L, Sql(con, "SELECT COUNT(*) FROM tb01Clientes WHERE TipoDeContabilidade = 'D'"))
        ' Nothing is empty now, so a second fill returns False.
        Assert.False(PreencherColuna.PREENCHER_COLUNA(con, "tb01Clientes", "TipoDeContabilidade", "D"))

        ' This variant writes every row, 3 here, whatever they held, and reports the total in a
        ' message box.
        Assert.Equal({"TOTAL ACTUALIZADOS: 3"}, Mensagens(Sub() PreencherColuna.PREENCHER_COLUNA11(con, "tb01Clientes", "NomeCidade", "Uíge")))
        Assert.Equal(3L, Sql(con, "SELECT COUNT(*) FROM tb01Clientes WHERE NomeCidade = 'Uíge'"))

        ' Activation marks exactly the two exemptions M00 and M04 as active.
        Assert.True(PreencherColuna.ACTIVAR_ISENCAO_DE_EXCLUSAO_E_SIMPLIFICADO(con))
        Assert.Equal(2L, Sql(con, "SELECT COUNT(*) FROM tb100MotivosDeIsencao WHERE Activo = 1 AND CodigoMotivo IN ('M00', 'M04')"))
    End Sub

    <Fact>
    Public Sub CorrigirChavesCriaARelacaoUmaVez()
        Dim con As String = NovaBase()
        Sql(con, ClienteCorrecto)
        ' The first call creates the relation and the second finds it in place.
        Assert.Equal("Sucesso", CorrigirChaves.CRIAR(con, "tb01Clientes", "CodigoPais", "Tb00Paises", "CodigoPais"))
        Assert.Equal("Já Existe", CorrigirChaves.CRIAR(con, "tb01Clientes", "CodigoPais", "Tb00Paises", "CodigoPais"))
        ' A supplier whose country is not in Tb00Paises breaks the relation, so Access refuses it.
        Sql(con, "INSERT INTO tb01Fornecedores (CodigoFornecedor, CodigoPais) VALUES ('F1', 'XX')")
        ' F1's 'XX' has no country row, so the relation cannot be made.
        Assert.Equal("Insucesso", CorrigirChaves.CRIAR(con, "tb01Fornecedores", "CodigoPais", "Tb00Paises", "CodigoPais"))
        ' A database file that does not exist falls into the catch-all result.
        Assert.Equal("Outro Erro", CorrigirChaves.CRIAR(con.Replace("teste.accdb", "nao-existe.accdb"), "tb01Clientes", "CodigoPais", "Tb00Paises", "CodigoPais"))

        ' With the cascade, a new country code reaches its clients.
        Sql(con, "PRAGMA foreign_keys = ON; UPDATE Tb00Paises SET CodigoPais = 'AGO' WHERE CodigoPais = 'AO'")
        Assert.Equal("AGO", Sql(con, "SELECT CodigoPais FROM tb01Clientes"))
    End Sub

    <Fact>
    Public Sub ActualizeAgoraEscreveOsDoisValores()
        Dim con As String = NovaBase()
        Assert.True(ActualizeAgora.NOME_DO_MOMENTO(con, "Fecho"))
        Assert.True(ActualizeAgora.CODIGO_DO_MOMENTO(con, "F01"))
        ' Both configuration rows are read in one scalar, joined by '|', under the names the table
        ' uses.
        Assert.Equal("Fecho|F01", Sql(con, "SELECT (SELECT Valor FROM tbConfVariaveisstring WHERE Nome = 'NomeDoMemento') || '|' || (SELECT Valor FROM tbConfVariaveisstring WHERE Nome = 'CodigigoDoMemento')"))
    End Sub

    <Fact>
    Public Sub BuscasDeImpostoEDeLocalizacao()
        Dim con As String = NovaBase()
        Sql(con, "INSERT INTO tb03Produtos (CodigoProduto, Designacao, CodigoDoImposto, TaxaRetencaoNaFonte) VALUES ('P1', 'Arroz', 'NOR', 6.5)")
        ' The lookup is given 'p1' and still finds 'P1'.
        Dim produto As ProdutosInconsistentes = ImpostoAGT.BUSCAR_UMA_FUNCAO_POR_CODIGO(con, "p1")
        Assert.Equal("Arroz|NOR|6.5", produto.Designacao & "|" & produto.CodigoDoImposto & "|" & produto.TaxaRetencaoNaFonte)
        Assert.Equal("IVA", ImpostoAGT.BUSCAR_CODIGO_CATEGORIA_IMPOSTO_POR_CODIGO_IMPOSTO_SIGE(con, "NOR"))
        ' A capitalised name still finds the municipality code.
        Assert.Equal("UIG16", ClienteCorrigir.BUSCAR_CODIGO_MUNICIPIO_POR_NOME(con, "UÍGE"))
        ' A name with no row gives no code.
        Assert.Equal({"", "", ""}, {ClienteCorrigir.BUSCAR_CODIGO_PAIS_POR_NOME(con, "Portugal"), ClienteCorrigir.BUSCAR_CODIGO_PROVINCIA_POR_NOME(con, "Lisboa"), ClienteCorrigir.BUSCAR_CODIGO_MUNICIPIO_POR_NOME(con, "Sintra")})
    End Sub

    <Fact>
    Public Sub ReabrirAsCaixasDeHoje()
        Dim con As String = NovaBase()
        ' With no boxes to reopen it returns False and shows the UPDATE it ran, whose date is an
        ' Access '#' literal.
        Dim textos As List(Of String) = Mensagens(Sub() Assert.False(EvreTro.ModuloCalvalor.REABRIR_TODOAS_CAIXAS_DE_HOJE(con)))
        Assert.StartsWith("UPDATE tb05CaixasIndividual SET EstaAberto = True WHERE DataRegistoDiario >= #", textos.Single())
        ' One box dated now and one dated a day earlier, both closed, stored as text in the format
        ' shown.
        Sql(con, "INSERT INTO tb05CaixasIndividual (DataRegistoDiario, EstaAberto) VALUES (@p0, 0), (@p1, 0)", Now.ToString("yyyy-MM-dd HH:mm:ss"), Now.AddDays(-1).ToString("yyyy-MM-dd HH:mm:ss"))
        Mensagens(Sub() Assert.True(EvreTro.ModuloCalvalor.REABRIR_TODOAS_CAIXAS_DE_HOJE(con)))
        ' Only the box registered today is reopened.
        Assert.Equal(1L, Sql(con, "SELECT COUNT(*) FROM tb05CaixasIndividual WHERE EstaAberto = 1"))
    End Sub

End Class
