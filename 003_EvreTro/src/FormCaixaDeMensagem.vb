''' <summary>
''' Shows a message dialog. On load, it takes the message, title and type text from the footer
''' labels and passes them to the image loader. The loader sets the window title and message label,
''' then shows the matching "Not&lt;type&gt;.png" from the startup folder, or no picture if that
''' file is absent.
''' </summary>
Public Class FormCaixaDeMensagem
    Private Sub CARREGAR_IMAGEM(ByVal Tipo50 As String, ByVal Mensagem50 As String, ByVal Titulo50 As String)
        ' The type text goes into the file name unchanged, so type "X" looks for StartupPath &
        ' "/NotX.png".
        Dim caminhoGeral As String = Application.StartupPath() & "/Not" & Tipo50 & ".png"
        Me.Text = Titulo50
        Me.legendaMenagem.Text = Mensagem50
        If My.Computer.FileSystem.FileExists(caminhoGeral) Then
            Me.QuadroDeImagem.Load(caminhoGeral)
        Else
            Me.QuadroDeImagem.Image = Nothing
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The message, window title and type come from the hidden footer labels, which a caller sets
        ' before showing the dialog.
        Dim TEXTO_MENSAGEM As String = Me.rodapeMensagem.Text
        Dim TEXTO_TITULO As String = Me.rodapeTitulo.Text
        Dim TIPO_NOTIFICACAO As String = Me.rodapeTipo.Text


        CARREGAR_IMAGEM(TIPO_NOTIFICACAO, TEXTO_MENSAGEM, TEXTO_TITULO)
    End Sub

    ''' <summary>
    ''' Closing the form is the dialog's only exit action.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
