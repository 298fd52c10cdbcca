' Lists clients whose category, country, province and municipality codes need checking, flags rows
' whose codes are not found in the reference tables, and lets the user apply combo box values to
' the flagged clients. On load, the country and category combos are filled, and then
' LISTAR_TODOS_REGISTO_DE_COLUNAS fills the grid. It then calls CONTROLAR_INCONSISTENCIAS, which
' colours the cells, sets each state cell to "Normal" or "Crítico" and toggles the two buttons.
' Choosing a country refills the provinces and choosing a province refills the municipalities, so
' the combos are chosen top-down. The resolve button runs resolver_todos, which updates every row
' that is not NORMAL and then rebuilds the grid so the checks run again.
Imports Bunifu.Framework.UI

Public Class FrmClientesCORRIGE

#Region "Areas de Cabeçalho"

    ''' <summary>
    ''' Applies the four selected combo values to each grid row whose state is not NORMAL and counts
    ''' the successful updates. It then reports the count and reloads the grid.
    ''' </summary>
    Private Sub resolver_todos()

        ' A SelectedIndex of -1 means nothing is chosen. All four combos must be at least 0,
        ' otherwise nothing is updated and the user is asked to fill them.
        If comboCategoria.SelectedIndex >= 0 And comboPais.SelectedIndex >= 0 And comboProvincia.SelectedIndex >= 0 And comboMunicipio.SelectedIndex >= 0 Then

            Dim statusCon As String = rodapeConexao.Text

            Dim novoPais As String = comboPais.Text
            Dim novoProvincia As String = comboPais.Text
            Dim novoMunicipio As String = comboPais.Text
            Dim novaCategoria As String = comboCategoria.Text
            ' The row count is read once, before the loop. The grid is not changed inside the
            ' loop, so the count stays valid until the reload at the end.
            Dim totalClientes As Integer = tabelaClientes.Rows.Count

            Dim contadorCorrigidos As Integer = 0
            'percorrer todo datagridview
            For index As Integer = 0 To totalClientes - 1

                ' Column indexes follow the Rows.Add order in LISTAR_TODOS_REGISTO_DE_COLUNAS: 1
                ' is the client code, 7 is the accounting form and 8 is the state.
                Dim idCliente As String = tabelaClientes.Rows(index).Cells(1).Value
                Dim formaContabilidade As String = tabelaClientes.Rows(index).Cells(7).Value
                ' UCase makes the "Normal" written by CONTROLAR_INCONSISTENCIAS match "NORMAL", so
                ' only rows marked "Crítico" go on to the update.
                Dim estadoDoCliente As String = UCase(tabelaClientes.Rows(index).Cells(8).Value)


                If estadoDoCliente <> "NORMAL" Then

                    'Actualizar estrutura deste cliente
                    Dim registoCorrigido As Boolean = ClienteCorrigir.ACTUALIZAR_UM_CLIENTE(statusCon, _
                                                                                            idCliente, _
                                                                                            formaContabilidade, _
                                                                                            comboPais, _
                                                                                            comboProvincia, _
                                                                                            comboMunicipio, _
                                                                                            comboCategoria)


                    ' A failed update shows a message for that client and does not stop the loop.
                    ' For example, 5 critical rows with one failure end with "Total corrigidos:
                    ' 4".
                    If registoCorrigido = False Then
                        'não foi possivel actualizar este cliente
                        MessageBox.Show("Não foi possível actualizar este cliente!")
                    Else
                        contadorCorrigidos += 1
                    End If
                End If
            Next

            'Notificar sobre total corrigido
            Dim mensagem As String = "ACÇÃO BEM SUCEDIDA" & vbNewLine & _
                                     vbNewLine & _
                                     "Total corrigidos: " & contadorCorrigidos
            ' This message is shown even when the count is zero. After the user closes it, the
            ' grid is rebuilt from the database, which reruns the consistency check and sets the
            ' buttons again.
            MessageBox.Show(mensagem, "Sigenata/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'actualizar dados da DataGridview
            LISTAR_TODOS_REGISTO_DE_COLUNAS()

        Else
            Dim mensagem As String = "Por favor, preencha todos campos nos ComboBox!"
            MessageBox.Show(mensagem, "Sigenata/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' For each grid row, looks up the category, country, province and municipality codes in their
    ''' reference tables and paints cells green or red. It writes "Normal" or "Crítico" into the
    ''' state column, then updates the summary legend and enables either botaoResolver or
    ''' botaoContinuar. Each row costs four database lookups.
    ''' </summary>
    Private Sub CONTROLAR_INCONSISTENCIAS()

        Dim coresLegendaTotalCriticos As Color

        ' These indexes match the column order used by Rows.Add in
        ' LISTAR_TODOS_REGISTO_DE_COLUNAS.
        Dim numeroDaColunaCodigoCategoria As Integer = 3
        Dim numeroDaColunaCodigoPais As Integer = 4
        Dim numeroDaColunaCodigoProvincia As Integer = 5
        Dim numeroDaColunaCodigoMunicipio As Integer = 6
        Dim numeroDaColunaEstado As Integer = 8

        Dim regraDoJogo As New DataGridViewCellStyle

        Dim totalClientes As Integer = tabelaClientes.Rows.Count

        Dim legendaInformarUtilizador As String
        Dim totalCriticos As Integer = 0


        'percorrer linha por linha do datagridView
        For iIndexLinhasDoDataGridView As Integer = 0 To totalClientes - 1

            'variavel de controle
            Dim infoCIntrolarCoresDasColunas As Integer = 0

            'cores de cada coluna
            Dim corColunaCodigoCategoria As Color = Color.Black
            ' Colours start black for each row. Every branch below assigns green or red to each of
            ' these variables, so black never reaches the grid.
            Dim corColunaCodigoPais As Color = Color.Black
            Dim corColunaCodigoProcincia As Color = Color.Black
            Dim corColunaCodigoMunicipio As Color = Color.Black
            Dim corcolunaNomecliente As Color = Color.Black

            'CAPTURAR DADOS DE CADA COLUNA DO DATAGRIDVIEW
            Dim codigoCategoriaCliente As String = tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(numeroDaColunaCodigoCategoria).Value
            Dim codigoPais As String = tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(numeroDaColunaCodigoPais).Value
            Dim codigoProvincia As String = tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(numeroDaColunaCodigoProvincia).Value
            Dim codigoMunicipio As String = tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(numeroDaColunaCodigoMunicipio).Value

            'FAZER TRIAGEM DAS INCONSISTENCIAS, PROCURANDO QUAL FALTA
            Dim categoriaClienteExiste As Boolean = ClienteCorrigir.ESTE_CODIGO_EXISTE_NA_TABELA(rodapeConexao.Text, _
                                                                                                 "tb01CategoriaClientes", _
                                                                                                 "CodigoCategoriaCliente", _
                                                                                                 codigoCategoriaCliente)

            ' Each lookup passes a table name, a column name and the cell value, and learns only
            ' whether that code exists.
            Dim paisExiste As Boolean = ClienteCorrigir.ESTE_CODIGO_EXISTE_NA_TABELA(rodapeConexao.Text, _
                                                                                     "Tb00Paises", _
                                                                                     "CodigoPais", _
                                                                                     codigoPais)

            Dim provinciaExiste As Boolean = ClienteCorrigir.ESTE_CODIGO_EXISTE_NA_TABELA(rodapeConexao.Text, _
                                                                                          "Tb00Provincias", _
                                                                                          "CodigoProvincia", _
                                                                                          codigoProvincia)

            Dim municipioExiste As Boolean = ClienteCorrigir.ESTE_CODIGO_EXISTE_NA_TABELA(rodapeConexao.Text, _
                                                                                          "Tb00Municipios", _
                                                                                          "CodigoMunicipio", _
                                                                                          codigoMunicipio)


            'ESTADO DO CLIENTE
            If categoriaClienteExiste = True Then
                corColunaCodigoCategoria = Color.Green
            Else
                corColunaCodigoCategoria = Color.Red
                ' The counter counts failed checks and can reach at most 2 (category and
                ' municipality). Any value above zero marks the row as critical.
                infoCIntrolarCoresDasColunas = 1 + infoCIntrolarCoresDasColunas
            End If

            'Caso municipio exista, então provincia e o pais existem
            If municipioExiste = True Then
                ' A valid municipality is taken to mean that the province and country are valid
                ' too, so their own lookup results are ignored here. For example, if the
                ' municipality is found but the province code is not, the province still shows
                ' green.
                corcolunaNomecliente = Color.Green
                corColunaCodigoProcincia = Color.Green
                corColunaCodigoPais = Color.Green
                corColunaCodigoMunicipio = Color.Green
            Else
                ' Province and country only affect colours, never the counter. A row becomes
                ' Crítico only when its category or municipality code is missing.
                infoCIntrolarCoresDasColunas = 1 + infoCIntrolarCoresDasColunas
                'caso municipio não exista
                corColunaCodigoMunicipio = Color.Red
                corcolunaNomecliente = Color.Red

                'não existe municipio, vamos ver se provincia existe
                If provinciaExiste = True Then
                    corColunaCodigoProcincia = Color.Green
                    ' A province that is found likewise marks the country green without consulting
                    ' paisExiste.
                    corColunaCodigoPais = Color.Green
                Else
                    corColunaCodigoProcincia = Color.Red
                    If paisExiste = True Then
                        corColunaCodigoPais = Color.Green
                    Else
                        corColunaCodigoPais = Color.Red
                    End If

                End If

            End If

            'Pintar as cores nas colunas do datagridview conforme a cor armazenada em cada variável
            tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(3).Style.ForeColor = corColunaCodigoCategoria
            tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(4).Style.ForeColor = corColunaCodigoPais
            tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(5).Style.ForeColor = corColunaCodigoProcincia
            ' Column 6 (municipality) and column 7 (accounting form) take corcolunaNomecliente,
            ' and column 8 (state) takes corColunaCodigoMunicipio. Both are always set to the same
            ' value, so these three columns share one colour. Column 2 (name) is not coloured.
            tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(6).Style.ForeColor = corcolunaNomecliente
            tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(7).Style.ForeColor = corcolunaNomecliente
            tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(numeroDaColunaEstado).Style.ForeColor = corColunaCodigoMunicipio


            'Controlar coluna estado cujo valor "Normal" em caso de todas as informações da linha serem válidas
            If infoCIntrolarCoresDasColunas > 0 Then
                ' This overwrites the "Normal" placeholder written during loading, and
                ' resolver_todos relies on this text to pick the rows to update.
                tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(numeroDaColunaEstado).Value = "Crítico"
                'Actualizar contador de registos inconsistentes para informar ao utilizador
                totalCriticos = totalCriticos + 1
            Else
                tabelaClientes.Rows(iIndexLinhasDoDataGridView).Cells(numeroDaColunaEstado).Value = "Normal"
            End If


        Next

        'Informar utilizador sobre o estado actual da DataGridView
        legendaInformarUtilizador = "TODOS REGISTOS DE CLIENTES ESTÃO CORRECTOS!"
        coresLegendaTotalCriticos = Color.Green
        ' The legend depends on the total: 0 gives the green all-correct text, 1 gives the
        ' singular text, and 3, for example, gives "EXISTEM (3) REGISTOS CRÍTICOS!".
        If totalCriticos > 0 Then

            If totalCriticos = 1 Then
                legendaInformarUtilizador = "EXISTE UM REGISTO CRÍTICO!"

            Else
                legendaInformarUtilizador = "EXISTEM (" & totalCriticos & ") REGISTOS CRÍTICOS!"
            End If

            coresLegendaTotalCriticos = Color.Red
            ' Exactly one of the two buttons is enabled at a time, so the user can only close
            ' through Continuar once no row is critical.
            botaoResolver.Enabled = True
            botaoContinuar.Enabled = False
        Else
            botaoResolver.Enabled = False
            botaoContinuar.Enabled = True
        End If

        'Actualizar cores da legenda
        legendaTotalCritocos.Text = legendaInformarUtilizador
        legendaTotalCritocos.ForeColor = coresLegendaTotalCriticos

    End Sub

    ''' <summary>
    ''' Reloads the clients from ClienteCorrigir.LISTAR_CLIENTES_CORRIGIR, adds one grid row per
    ''' client and then runs the consistency check. It is called on load and after resolving.
    ''' </summary>
    Private Sub LISTAR_TODOS_REGISTO_DE_COLUNAS()

        Dim statusCon As String = rodapeConexao.Text

        'Instanciar
        Dim registosClienteParaCorrigir As New List(Of ClienteCorrigir)

        'Popular 
        registosClienteParaCorrigir = ClienteCorrigir.LISTAR_CLIENTES_CORRIGIR(statusCon)

        ' Limpar datagridview e depois proceder a introdução de dados
        tabelaClientes.Rows.Clear()
        Dim contadorClientes As Integer = 0

        For Each registoCliente As ClienteCorrigir In registosClienteParaCorrigir
            contadorClientes = contadorClientes + 1

            ' The running counter starts at 1 and is turned into text by Numeros with a requested
            ' length of 2.
            Dim indexDaLinhaNaDataGridView As String = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(contadorClientes, 2)
            Dim codigoCliente As String = registoCliente.CodigoCliente
            Dim codigoCategoria As String = registoCliente.CodigoCategoria
            Dim nomeCliente As String = registoCliente.NomeCliente
            Dim codigoPais As String = registoCliente.CodigoPais
            Dim codigoProvincia As String = registoCliente.Codigoprovincia
            Dim codigoMunicipio As String = registoCliente.CodigoMunicipio
            Dim formaContabilidade As String = registoCliente.tIPOcONTABILIDADE
            ' Every row starts as "Normal"; CONTROLAR_INCONSISTENCIAS then overwrites this with
            ' the real state.
            Dim estado As String = "Normal"
            ' This text fills the tenth column (index 9).
            Dim estadoDoResolver As String = "RESOLVER"

            'Adicionar dados dos recursos nas colunas da datagridview
            tabelaClientes.Rows.Add(indexDaLinhaNaDataGridView, _
                                    codigoCliente, _
                                    nomeCliente, _
                                    codigoCategoria, _
                                    codigoPais, _
                                    codigoProvincia, _
                                    codigoMunicipio, _
                                    formaContabilidade, _
                                    estado, _
                                    estadoDoResolver)
        Next


        'ONDE ACONTECE TRIAGEM geral das inconsistências
        CONTROLAR_INCONSISTENCIAS()


        ' Clears the selection left by adding rows, so no row appears highlighted after a load.
        tabelaClientes.ClearSelection()


    End Sub

    ''' <summary>
    ''' Only countries and categories are filled here. Provinces and municipalities are filled by
    ''' the SelectedIndexChanged handlers once a parent value is chosen.
    ''' </summary>
    Private Sub CARREGAR_DADOS_INICIAIS()

        ClienteCorrigir.LISTAR_TODOS_NOMES_DE_PAISES(rodapeConexao.Text, comboPais)
        ClienteCorrigir.LISTAR_TODOS_NOMES_DE_CATEGORIAS(rodapeConexao.Text, comboCategoria)

    End Sub

#End Region


#Region "ÁREAS DE EVENTOS"

    ''' <summary>
    ''' The combos are filled before the grid, but the grid check itself does not read them.
    ''' </summary>
    Private Sub FrmClientesCORRIGE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'CARREGAR DADOS INICIAIS AO INICIAR O FORMULÁRIO
        CARREGAR_DADOS_INICIAIS()

        LISTAR_TODOS_REGISTO_DE_COLUNAS()

    End Sub

    ''' <summary>
    ''' Refills the provinces from the selected country. Municipalities are refilled only when the
    ''' province selection changes.
    ''' </summary>
    Private Sub comboPais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboPais.SelectedIndexChanged
        'CARREGAR NOMES DAS PROVINCIAS EM FUNCAO DO PAIS SELECIONADO
        ClienteCorrigir.LISTAR_NOMES_DE_PROVINCIAS_DESTE_PAIS(rodapeConexao.Text, comboProvincia, comboPais)
    End Sub

    Private Sub comboProvincia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboProvincia.SelectedIndexChanged
        'CARREGAR NOME DE MUNICIPIOS EM FUNCAO DA PROVINCIA SELECIONADA
        ClienteCorrigir.LISTAR_NOMES_DE_MUNICIPIOS_DESTA_PROVINCIA(rodapeConexao.Text, comboMunicipio, comboProvincia)
    End Sub

    Private Sub botaoResolver_Click(sender As Object, e As EventArgs) Handles botaoResolver.Click

        Me.resolver_todos()

    End Sub

    Private Sub botaoContinuar_Click(sender As Object, e As EventArgs) Handles botaoContinuar.Click
        ' Continuar is enabled only after a check finds no critical row, so closing here follows a
        ' clean check.
        Me.Close()
    End Sub

#End Region

End Class
