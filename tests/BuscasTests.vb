Imports NPOI.HSSF.UserModel

''' <summary>
''' Group D: frmBuscas over the Alunos table, FrmImportar with a workbook made here, and the rules
''' of the Torvalor helpers they call.
''' </summary>
Public Class BuscasTests

    ''' <summary>
    ''' Opens frmBuscas on a new database (Module1.Caminho_do_Banco) holding Pedro (5, efectivo)
    ''' and Maria (7), and runs the action on it.
    ''' </summary>
    Private Shared Sub NoEcraBuscas(ByVal acao As Action(Of EvreTro.frmBuscas, String))
        Dim con As String = NovaBase()
        Sql(con, "INSERT INTO Alunos (Codigo, Nome, EhEfectivo) VALUES (5, 'Pedro', 1), (7, 'Maria', 0)")
        Dim antes As String = EvreTro.Module1.Caminho_do_Banco
        EvreTro.Module1.Caminho_do_Banco = con
        Try
            Using f As New EvreTro.frmBuscas()
                f.Show()
                acao(f, con)
            End Using
        Finally
            EvreTro.Module1.Caminho_do_Banco = antes
        End Try
    End Sub

    <Fact>
    Public Sub AGrelhaMostraOsAlunosAoAbrir()
        NoEcraBuscas(Sub(f, con)
                         Assert.Equal("Pedro", f.Tabela.Rows(0).Cells("Nome").Value)
                         Assert.Equal("Maria", f.Tabela.Rows(1).Cells("Nome").Value)
                     End Sub)
    End Sub

    <Fact>
    Public Sub ListarEncheOComboEEscolherUmNomeMostraOCodigo()
        NoEcraBuscas(Sub(f, con)
                         f.botaoListar.PerformClick()
                         Assert.Equal({"Pedro", "Maria"}, f.comboTexte.Items.Cast(Of String))
                         f.comboTexte.SelectedIndex = 1
                         Assert.Equal("7", f.legendaCodigo.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub B1DaANumeracaoSeguinte()
        NoEcraBuscas(Sub(f, con) Assert.Equal({"8"}, Mensagens(AddressOf f.Button1.PerformClick)))
    End Sub

    <Fact>
    Public Sub B9DizOSimNaoDoNome()
        NoEcraBuscas(Sub(f, con)
                         f.textoPesquisaNome.Text = "Pedro"
                         Assert.Equal({"True"}, Mensagens(AddressOf f.Button9.PerformClick))
                     End Sub)
    End Sub

    <Fact>
    Public Sub B10GravaOSalarioEscritoComVirgula()
        NoEcraBuscas(Sub(f, con)
                         f.textoSalario.Text = "1500,50"
                         f.TextBox1.Text = "7"
                         Assert.Equal({CStr(1500.5)}, Mensagens(AddressOf f.Button10.PerformClick))
                         Assert.Equal(1500.5, Sql(con, "SELECT Salario FROM Alunos WHERE Codigo = 7"))
                     End Sub)
    End Sub

    <Fact>
    Public Sub B12GravaAFotoB13LimpaB14TrazDeVolta()
        NoEcraBuscas(Sub(f, con)
                         Dim foto As New Bitmap(2, 2)
                         foto.SetPixel(1, 1, Color.Red)
                         f.Quadro.Image = foto
                         f.textopesquisa1.Text = "5"
                         Assert.Equal({"Foto gravada com sucesso!"}, Mensagens(AddressOf f.Button12.PerformClick))
                         f.Button13.PerformClick()
                         Assert.Null(f.Quadro.Image)
                         f.Button14.PerformClick()
                         Assert.Equal(Color.Red.ToArgb, CType(f.Quadro.Image, Bitmap).GetPixel(1, 1).ToArgb)
                     End Sub)
    End Sub

    <Fact>
    Public Sub AsFotosSemLinhaOuSemImagem()
        NoEcraBuscas(Sub(f, con)
                         ' No row with this code: nothing is written.
                         f.textopesquisa1.Text = "99"
                         Assert.Equal({"Falha ao gravar a foto!"}, Mensagens(AddressOf f.Button12.PerformClick))
                         ' An empty picture box stores Null, and Null reads back as no picture.
                         f.textopesquisa1.Text = "7"
                         Assert.Equal({"Foto gravada com sucesso!"}, Mensagens(AddressOf f.Button12.PerformClick))
                         Assert.IsType(Of DBNull)(Sql(con, "SELECT Fotos FROM Alunos WHERE Codigo = 7"))
                         f.Quadro.Image = New Bitmap(1, 1)
                         f.Button14.PerformClick()
                         Assert.Null(f.Quadro.Image)
                     End Sub)
    End Sub

    <Fact>
    Public Sub AsBuscasSemResultadoEOsNumerosDoCliente()
        Dim con As String = NovaBase()
        Assert.Equal(1, Torvalor.BUSCAR_NOVA_NUMERACAO(con, "Alunos", "Codigo"))
        Sql(con, "INSERT INTO Alunos (Codigo, Nome) VALUES (3, 'Pedro')")
        ' Text compares without regard to case, as in Access; FrmRegisto11 reads a text this way.
        Assert.Equal("Pedro", Torvalor.Buscas.BUSCAR_TEXTO_POR_UM_TEXTO(con, "Alunos", "Nome", "Nome", "pedro"))
        Assert.Equal("", Torvalor.Buscas.BUSCAR_TEXTO_POR_UM_TEXTO(con, "Alunos", "Nome", "Nome", "Ninguem"))
        ' An empty Yes/No field and an unknown name are both False; an unknown name has code 0.
        Assert.False(Torvalor.BUSCAR_BOOLEANO_POR_UM_texto(con, "Alunos", "EhEfectivo", "Nome", "Ninguem"))
        Using combo As New ComboBox With {.Text = "Ninguem"}
            Assert.Equal(0, Torvalor.BUSCAR_UM_CODIGO_INTEIRO_DO_ITEM_DESTE_COMBO_BOX(combo, con, "Alunos", "Codigo", "Nome"))
        End Using
        Assert.Equal(2.5, Torvalor.NUMERO_DECIMAL_DO_CLIENTE_PARA_NUMERO_DO_ACCESS("2,5"))
        Assert.Equal(1500.0, Torvalor.NUMERO_DECIMAL_DO_CLIENTE_PARA_NUMERO_DO_ACCESS("1500"))
        Assert.ThrowsAny(Of Exception)(Sub() Torvalor.BUSCAR_NOVA_NUMERACAO(con, "NaoExiste", "Codigo"))
    End Sub

    ''' <summary>
    ''' Writes an .xls workbook whose sheet Produtos has the columns of FrmImportar's title and two
    ''' products, and returns its path.
    ''' </summary>
    Private Shared Function LivroDeProdutos() As String
        Dim livro As New HSSFWorkbook()
        Dim folha = livro.CreateSheet("Produtos")
        Dim data = livro.CreateCellStyle()
        data.DataFormat = livro.CreateDataFormat().GetFormat("dd/mm/yyyy")
        Dim linhas As Object()() = {
            New Object() {"CodBarras", "Designação", "Categoria", "Preço de compra", "ML", "Preco de venda", "Qtd", "Data/Expiracao"},
            New Object() {"5601", "Arroz 1kg", "Mercearia", 800.0, 25.0, 1000.0, 12.0, #12/31/2026#},
            New Object() {"5602", "Óleo 1L", "Mercearia", 1200.0, 25.0, 1500.0, 6.0, #6/30/2026#}}
        For i As Integer = 0 To linhas.Length - 1
            Dim linha = folha.CreateRow(i)
            For j As Integer = 0 To linhas(i).Length - 1
                Dim celula = linha.CreateCell(j)
                Dim valor As Object = linhas(i)(j)
                If TypeOf valor Is Double Then
                    celula.SetCellValue(CDbl(valor))
                ElseIf TypeOf valor Is Date Then
                    celula.SetCellValue(CDate(valor))
                    celula.CellStyle = data
                Else
                    celula.SetCellValue(CStr(valor))
                End If
            Next
        Next
        ' Each book in a folder of its own: Mono's open dialog watches the folder it showed, and
        ' a busy one such as the temporary folder makes it lose presses or crash the test host.
        Dim pasta As String = NovaPasta()
        Dim caminho As String = IO.Path.Combine(pasta, "produtos.xls")
        Using ficheiro As IO.FileStream = IO.File.Create(caminho)
            livro.Write(ficheiro)
        End Using
        Return caminho
    End Function

    ''' <summary>Chooses the file in B1's open dialog (Mono's FileDialog) and presses its Open button.</summary>
    Private Shared Sub Escolher(ByVal f As EvreTro.FrmImportar, ByVal caminho As String)
        Mensagens(AddressOf f.Button1.PerformClick,
                  Sub(d)
                      Dim campo = Function(nome As String) GetType(FileDialog).GetField(nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f.Procurador)
                      CType(campo("fileNameComboBox"), ComboBox).Text = caminho
                      CType(campo("openSaveButton"), Button).PerformClick()
                  End Sub)
    End Sub

    <Fact>
    Public Sub B1EscolheOLivroEB2MostraAFolhaNaGrelha()
        Using f As New EvreTro.FrmImportar()
            f.Show()
            ' A second choice takes the place of the first.
            Escolher(f, LivroDeProdutos())
            Dim livro As String = LivroDeProdutos()
            Escolher(f, livro)
            Assert.Equal(livro, f.textoCaminhoArquivo.Text)
            f.Button2.PerformClick()
            Assert.Equal("Arroz 1kg", f.dgvDados.Rows(0).Cells(1).Value)
            Assert.Equal(1500.0, f.dgvDados.Rows(1).Cells("Preco de venda").Value)
            ' Mono's dialog keeps watching the folder it showed until it is disposed.
            f.Procurador.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub B2SemCaminhoOuSemNomeDaFolhaAvisa()
        Using f As New EvreTro.FrmImportar()
            f.Show()
            Assert.Equal({"Infome o caminho da planilha Excel"}, Mensagens(AddressOf f.Button2.PerformClick))
            f.textoCaminhoArquivo.Text = LivroDeProdutos()
            f.textoNomePlanilia.Text = " "
            Assert.Equal({"Infome o nome da planilha Excel"}, Mensagens(AddressOf f.Button2.PerformClick))
            f.textoNomePlanilia.Text = "Vendas"
            Assert.Contains("could not find the object 'Vendas$'", Mensagens(AddressOf f.Button2.PerformClick).Single())
        End Using
    End Sub

    <Fact>
    Public Sub B3MigraOsProdutosDaGrelhaEB4NaoOsRepete()
        ' The program's database, DADOS/ms.accdb in its folder.
        Dim con As String = NovaBase()
        Dim pasta As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DADOS")
        IO.Directory.CreateDirectory(pasta)
        IO.File.Copy(con.Split("'"c)(3), IO.Path.Combine(pasta, "ms.accdb"), True)
        con = con.Replace(con.Split("'"c)(3), IO.Path.Combine(pasta, "ms.accdb"))
        Try
            Using f As New EvreTro.FrmImportar()
                f.Show()
                f.textoCaminhoArquivo.Text = LivroDeProdutos()
                f.Button2.PerformClick()
                Assert.Equal({"Produtos migrados: 2" & vbCrLf & "Já existiam: 0"}, Mensagens(AddressOf f.Button3.PerformClick))
                Assert.Equal("Óleo 1L", Sql(con, "SELECT Designacao FROM tb03Produtos WHERE CodigoProduto = '5602'"))
                Assert.Equal(1500.0, Sql(con, "SELECT PrecoDeVenda FROM tb03Produtos WHERE CodigoProduto = '5602'"))
                Assert.Equal({"Produtos migrados: 0" & vbCrLf & "Já existiam: 2"}, Mensagens(AddressOf f.Button4.PerformClick))
            End Using
        Finally
            IO.Directory.Delete(pasta, True)
        End Try
    End Sub

End Class
