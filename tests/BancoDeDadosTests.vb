''' <summary>
''' F0000_BANCO_DE_DADOS (group D). B1 and B2 work on ModuloConexaonewnew's Torvalor.accdb beside
''' the program (Application.StartupPath, the test host's folder here); Load puts Conexao1's remote
''' drive path in the footer, which B5, B6 and B7 use (under ACCESS_DRIVE_ROOT).
''' </summary>
Public Class BancoDeDadosTests

    ''' <summary>
    ''' Opens the screen over two new databases made from the schema, the one beside the program
    ''' and the remote one, and runs the action with their connection strings (local, remote).
    ''' </summary>
    Private Shared Sub NoEcra(ByVal acao As Action(Of EvreTro.F0000_BANCO_DE_DADOS, String, String))
        Dim local As String = IO.Path.Combine(Application.StartupPath, "Torvalor.accdb")
        Dim raiz As String = NovaPasta()
        Dim remoto As String = IO.Path.Combine(raiz, "C/Windows/System32/DADOS/Bancos/sigenata.accdb")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(remoto))
        IO.File.Copy(NovaBase().Split("'"c)(3), local, True)
        IO.File.Copy(NovaBase().Split("'"c)(3), remoto, True)
        Dim antes As String = Environment.GetEnvironmentVariable("ACCESS_DRIVE_ROOT")
        Environment.SetEnvironmentVariable("ACCESS_DRIVE_ROOT", raiz)
        Try
            Using f As New EvreTro.F0000_BANCO_DE_DADOS()
                f.Show()
                acao(f, "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & local & "'", "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & remoto & "'")
            End Using
        Finally
            Environment.SetEnvironmentVariable("ACCESS_DRIVE_ROOT", antes)
            IO.File.Delete(local)
        End Try
    End Sub

    <Fact>
    Public Sub B1AcrescentaDuasColunasAAlunos()
        NoEcra(Sub(f, local, remoto)
                   Assert.Equal({"sUCESSO!"}, Mensagens(AddressOf f.Button1.PerformClick))
                   ' The columns are there now: the error is shown.
                   Assert.Contains("duplicate column name", Mensagens(AddressOf f.Button1.PerformClick).Single())
                   Assert.Equal(2L, Sql(local, "SELECT COUNT(*) FROM pragma_table_info('Alunos') WHERE name IN ('Coluna1', 'Coluna2')"))
               End Sub)
    End Sub

    <Fact>
    Public Sub B2DizSeAColunaExiste()
        NoEcra(Sub(f, local, remoto)
                   f.textoTabela.Text = "alunos"
                   f.textoColuna.Text = "NOME"
                   Assert.Equal({"Existe"}, Mensagens(AddressOf f.Button2.PerformClick))
               End Sub)
    End Sub

    <Fact>
    Public Sub B5AbreOActualizadorComASuaConexao()
        Dim con As String = NovaBase()
        Using ecra As New EvreTro.F0000_BANCO_DE_DADOS
            ecra.Show()
            ecra.rodapeStringDeConexao.Text = con
            NoDialogo(Of Torvalor.UniversalForms.FrmUpDateCamposdeTabela)(ecra.Button5,
                Sub(actualizador)
                    actualizador.textoValor.Text = "Fecho"
                    actualizador.botaoNomeDoMomento.PerformClick()
                End Sub)
        End Using
        Assert.Equal("Fecho", Sql(con, "SELECT Valor FROM tbConfVariaveisstring WHERE Nome = 'NomeDoMemento'"))
    End Sub

    <Fact>
    Public Sub B6CriaATabelaDaListaDeColunas()
        NoEcra(Sub(f, local, remoto)
                   Assert.Equal({"Tabela criada com sucesso!"}, Mensagens(AddressOf f.Button6.PerformClick))
                   Assert.Equal("AnoEconomico", Sql(remoto, "SELECT name FROM pragma_table_info('tb00AnoEconomico') WHERE pk = 1"))
                   Assert.Equal(1L, Sql(remoto, "SELECT ""notnull"" FROM pragma_table_info('tb00AnoEconomico') WHERE name = 'Codigo'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub B7DizSeATabelaExiste()
        NoEcra(Sub(f, local, remoto)
                   Assert.Equal({"False"}, Mensagens(AddressOf f.Button7.PerformClick))
                   Sql(remoto, "CREATE TABLE TB02CANDIDATOS (Numeracao INTEGER)")
                   Assert.Equal({"True"}, Mensagens(AddressOf f.Button7.PerformClick))
               End Sub)
    End Sub

    <Fact>
    Public Sub AsColunasEAsTabelasQueJaExistemOuNao()
        NoEcra(Sub(f, local, remoto)
                   ' An unknown column or table does not exist.
                   f.textoColuna.Text = "Idade"
                   Assert.Equal({"Não Existe"}, Mensagens(AddressOf f.Button2.PerformClick))
                   f.textoTabela.Text = "NaoExiste"
                   f.textoColuna.Text = "Nome"
                   Assert.Equal({"Não Existe"}, Mensagens(AddressOf f.Button2.PerformClick))
                   ' The table exists after B6, so B6 again fails.
                   Mensagens(AddressOf f.Button6.PerformClick)
                   Assert.Equal({"Falha ao criar tabela!"}, Mensagens(AddressOf f.Button6.PerformClick))
               End Sub)
    End Sub

End Class
