' Lets the user pick an Excel workbook, loads one named worksheet into the grid through the Jet
' OLE DB provider, and passes that grid to Torvalor.EmigracaoProdutos. Button1 only fills the path
' text box. Button2 reads that box and the sheet-name box, so the path must be chosen or typed
' before loading. Button3 and Button4 both pass dgvDados as it stands, so they act on whatever
' Button2 last loaded.
Imports System.Security
Imports System.Data.OleDb
Imports Torvalor

Public Class FrmImportar

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Procurador.Multiselect = False
        Procurador.Title = "Selecionar Arquivos"
        Procurador.InitialDirectory = Application.StartupPath
        Procurador.Filter = "Excel (*.xls;*.xlsx)|*.xls;*.xlsx|All files (*.*)|*.*"
        Procurador.CheckFileExists = True
        Procurador.CheckPathExists = True
        ' FilterIndex is 1-based, so 2 makes "All files (*.*)" the filter shown first, not the
        ' Excel one.
        Procurador.FilterIndex = 2
        Procurador.RestoreDirectory = True
        Procurador.ReadOnlyChecked = True
        Procurador.ShowReadOnly = True
        Dim userClickedOK As DialogResult = Procurador.ShowDialog
        If userClickedOK = System.Windows.Forms.DialogResult.OK Then
            Dim file As String

            ' With Multiselect off, FileNames holds one path, so the text box is set once.
            For Each file In Procurador.FileNames
                textoCaminhoArquivo.Text = file
                Try
                Catch s As SecurityException
                    MessageBox.Show("Erro de segurança entre em contato com o administrador de segurança da rede." + vbLf + vbLf + _
                                    "Mensagem : " + s.Message + vbLf + vbLf + _
                                    "Detalhes (enviar ao suporte):" + vbLf + vbLf + s.StackTrace)
                Catch ex As Exception
                    ' The substring starts at the last backslash and keeps it, so "C:\dados\a.xls"
                    ' is shown as "\a.xls".
                    MessageBox.Show("Não é possível exibir o arquivo : " + file.Substring(file.LastIndexOf("\"c)))
                End Try
            Next
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If String.IsNullOrWhiteSpace(textoCaminhoArquivo.Text) Then
            MessageBox.Show("Infome o caminho da planilha Excel", "Caminho Planilha", _
                       MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If String.IsNullOrWhiteSpace(textoNomePlanilia.Text) Then
            MessageBox.Show("Infome o nome da planilha Excel", "Nome Planilha", _
                     MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim fullFilePath As String = textoCaminhoArquivo.Text
        ' Jet exposes worksheets as tables whose names end in "$", so typing "Plan1" queries
        ' [Plan1$].
        Dim sheetName As String = textoNomePlanilia.Text & "$"
        Dim excelCon As OleDbConnection = Nothing
        'Carrega as informações da planilia
        Dim builder As New OleDbConnectionStringBuilder()
        builder.Provider = "Microsoft.Jet.OLEDB.4.0"
        ' Trim drops spaces typed around the path.
        builder.DataSource = fullFilePath.Trim()
        ' "Excel 8.0" tells the Jet provider to read the file as an Excel workbook.
        builder("Extended Properties") = "Excel 8.0;"
        excelCon = New OleDbConnection(builder.ConnectionString)

        '//Realiza a consulta do arquivo e com aplicar todas as linhas da planilia
        Dim SCmd As New OleDbDataAdapter("Select * from [" + sheetName.Replace("]", "") + "]", excelCon)

        '//Captura todas as colunas da planilia 
        SCmd.TableMappings.Add("Table", "tabelaExcel")
        Dim dataSet As New DataSet 'Variavel para armazenar as informações
        Try
            ' Fill opens and closes the connection itself. On an OleDbException the message is
            ' shown and the grid keeps its previous data.
            SCmd.Fill(dataSet) 'Carrega os dados
        Catch ex As OleDbException
            MessageBox.Show(ex.Message, "Nome Planilha", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        ' The table is taken by index, so the "tabelaExcel" mapping does not affect which table is
        ' bound.
        dgvDados.DataSource = dataSet.Tables(0)

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim fullFilePath As String = textoCaminhoArquivo.Text
        Torvalor.EmigracaoProdutos.EXPORTAR_DA_PLANILIA_PARA_O_DATA_GRID(dgvDados)

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Torvalor.EmigracaoProdutos.EXPORTAR_DA_PLANILIA_PARA_O_DATA_GRID(dgvDados)
    End Sub
End Class
