Namespace My

    ' The start of the program: it opens the screen named on the command line (for example
    ' F000NUMEROS), or FormCaixaDeMensagem when none is named.
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Dim nomeDoEcra As String = "FormCaixaDeMensagem"
            If Me.CommandLineArgs.Count > 0 Then
                nomeDoEcra = Me.CommandLineArgs(0)
            End If
            Dim tipo As Type = GetType(MyApplication).Assembly.GetType("EvreTro." & nomeDoEcra, False, True)
            If tipo Is Nothing OrElse Not GetType(Form).IsAssignableFrom(tipo) Then
                MessageBox.Show("O ecrã " & nomeDoEcra & " não existe.")
                tipo = GetType(Global.EvreTro.FormCaixaDeMensagem)
            End If
            Me.MainForm = CType(Activator.CreateInstance(tipo), Form)
        End Sub

    End Class

End Namespace
