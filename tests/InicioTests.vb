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
    End Sub

End Class
