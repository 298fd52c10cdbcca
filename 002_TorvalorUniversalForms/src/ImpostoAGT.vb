''' <summary>
''' Holds the tax and withholding details of one product as plain string properties, and offers two
''' shared lookups against an OLE DB database. The product lookup selects the same thirteen columns
''' these properties name from tb03Produtos for one product code, but copies them into a new
''' ProdutosInconsistentes object rather than into this class. The category lookup maps a tax code
''' to its category code in tb100Impostos. Each lookup opens its own connection from the connection
''' string passed in and binds the code as a positional parameter, sending an empty string when the
''' code is Nothing. Each lookup closes its connection before returning.
''' </summary>
Public Class ImpostoAGT

    ''' <summary>
    ''' Every backing field is a String, including the two rates held in _TaxaDoImposto and
    ''' _TaxaRetencaoNaFonte, so this class does no numeric parsing or range checking and callers
    ''' must convert rates before doing arithmetic.
    ''' </summary>
    Private _CodigoProduto As String
    Private _Designacao As String
    Private _CodigoDoImposto As String
    Private _CodigoDoImpostoAGT As String
    Private _CodigoMotivo As String
    Private _TaxaDoImposto As String
    Private _DesignacaoDoMotivo As String
    Private _NomeDoImposto As String
    Private _CodigoCategoriaImpostoAGT As String
    Private _CodigoTipoRetencao As String
    Private _TaxaRetencaoNaFonte As String
    Private _CodigoTipoRetencaoAGT As String
    Private _DescricaoRetencaoAGT As String

    Public Property CodigoProduto() As String
        Get
            Return _CodigoProduto
        End Get
        Set(ByVal value As String)
            _CodigoProduto = value
        End Set
    End Property

    Public Property Designacao() As String
        Get
            Return _Designacao
        End Get
        Set(ByVal value As String)
            _Designacao = value
        End Set
    End Property

    Public Property CodigoDoImposto() As String
        Get
            Return _CodigoDoImposto
        End Get
        Set(ByVal value As String)
            _CodigoDoImposto = value
        End Set
    End Property

    Public Property CodigoDoImpostoAGT() As String
        Get
            Return _CodigoDoImpostoAGT
        End Get
        Set(ByVal value As String)
            _CodigoDoImpostoAGT = value
        End Set
    End Property

    Public Property CodigoMotivo() As String
        Get
            Return _CodigoMotivo
        End Get
        Set(ByVal value As String)
            _CodigoMotivo = value
        End Set
    End Property

    Public Property TaxaDoImposto() As String
        Get
            Return _TaxaDoImposto
        End Get
        Set(ByVal value As String)
            _TaxaDoImposto = value
        End Set
    End Property

    Public Property DesignacaoDoMotivo() As String
        Get
            Return _DesignacaoDoMotivo
        End Get
        Set(ByVal value As String)
            _DesignacaoDoMotivo = value
        End Set
    End Property

    Public Property NomeDoImposto() As String
        Get
            Return _NomeDoImposto
        End Get
        Set(ByVal value As String)
            _NomeDoImposto = value
        End Set
    End Property

    Public Property CodigoCategoriaImpostoAGT() As String
        Get
            Return _CodigoCategoriaImpostoAGT
        End Get
        Set(ByVal value As String)
            _CodigoCategoriaImpostoAGT = value
        End Set
    End Property

    Public Property CodigoTipoRetencao() As String
        Get
            Return _CodigoTipoRetencao
        End Get
        Set(ByVal value As String)
            _CodigoTipoRetencao = value
        End Set
    End Property

    Public Property TaxaRetencaoNaFonte() As String
        Get
            Return _TaxaRetencaoNaFonte
        End Get
        Set(ByVal value As String)
            _TaxaRetencaoNaFonte = value
        End Set
    End Property

    Public Property CodigoTipoRetencaoAGT() As String
        Get
            Return _CodigoTipoRetencaoAGT
        End Get
        Set(ByVal value As String)
            _CodigoTipoRetencaoAGT = value
        End Set
    End Property

    Public Property DescricaoRetencaoAGT() As String
        Get
            Return _DescricaoRetencaoAGT
        End Get
        Set(ByVal value As String)
            _DescricaoRetencaoAGT = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the tax and withholding fields of the product whose CodigoProduto equals
    ''' Codigo_Produto50. The connection is opened before the Try block, so a failure in Open
    ''' reaches the caller directly.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_FUNCAO_POR_CODIGO(ByVal StConexao50 As String, ByVal Codigo_Produto50 As String) As ProdutosInconsistentes

        Dim Conexao50 As New OleDb.OleDbConnection
        Dim Meucomando50 As New OleDb.OleDbCommand
        Dim ComandSql50 As String
        Dim Coluna As String
        Dim Colunas01 As String
        Dim Colunas02 As String
        Dim Registos50 As OleDb.OleDbDataReader

        Conexao50.ConnectionString = StConexao50
        Conexao50.Open() 'Abrir Conexao

        ' Coluna ends with a comma and Colunas01 does not start with one, so the plain
        ' concatenation below yields one comma-separated list of thirteen columns. Dropping that
        ' trailing comma would fuse NomeDoImposto and CodigoCategoriaImpostoAGT into a single
        ' invalid name.
        Coluna = "CodigoProduto, Designacao, CodigoDoImposto, CodigoDoImpostoAGT, CodigoMotivo, TaxaDoImposto, DesignacaoDoMotivo, NomeDoImposto,"
        Colunas01 = "CodigoCategoriaImpostoAGT, CodigoTipoRetencao, TaxaRetencaoNaFonte, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT"
        Colunas02 = Coluna + Colunas01

        ComandSql50 = "SELECT " & Colunas02 & " FROM tb03Produtos WHERE CodigoProduto = ?"

        ComandSql50 = ComandSql50

        Meucomando50.CommandText = ComandSql50
        Meucomando50.CommandType = CommandType.Text
        Meucomando50.Connection = Conexao50
        ' OLE DB binds parameters by position, not by name, so this "?" fills the single ? in the
        ' WHERE clause. A Nothing code is sent as "", which matches only products stored with an
        ' empty code.
        Meucomando50.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Registos50 = Meucomando50.ExecuteReader()
        Dim Produto250 As New ProdutosInconsistentes
        Try
            ' Only the first returned row is read, so if several products share the code, the
            ' others are ignored.
            Registos50.Read()

            ' ToString turns a database null into an empty string, so a null column gives ""
            ' rather than Nothing.
            Produto250.CodigoProduto = Registos50.Item("CodigoProduto").ToString
            Produto250.Designacao = Registos50.Item("Designacao").ToString
            Produto250.CodigoDoImposto = Registos50.Item("CodigoDoImposto").ToString
            Produto250.CodigoDoImpostoAGT = Registos50.Item("CodigoDoImpostoAGT").ToString
            Produto250.CodigoMotivo = Registos50.Item("CodigoMotivo").ToString
            Produto250.TaxaDoImposto = Registos50.Item("TaxaDoImposto").ToString
            Produto250.DesignacaoDoMotivo = Registos50.Item("DesignacaoDoMotivo").ToString
            Produto250.NomeDoImposto = Registos50.Item("NomeDoImposto").ToString
            Produto250.CodigoCategoriaImpostoAGT = Registos50.Item("CodigoCategoriaImpostoAGT").ToString
            Produto250.CodigoTipoRetencao = Registos50.Item("CodigoTipoRetencao").ToString
            Produto250.TaxaRetencaoNaFonte = Registos50.Item("TaxaRetencaoNaFonte").ToString
            Produto250.CodigoTipoRetencaoAGT = Registos50.Item("CodigoTipoRetencaoAGT").ToString
            Produto250.DescricaoRetencaoAGT = Registos50.Item("DescricaoRetencaoAGT").ToString
        Finally
            Conexao50.Close()
        End Try
        Return Produto250
    End Function



    ''' <summary>
    ''' Looks up CodigoCategoriaImposto in tb100Impostos for the tax code IdImpostoSige50 and
    ''' returns it as text.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_CATEGORIA_IMPOSTO_POR_CODIGO_IMPOSTO_SIGE(ByVal StConexao50 As String, ByVal IdImpostoSige50 As String) As String

        Dim Conexao50 As New OleDb.OleDbConnection
        Dim Meucomando50 As New OleDb.OleDbCommand
        Dim ComandSql50 As String
        Dim Coluna As String
        Dim Colunas01 As String
        Dim Colunas02 As String
        Dim Registos50 As OleDb.OleDbDataReader
        Dim CodigoCategoriaImposto As String

        Conexao50.ConnectionString = StConexao50
        Conexao50.Open() 'Abrir Conexao

        ' Colunas01 is empty here, so the select list holds only this one column, which is why the
        ' value is read by position with Item(0).
        Coluna = "CodigoCategoriaImposto"
        Colunas01 = ""
        Colunas02 = Coluna + Colunas01

        ComandSql50 = "SELECT " & Colunas02 & " FROM tb100Impostos WHERE CodigoImposto = ?"

        ComandSql50 = ComandSql50

        Meucomando50.CommandText = ComandSql50
        Meucomando50.CommandType = CommandType.Text
        Meucomando50.Connection = Conexao50
        Meucomando50.Parameters.AddWithValue("?", If(IdImpostoSige50, ""))

        Registos50 = Meucomando50.ExecuteReader()

        ' A tax code with no row, or with a null category, gives "".
        CodigoCategoriaImposto = ""
        If Registos50.Read() Then CodigoCategoriaImposto = Registos50.Item(0).ToString

        Conexao50.Close()

        Return CodigoCategoriaImposto

    End Function

End Class
