Imports System.Collections.ObjectModel
Imports System.Reflection

''' <summary>
''' The start (My.MyApplication.OnCreateMainForm) and the message screen it opens by default.
''' </summary>
Public Class InicioTests

    Private Shared Function EcraAberto(ParamArray argumentos As String()) As Form
        Dim aplicacao As New EvreTro.My.MyApplication()
        Dim tipo As Type = GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase)
        tipo.GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(aplicacao, New ReadOnlyCollection(Of String)(argumentos))
        aplicacao.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(aplicacao, Nothing)
        Return CType(aplicacao.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(aplicacao), Form)
    End Function

    <Fact>
    Public Sub AbreOEcraDaLinhaDeComandoOuOPorOmissao()
        Assert.IsType(Of EvreTro.FormCaixaDeMensagem)(EcraAberto("formcaixademensagem"))
        Assert.IsType(Of EvreTro.FormCaixaDeMensagem)(EcraAberto())
        Dim textos As List(Of String) = Mensagens(Sub() Assert.IsType(Of EvreTro.FormCaixaDeMensagem)(EcraAberto("NaoExiste")))
        Assert.Equal({"O ecrã NaoExiste não existe."}, textos)
    End Sub

    <Fact>
    Public Sub CaixaDeMensagemMostraOTextoEOIconeEFechaNoBotao2()
        Using f As New EvreTro.FormCaixaDeMensagem()
            f.Show()
            Assert.StartsWith("Deseja salvar", f.legendaMenagem.Text)
            ' The icon ships beside the program, where the screen looks for it.
            Assert.True(IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NotSucesso.png")))
            f.Button2.PerformClick()
            Assert.False(f.Visible)
        End Using
        ' What a caller puts in the hidden footer labels.
        Using f As New EvreTro.FormCaixaDeMensagem()
            f.rodapeTitulo.Text = "Aviso"
            f.rodapeMensagem.Text = "Guardado"
            f.rodapeTipo.Text = "Erro"
            f.Show()
            Assert.Equal({"Aviso", "Guardado"}, {f.Text, f.legendaMenagem.Text})
            Assert.Null(f.QuadroDeImagem.Image)
        End Using
    End Sub

    ''' <summary>
    ''' Starts the built program once for every screen of EvreTro, as the README says, and checks
    ''' that each is still running, with no error written, some seconds later.
    ''' </summary>
    <Fact>
    Public Sub TodosOsEcrasAbremPeloNome()
        Dim saida As String = AppDomain.CurrentDomain.BaseDirectory.Replace(IO.Path.Combine("tests", "bin"), IO.Path.Combine("003_EvreTro", "src", "bin"))
        Dim ecras As List(Of String) = GetType(EvreTro.FormCaixaDeMensagem).Assembly.GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t)).Select(Function(t) t.Name).ToList()
        Dim programas As New Dictionary(Of String, Process)
        For Each ecra As String In ecras
            Dim inicio As New ProcessStartInfo("mono", "EvreTro.exe " & ecra) With {.WorkingDirectory = saida, .UseShellExecute = False, .RedirectStandardError = True}
            programas(ecra) = Process.Start(inicio)
        Next
        Threading.Thread.Sleep(15000)
        Dim falhas As New List(Of String)
        For Each par As KeyValuePair(Of String, Process) In programas
            If par.Value.HasExited Then falhas.Add(par.Key & ": " & par.Value.StandardError.ReadToEnd()) Else par.Value.Kill()
        Next
        Assert.True(ecras.Count > 25)
        Assert.Empty(falhas)
    End Sub

    <Fact>
    Public Sub Registo11AbreSemLigacaoNoRodape()
        ' Started by name, its footer holds no connection: the licence is refused and the screen opens.
        Using f As New EvreTro.FrmRegisto11
            Assert.StartsWith("Introduza a chave privada", Mensagens(Sub() f.Show()).Single())
            Assert.True(f.Visible)
        End Using
    End Sub

End Class
