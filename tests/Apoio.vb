Imports Microsoft.Data.Sqlite

' Screens make forms and message boxes: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a database made from the shipped schema in a temporary folder, and a
''' way to click through a screen that closes the message boxes it opens and keeps their texts.
''' </summary>
Public Module Apoio

    ''' <summary>
    ''' Makes a new database from Esquema.sql and returns its connection string, as the program's
    ''' Conexao classes write them.
    ''' </summary>
    Public Function NovaBase() As String
        Dim pasta As String = NovaPasta()
        Dim ficheiro As String = IO.Path.Combine(pasta, "teste.accdb")
        SQLitePCL.Batteries_V2.Init()
        Using ligacao As New SqliteConnection("Data Source=" & ficheiro)
            ligacao.Open()
            Using comando As SqliteCommand = ligacao.CreateCommand()
                comando.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Esquema.sql"))
                comando.ExecuteNonQuery()
            End Using
        End Using
        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & ficheiro & "'"
    End Function

    ''' <summary>Makes a new empty folder in the temporary folder and returns its path.</summary>
    Public Function NovaPasta() As String
        Dim pasta As String = IO.Path.Combine(IO.Path.GetTempPath(), "evretro-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(pasta)
        Return pasta
    End Function

    ''' <summary>
    ''' Runs SQL straight on the test database (to put rows in or read them back) and returns the
    ''' first value of the first row, if any. Values bind to @p0, @p1, ...
    ''' </summary>
    Public Function Sql(ByVal stringDeConexao As String, ByVal texto As String, ParamArray valores As Object()) As Object
        Dim ficheiro As String = stringDeConexao.Split(New String() {"Data Source='"}, StringSplitOptions.None)(1).TrimEnd("'"c)
        Using ligacao As New SqliteConnection("Data Source=" & ficheiro)
            ligacao.Open()
            Using comando As SqliteCommand = ligacao.CreateCommand()
                comando.CommandText = texto
                For i As Integer = 0 To valores.Length - 1
                    comando.Parameters.AddWithValue("@p" & i, If(valores(i), DBNull.Value))
                Next
                Return comando.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Runs the action with a timer that closes every message box as it opens and keeps its text.
    ''' aoAbrir, when given, is called once with each other form that opens (a dialog the screen
    ''' shows) and must close it.
    ''' </summary>
    Public Function Mensagens(ByVal acao As Action, Optional ByVal aoAbrir As Action(Of Form) = Nothing) As List(Of String)
        Dim textos As New List(Of String)
        Dim vistos As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim relogio As New Timer With {.Interval = 50}
        AddHandler relogio.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.GetType().FullName.Contains("MessageBox") Then
                        textos.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                        f.Close()
                    ElseIf Not vistos.Contains(f) AndAlso f.Visible Then
                        vistos.Add(f)
                        If aoAbrir IsNot Nothing Then aoAbrir(f)
                    End If
                Next
            End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Stop()
            relogio.Dispose()
        End Try
        Return textos
    End Function

    ''' <summary>
    ''' Clicks the button; in the dialog it opens runs acao, then closes it. Returns the messages
    ''' shown meanwhile. acao runs from the dialog's own loop, not from the timer that found the
    ''' dialog, so that the timer closes the message boxes acao opens; what it throws is thrown here.
    ''' </summary>
    Public Function NoDialogo(Of T As Form)(ByVal botao As Button, ByVal acao As Action(Of T)) As List(Of String)
        Dim erro As Exception = Nothing
        Dim textos As List(Of String) = Mensagens(Sub() botao.PerformClick(),
            Sub(dialogo) dialogo.BeginInvoke(New Action(Sub()
                                                            Try
                                                                acao(CType(dialogo, T))
                                                            Catch ex As Exception
                                                                erro = ex
                                                            Finally
                                                                dialogo.Close()
                                                            End Try
                                                        End Sub)))
        If erro IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erro).Throw()
        Return textos
    End Function

End Module
