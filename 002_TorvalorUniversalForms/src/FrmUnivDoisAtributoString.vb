''' <summary>
''' Any table of a text key and one other text field, named by the footer (rodapeNomeTabela,
''' rodapeNomeCampoChave): lists its rows, adds, changes and deletes them. The other field is the
''' table's first column that is not the key. Dialogs of such tables inherit it with their table fixed.
''' </summary>
Public Class FrmUnivDoisAtributoString

    ''' <summary>The table's first column that is not the key, found when the rows are listed.</summary>
    Private campoValor As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The dialog of one such table, for the dialogs that inherit it with their table fixed.
    ''' </summary>
    Protected Sub New(ByVal Tabela50 As String, ByVal CampoChave50 As String, ByVal Titulo50 As String)
        Me.New()
        rodapeNomeTabela.Text = Tabela50
        rodapeNomeCampoChave.Text = CampoChave50
        Text = Titulo50
    End Sub

    ''' <summary>
    ''' The rows listed: the whole table here; a dialog that inherits it may list fewer.
    ''' </summary>
    Protected Overridable Function LINHAS() As DataTable
        Return AcessoAoBanco.LER(rodapeStringDeConexao.Text, "SELECT * FROM [" & rodapeNomeTabela.Text & "] ORDER BY [" & rodapeNomeCampoChave.Text & "]")
    End Function

    ''' <summary>
    ''' Whether the row of the typed key may be written or deleted; here always. When it is to
    ''' be written, Campos50 and Valores50 (the other field) take what else is written; when it
    ''' is to be deleted, they are Nothing.
    ''' </summary>
    Protected Overridable Function PODE_ALTERAR(ByVal Campos50 As List(Of String), ByVal Valores50 As List(Of Object)) As Boolean
        Return True
    End Function

    Private Sub LISTAR()
        Dim dt As DataTable = LINHAS()
        For Each coluna As DataColumn In dt.Columns
            If UCase(coluna.ColumnName) <> UCase(rodapeNomeCampoChave.Text) Then
                campoValor = coluna.ColumnName
                Exit For
            End If
        Next
        legendaChave.Text = rodapeNomeCampoChave.Text & ":"
        legendaValor.Text = campoValor & ":"
        tabelaDados.DataSource = dt
    End Sub

    Private Sub FrmUnivDoisAtributoString_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub tabelaDados_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaDados.CellClick
        If e.RowIndex < 0 Then Return
        textoChave.Text = tabelaDados.Rows(e.RowIndex).Cells(rodapeNomeCampoChave.Text).Value.ToString
        textoValor.Text = tabelaDados.Rows(e.RowIndex).Cells(campoValor).Value.ToString
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        textoChave.Clear()
        textoValor.Clear()
    End Sub

    ''' <summary>
    ''' Changes the row of the typed key, or adds it when there is none.
    ''' </summary>
    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        If Trim(textoChave.Text) = "" Then
            MessageBox.Show("Indique o " & rodapeNomeCampoChave.Text & "!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Dim campos As New List(Of String) From {campoValor}
        Dim valores As New List(Of Object) From {textoValor.Text}
        If Not PODE_ALTERAR(campos, valores) Then Return
        Consulta.GRAVAR(rodapeStringDeConexao.Text, rodapeNomeTabela.Text, rodapeNomeCampoChave.Text, Trim(textoChave.Text), campos.ToArray, valores.ToArray)
        LISTAR()
        MessageBox.Show("Gravado com sucesso!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub botaoEliminar_Click(sender As Object, e As EventArgs) Handles botaoEliminar.Click
        If Not PODE_ALTERAR(Nothing, Nothing) Then Return
        If AcessoAoBanco.EXECUTAR(rodapeStringDeConexao.Text, "DELETE FROM [" & rodapeNomeTabela.Text & "] WHERE [" & rodapeNomeCampoChave.Text & "] = ?", Trim(textoChave.Text)) = 0 Then
            MessageBox.Show("Não existe o registo " & textoChave.Text & "!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        LISTAR()
        botaoNovo.PerformClick()
        MessageBox.Show("Eliminado com sucesso!", "Notificação!", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
