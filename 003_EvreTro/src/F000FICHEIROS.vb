' Lets the user call file helpers from the Torvalor library with buttons and see their results. On
' load, the form builds a Torvalor.MinhaConexao from Conexao1.Buscar_string_de_conexao and stores
' it in Variaveis.De_Conexao before any button can run. Button1 writes a chosen .nata path into
' textoNumero, which Button2 then reads, so Button1 normally runs first. Buttons 3 and 4 work on
' their own and report through message boxes.
Imports Torvalor

Public Class F000FICHEIROS

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub
    Private Sub FrmMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim MINHA_STRING_DE_CONEXAO As New Torvalor.MinhaConexao

        MINHA_STRING_DE_CONEXAO.torvalor_STRING_DE_COMEXAO = Conexao1.Buscar_string_de_conexao


        ' This is set again each time the form loads, so later readers of Variaveis.De_Conexao get
        ' the connection built here.
        Variaveis.De_Conexao = MINHA_STRING_DE_CONEXAO

    End Sub


    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim CAMINHO_DO_FICHEIRO As String
        Dim NOME_DO_FICHEIRO As String
        Dim CAMINHO_COMPLELTO_PASTA As String


        CAMINHO_DO_FICHEIRO = textoNumero.Text

        ' The file name is fixed, so only the text in textoNumero changes between calls.
        NOME_DO_FICHEIRO = "AGDIAGNOSTIC.nata"



        ' CAMINHO_DO_FICHEIRO is the raw text of textoNumero, which may be a path Button1 put
        ' there. The result is shown unchanged.
        CAMINHO_COMPLELTO_PASTA = torvalor.Ficheiro.BUSCAR_COMPLETO_DA_PASTA_DESTE_FICHEIRO(CAMINHO_DO_FICHEIRO, NOME_DO_FICHEIRO)
        legendaCaminhoDaPasta.Text = CAMINHO_COMPLELTO_PASTA

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim CAMINHO_DO_FICHEIRO As String
        Dim DIALOGO_DE_INFOMAR_FICHEIRO As New OpenFileDialog


        ' Only .nata files are listed, which matches the fixed name that Button2 passes.
        DIALOGO_DE_INFOMAR_FICHEIRO.Filter = "DIAGNÓSTIC FILE|*.nata"
        ' Cancelling leaves textoNumero as it was.
        If DIALOGO_DE_INFOMAR_FICHEIRO.ShowDialog() <> DialogResult.OK Then Return

        CAMINHO_DO_FICHEIRO = DIALOGO_DE_INFOMAR_FICHEIRO.FileName
        textoNumero.Text = CAMINHO_DO_FICHEIRO

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim CAMINHO_DA_PASTA As String

        CAMINHO_DA_PASTA = torvalor.Ficheiro.BUSCAR_CAMINHO_DE_UMA_PASTA_NO_PC

        MessageBox.Show(CAMINHO_DA_PASTA)

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim CONTEUDO As String = "SEM CONTEUDO"
        ' The fixed placeholder text is what gets written, and the returned Boolean alone picks
        ' the message shown.
        Dim RESPOSTA As Boolean = torvalor.Ficheiro.GRAVAR_FICHEIRO_JSON(CONTEUDO)

        If RESPOSTA = True Then
            MessageBox.Show("GRAVADO COM SUCESSO!")

        Else

            MessageBox.Show("NÃO FOI POSSÍVEL GRAVAR!")

        End If
    End Sub
End Class
