' Each button hands one request about the "Alunos" table to Torvalor helpers, using the database
' path held in Caminho80 or read fresh from Caminho_do_Banco. Load fills the Tabela grid,
' botaoListar fills comboTexte with names, and choosing an entry shows its Codigo in
' legendaCodigo. The Quadro picture box is shared by the photo buttons: Button11 fills it,
' Button12 stores its image under the Codigo typed in textopesquisa1, Button14 reads an image back
' into it, and Button13 clears it.
Imports Torvalor
Public Class frmBuscas
    ''' <summary>
    ''' Copied once when the form instance is created, so a later change to Caminho_do_Banco reaches
    ''' only Button12 and Button14, which read it at click time.
    ''' </summary>
    Dim Caminho80 As String = Caminho_do_Banco
    Private Sub comboTexte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboTexte.SelectedIndexChanged
        Dim legenda As String
        ' The lookup receives the combo with table, key column and display column, so it depends
        ' on comboTexte having been filled from the same "Nome" column by botaoListar.
        legenda = BUSCAR_UM_CODIGO_INTEIRO_DO_ITEM_DESTE_COMBO_BOX(comboTexte, Caminho80, "Alunos", "Codigo", "Nome")
        legendaCodigo.Text = legenda
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Nova As Integer
        Nova = BUSCAR_NOVA_NUMERACAO(Caminho80, "Alunos", "Codigo")
        MessageBox.Show(Nova.ToString())
    End Sub

    Private Sub botaoListar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoListar.Click
        PREENCHER_COMBO_BOX(comboTexte, Caminho80, "Alunos", "Nome")
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim Booleano As Boolean = BUSCAR_BOOLEANO_POR_UM_texto(Caminho80, "Alunos", "EhEfectivo", "Nome", textoPesquisaNome.Text)
        MessageBox.Show(Booleano.ToString())
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim salarioDB As Double
        salarioDB = NUMERO_DECIMAL_DO_CLIENTE_PARA_NUMERO_DO_ACCESS(textoSalario.Text)
        MessageBox.Show(salarioDB)
        Dim id As Integer
        ' Implicit String-to-Integer conversion: empty or non-numeric text throws before
        ' ACTUALIZAR_SALARIO runs, after the salary has already been shown.
        id = TextBox1.Text
        ACTUALIZAR_SALARIO(id, salarioDB)

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        BUSCAR_A_FOTO_NO_MEU_PC_E_CARREGA_LA_NO_PICTURE_BOX(Quadro)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Same implicit conversion, so non-numeric text throws before any database call is made.
        Dim idCodigo As Integer = textopesquisa1.Text
        Dim campoFoto As String = "Fotos"
        Dim database As String = Caminho_do_Banco
        Dim resultado As Boolean = Actalizar_Foto_Num_Banco_com_quadro(database, "Alunos", campoFoto, Quadro, "Codigo", idCodigo)
        If resultado = True Then
            MessageBox.Show("Foto gravada com sucesso!")
        Else
            MessageBox.Show("Falha ao gravar a foto!")
        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Quadro.Image = Nothing
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim idCodigo As Integer = textopesquisa1.Text
        Dim db As String = Caminho_do_Banco
        Dim campoFoto As String = "Fotos"
        Quadro.Image = BUSCAR_UMA_FOTO_NO_ACCESS_por_filtro_inteiro(db, "Alunos", campoFoto, "Codigo", idCodigo)
    End Sub
    Private Sub CARREGAR_GRELHA()
        PREENCHER_GRELHA_APARTIR_DE_UMA_TABELA(Tabela, Caminho80, "Alunos")
    End Sub

    Private Sub frmBuscas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Kept in its own routine so the grid can be reloaded from the table without going through
        ' Load.
        CARREGAR_GRELHA()
    End Sub
End Class
