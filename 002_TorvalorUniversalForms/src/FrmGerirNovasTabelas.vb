Imports System.Data.OleDb
''' <summary>
''' Lists the tables of the database in rodapeStringDeConexao and creates a new one from the
''' columns typed into the grid (name, Access type, whether it must hold a value) with the typed
''' primary key, through Torvalor.TabelaDoBanco.
''' </summary>
Public Class FrmGerirNovasTabelas

    Private Sub LISTAR_TABELAS()
        listaTabelas.Items.Clear()
        Using Conexao50 As New OleDbConnection(rodapeStringDeConexao.Text)
            Conexao50.Open()
            For Each Linha50 As DataRow In Conexao50.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"}).Rows
                listaTabelas.Items.Add(Linha50("TABLE_NAME"))
            Next
        End Using
    End Sub

    Private Sub FrmGerirNovasTabelas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LISTAR_TABELAS()
        Catch ex As Exception
            MessageBox.Show("Não foi possível listar as tabelas: " & ex.Message)
        End Try
    End Sub

    Private Sub botaoCriar_Click(sender As Object, e As EventArgs) Handles botaoCriar.Click
        Dim St50 As String = rodapeStringDeConexao.Text
        If Torvalor.BancoDeDados.ESTA_TABELA_EXISTE(St50, textoChavePrimaria.Text, textoNomeTabela.Text) Then
            MessageBox.Show("A tabela " & textoNomeTabela.Text & " já existe.")
            Exit Sub
        End If

        Dim Colunas50 As New List(Of Torvalor.ColunaBD)
        For Each Linha50 As DataGridViewRow In tabelaColunas.Rows
            If Linha50.IsNewRow OrElse CStr(Linha50.Cells(0).Value) = "" Then Continue For
            Colunas50.Add(New Torvalor.ColunaBD(Linha50.Cells(0).Value, CStr(Linha50.Cells(1).Value), CBool(If(Linha50.Cells(2).Value, False))))
        Next

        ' An Access database is its file, so its name is the connection's data source.
        If Torvalor.TabelaDoBanco.CRIAR_UMA_TABELA(St50, New OleDbConnection(St50).DataSource, Colunas50, textoChavePrimaria.Text, textoNomeTabela.Text) Then
            LISTAR_TABELAS()
            MessageBox.Show("Tabela criada com sucesso!")
        Else
            MessageBox.Show("Falha ao criar tabela!")
        End If
    End Sub
End Class
