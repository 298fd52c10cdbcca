' Windows form whose buttons run schema tasks against a database: adding two columns to Alunos,
' checking whether a column or a table exists, creating a table from a column list, and opening a
' dialog for updating table fields. On Load, the connection string is shown in the
' rodapeStringDeConexao label, and Buttons 5, 6 and 7 read it back from that label, so they rely
' on Load having run first. Buttons 1 and 2 fetch their own string from ModuloConexaonewnew
' instead.
Imports Torvalor

Public Class F0000_BANCO_DE_DADOS
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Dim minhaConexao As New System.Data.OleDb.OleDbConnection
        Dim meuDataMeuComando As New System.Data.OleDb.OleDbCommand
        Dim meuDataReader As System.Data.OleDb.OleDbDataReader


        minhaConexao.ConnectionString = ModuloConexaonewnew.BUSCAR_STRING_DE_CONEXAO_REMOTA()
        ' Open sits outside the Try, so a connection failure escapes this handler's Catch and
        ' Finally.
        minhaConexao.Open()


        Dim sqlEscolasDoConcelho As String = ""
        Dim nomeColuna As String = ""


        ' One statement adds both columns; once they exist, a repeat click fails and the Catch
        ' shows the database's message.
        meuDataMeuComando.CommandText = "ALTER TABLE Alunos ADD Coluna1 VARCHAR(20), Coluna2 Double;"
        meuDataMeuComando.CommandType = CommandType.Text
        meuDataMeuComando.Connection = minhaConexao
        ' If the ALTER statement fails, ExecuteReader throws, so the success message only appears
        ' after both columns were added; otherwise the error is shown.
        Try
            meuDataReader = meuDataMeuComando.ExecuteReader()

            MessageBox.Show("sUCESSO!")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs on success and on failure, so the connection is closed either way.
            minhaConexao.Close()
        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim nomeDaTabela As String = textoTabela.Text
        Dim nomeDaColuna As String = textoColuna.Text
        Dim stringConexao As String = ModuloConexaonewnew.BUSCAR_STRING_DE_CONEXAO_REMOTA()

        ' Arguments go in the order connection string, column, table; the names come straight from
        ' the two text boxes.
        Dim existe As Boolean = BancoDeDados.ESTE_ATRIBUTO_EXISTE_NESTA_TABELA(stringConexao, nomeDaColuna, nomeDaTabela)
        If existe = True Then
            MessageBox.Show("Existe")
        Else
            MessageBox.Show("Não Existe")
        End If

    End Sub

    Private Sub FrmBandoDeDados_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim minhaConexao As New Torvalor.MinhaConexao

        ' The label becomes the shared source of the connection string for the later button
        ' handlers.
        minhaConexao.torvalor_STRING_DE_COMEXAO = Conexao1.BUSCAR_STRING_DE_CONEXAO_REMOTA()
        rodapeStringDeConexao.Text = minhaConexao.torvalor_STRING_DE_COMEXAO

        ' Publishes the connection object through Variaveis.De_Conexao, so it is reachable beyond
        ' this form.
        Variaveis.De_Conexao = minhaConexao

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Dim frmUpdateCampos As New Torvalor.UniversalForms.FrmUpDateCamposdeTabela
        ' Hands this form's connection string to the dialog's own label; ShowDialog blocks until
        ' the dialog closes.
        frmUpdateCampos.rodapeStringDeConexao.Text = Me.rodapeStringDeConexao.Text
        frmUpdateCampos.ShowDialog()

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

        Dim stringConexao As String = rodapeStringDeConexao.Text
        Dim nomeBancoD As String = "Alunos111"
        Dim nomeTabela As String = "tb00AnoEconomico"
        Dim chavePrimaria As String = "AnoEconomico"

        ' The primary key name AnoEconomico matches the last column in this list.
        Dim listaDeColunas As New List(Of ColunaBD)
        listaDeColunas.Add(New ColunaBD("Codigo", "VARCHAR(20)", True))
        listaDeColunas.Add(New ColunaBD("NomeCompleto", "VARCHAR(20)", False))
        listaDeColunas.Add(New ColunaBD("Idade", "Int", False))
        listaDeColunas.Add(New ColunaBD("AnoEconomico", "Int", False))

        Dim foiCriada As Boolean = TabelaDoBanco.CRIAR_UMA_TABELA(stringConexao, nomeBancoD, listaDeColunas, chavePrimaria, nomeTabela)

        If foiCriada = True Then
            MessageBox.Show("Tabela criada com sucesso!")
        Else
            MessageBox.Show("Falha ao criar tabela!")
        End If

    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Dim stringConexao As String = rodapeStringDeConexao.Text
        Dim nomeTabela As String = "tb02Candidatos"
        Dim nomeColuna As String = "Numeracao"

        Dim existeTabela As Boolean = BancoDeDados.ESTA_TABELA_EXISTE(stringConexao, nomeColuna, nomeTabela)

        MessageBox.Show(existeTabela)

    End Sub


End Class
