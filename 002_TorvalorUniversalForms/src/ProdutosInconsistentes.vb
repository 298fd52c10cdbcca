Imports System.Data.OleDb
Public Class ProdutosInconsistentes
    Public Property CodigoProduto As String
    Public Property Designacao As String
    Public Property CodigoDoImposto As String
    Public Property CodigoDoImpostoAGT As String
    Public Property CodigoMotivo As String
    Public Property TaxaDoImposto As String
    Public Property DesignacaoDoMotivo As String
    Public Property NomeDoImposto As String
    Public Property CodigoCategoriaImpostoAGT As String
    Public Property CodigoTipoRetencao As String
    Public Property TaxaRetencaoNaFonte As String
    Public Property CodigoTipoRetencaoAGT As String
    Public Property DescricaoRetencaoAGT As String

    ''' <summary>
    ''' Returns one product's tax and withholding fields. The code must match an existing row,
    ''' because only the first row is read and fields are taken from it without checking.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_FUNCAO_POR_CODIGO(ByVal StConexao50 As String, ByVal Codigo_Produto50 As String) As ProdutosInconsistentes
        'criar uma conexao rapida
        Dim Conn As New OleDb.OleDbConnection, Cmd As New OleDb.OleDbCommand, St As String, CamposAler, CamposActuais, StCampos As String
        'Abrir a conexao
        Conn.ConnectionString = StConexao50
        Conn.Open()
        'Formular a instrucao a ser executada

        CamposAler = "CodigoProduto, Designacao, CodigoDoImposto, CodigoDoImpostoAGT, CodigoMotivo, TaxaDoImposto, DesignacaoDoMotivo, NomeDoImposto,"
        ' CamposAler ends with a comma, so plain concatenation gives a valid column list. Without
        ' that comma the two halves would merge into one column name.
        CamposActuais = "CodigoCategoriaImpostoAGT, CodigoTipoRetencao, TaxaRetencaoNaFonte, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT"
        StCampos = CamposAler & CamposActuais

        St = "SELECT " + StCampos + " FROM tb03Produtos WHERE CodigoProduto = ?"
        St = St
        'instrui o command SQL a ser usado
        Cmd.CommandText = St
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        ' OLE DB binds "?" by position, so the name is only a label. A null code is sent as an
        ' empty string.
        Cmd.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        'Criar um data ader que vai armazenar a informacao seleccinoada pelo comando SQL!
        Dim dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        Dim PRODUTO As New ProdutosInconsistentes
        Try
            dr.Read()
            'Ler as informacoes contidas no Datareader
            PRODUTO.CodigoProduto = dr("CodigoProduto").ToString
            PRODUTO.Designacao = dr("Designacao").ToString
            PRODUTO.CodigoDoImposto = dr("CodigoDoImposto").ToString
            PRODUTO.CodigoDoImpostoAGT = dr("CodigoDoImpostoAGT").ToString
            PRODUTO.CodigoMotivo = dr("CodigoMotivo").ToString
            PRODUTO.TaxaDoImposto = dr("TaxaDoImposto").ToString
            PRODUTO.DesignacaoDoMotivo = dr("DesignacaoDoMotivo").ToString
            PRODUTO.NomeDoImposto = dr("NomeDoImposto").ToString
            PRODUTO.CodigoCategoriaImpostoAGT = dr("CodigoCategoriaImpostoAGT").ToString
            PRODUTO.CodigoTipoRetencao = dr("CodigoTipoRetencao").ToString
            PRODUTO.TaxaRetencaoNaFonte = dr("TaxaRetencaoNaFonte").ToString
            PRODUTO.CodigoTipoRetencaoAGT = dr("CodigoTipoRetencaoAGT").ToString
            PRODUTO.DescricaoRetencaoAGT = dr("DescricaoRetencaoAGT").ToString
        Finally
            Conn.Close()
        End Try
        Return PRODUTO
    End Function

    ''' <summary>
    ''' With Clausula empty the query has no filter, so every row of tb03Produtos is returned,
    ''' excluded or not.
    ''' </summary>
    Public Shared Function LISTAR_TODAS(ByVal StConexao50 As String) As List(Of ProdutosInconsistentes)
        'criar uma conexao rapida
        Dim Conn As New OleDb.OleDbConnection, Cmd As New OleDb.OleDbCommand, St As String
        'Abrir a conexao
        Conn.ConnectionString = StConexao50
        Conn.Open()
        Dim Clausula, ClausulaNiveisHieraquicos, ClausulaExcluido As String
        ClausulaNiveisHieraquicos = " WHERE CodigoCategoriaImpostoAGT<>''"
        'Ja excluido
        ClausulaExcluido = " AND Excluido = False"

        Clausula = ""
        St = "SELECT CodigoProduto FROM tb03Produtos" & Clausula & ""
        'Formular a instrucao a ser executada
        St = St
        'instrui o command SQL a ser usado
        Cmd.CommandText = St
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        'Criar um data ader que vai armazenar a informacao seleccinoada pelo comando SQL!
        Dim dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        Dim PRODUTO As ProdutosInconsistentes
        Dim List As New List(Of ProdutosInconsistentes), Cont As Integer, CodigoProduto50 As String
        'Ler as informacoes contidas no Datareader-->
        Cont = 0
        Try
            While dr.Read = True
                'Pode ler
                CodigoProduto50 = dr.GetString(0)
                'Ler as informacoes contidas no Datareader
                PRODUTO = New ProdutosInconsistentes
                ' Each product opens a second connection while this reader still holds the first one.
                ' The connection string must allow that.
                PRODUTO = BUSCAR_UMA_FUNCAO_POR_CODIGO(StConexao50, CodigoProduto50)

                List.Add(PRODUTO)

            End While
        Finally
            Conn.Close()
        End Try
        Return List
    End Function

    'Actuaklizar o Codigo do imposto
    Public Shared Function ACTUALIZAR_CODIGO_CATEGORIA_IMPOSTO_NO_PRODUTO(ByVal St50 As String, ByVal iDpRODUTO50 As String, ByVal NovoCodigoCategoriaIVA50 As String) As Boolean
        Dim Conn As New OleDb.OleDbConnection, Cmd As New OleDb.OleDbCommand, St As String, Clausula As String
        'Abrir a conexao
        Conn.ConnectionString = St50
        Conn.Open()
        '
        St = "CodigoCategoriaImpostoAGT = ?" 'Actualizar
        Clausula = " WHERE CodigoProduto = ?" 'Condicao
        'Formular a instrucao a ser executada
        St = "UPDATE tb03Produtos SET " & St & "" & Clausula & ""
        St = St
        'instrui o command SQL a ser usado
        Cmd.CommandText = St
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        ' These parameters must stay in the same order as the placeholders: the new value first,
        ' the product code second.
        Cmd.Parameters.AddWithValue("@CodigoCategoriaImpostoAGT", If(NovoCodigoCategoriaIVA50, ""))
        Cmd.Parameters.AddWithValue("@CodigoProduto", If(iDpRODUTO50, ""))
        'Criar um data ader que vai armazenar a informacao seleccinoada pelo comando SQL!
        Dim dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        ' For an UPDATE run through ExecuteReader, RecordsAffected holds the number of rows
        ' changed.
        Dim Tot As Integer = dr.RecordsAffected
        Conn.Close()
        If (1 = Tot) Then
            Return True
        Else
            Return False
        End If
    End Function

    'Actuaklizar o Codigo do imposto
    Public Shared Function ACTUALIZAR_CODIGO_CATEGORIA_IMPOSTO_NO_DETALHE_VENDA(ByVal St50 As String, ByVal iDpRODUTO50 As String, ByVal NovoCodigoCategoriaIVA50 As String) As Boolean
        Dim Conn As New OleDb.OleDbConnection, Cmd As New OleDb.OleDbCommand, St As String, Clausula As String
        'Abrir a conexao
        Conn.ConnectionString = St50
        Conn.Open()
        '
        St = "CodigoCategoriaImposto = ?" 'Actualizar
        Clausula = " WHERE CodigoProduto = ?" 'Condicao
        'Formular a instrucao a ser executada
        St = "UPDATE tb03DetalheVendaMercadorias SET " & St & "" & Clausula & ""
        St = St
        'instrui o command SQL a ser usado
        Cmd.CommandText = St
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("@CodigoCategoriaImposto", If(NovoCodigoCategoriaIVA50, ""))
        Cmd.Parameters.AddWithValue("@CodigoProduto", If(iDpRODUTO50, ""))
        'Criar um data ader que vai armazenar a informacao seleccinoada pelo comando SQL!
        Dim dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        Dim Tot As Integer = dr.RecordsAffected
        Conn.Close()
        ' A product has any number of sale lines, none included, so every count the update gives
        ' is a success.
        If (0 <= Tot) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' For each non-excluded product, derives the category from its tax code and writes it to the
    ''' product and its sale lines. Returns how many product rows were updated.
    ''' </summary>
    Public Shared Function CORRIGIR_TODO_IMPOSTOS(ByVal StConexao50 As String) As Integer
        Dim Conn As New OleDb.OleDbConnection, Cmd As New OleDb.OleDbCommand, St As String
        'Abrir a conexao
        Conn.ConnectionString = StConexao50
        Conn.Open()
        'Formular a instrucao a ser executada
        St = "SELECT CodigoProduto, CodigoDoImposto FROM tb03Produtos where Excluido = False"
        St = St
        'instrui o command SQL a ser usado
        Cmd.CommandText = St
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        'Criar um data ader que vai armazenar a informacao seleccinoada pelo comando SQL!
        Dim dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
        Dim PRODUTO As ProdutosInconsistentes
        Dim List As New List(Of ProdutosInconsistentes), Cont As Integer, CodigoProduto50, CodigoDoImposto50 As String
        'Ler as informacoes contidas no Datareader-->
        Cont = 0
        Dim Correccoes As Integer
        Correccoes = 0
        Try
            While dr.Read = True
                'Pode ler
                Cont = Cont + 1
                CodigoProduto50 = dr.GetString(0)
                CodigoDoImposto50 = dr(1).ToString

                'Buscar o novo codigo da categoria do imposto
                Dim CodigoCategoriaImposto As String
                CodigoCategoriaImposto = ImpostoAGT.BUSCAR_CODIGO_CATEGORIA_IMPOSTO_POR_CODIGO_IMPOSTO_SIGE(StConexao50, CodigoDoImposto50)

                'Daqui sempre
                Dim c1 As Boolean, c2 As Boolean
                ' The product is written before its sale lines. Each write opens and commits on its
                ' own connection, so if the second call throws, the product keeps the new category.
                c1 = ACTUALIZAR_CODIGO_CATEGORIA_IMPOSTO_NO_PRODUTO(StConexao50, CodigoProduto50, CodigoCategoriaImposto)
                c2 = ACTUALIZAR_CODIGO_CATEGORIA_IMPOSTO_NO_DETALHE_VENDA(StConexao50, CodigoProduto50, CodigoCategoriaImposto)

                ' Only the product result counts: 10 products each matching one row give 10, whatever
                ' c2 returned.
                If c1 = True Then
                    Correccoes = Correccoes + 1
                End If
            End While
        Finally
            Conn.Close()
        End Try
        Return Correccoes
    End Function

  
End Class
