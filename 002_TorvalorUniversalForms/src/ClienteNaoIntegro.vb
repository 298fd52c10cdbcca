Public Class ClienteNaoIntegro
    ''' <summary>
    ''' Lists the clients whose location data Actualizar mends: no self-billing state yet, or a
    ''' country, province or municipality code that its table does not hold. The client code is
    ''' column 5, where FrmClientesInconsistentes reads it.
    ''' </summary>
    Public Shared Sub LISTAR_CLIENTES(ByVal StringConexao50 As String, ByVal Grid50 As DataGridView)
        LISTAR_ENTIDADES(StringConexao50, Grid50, "tb01Clientes", "CodigoCliente")
    End Sub

    ''' <summary>
    ''' The same listing over tb01Fornecedores, with the supplier code in column 5.
    ''' </summary>
    Public Shared Sub LISTAR_FORNECEDORES(ByVal StringConexao50 As String, ByVal Grid50 As DataGridView)
        LISTAR_ENTIDADES(StringConexao50, Grid50, "tb01Fornecedores", "CodigoFornecedor")
    End Sub

    Private Shared Sub LISTAR_ENTIDADES(ByVal StringConexao50 As String, ByVal Grid50 As DataGridView, ByVal Tabela50 As String, ByVal CampoCodigo50 As String)
        Dim sql As String = "SELECT e.Designacao, e.CodigoPais, e.CodigoProvincia, e.CodigoMunicipio, e.IdAutoFacturacao, e." & CampoCodigo50 &
            " FROM ((" & Tabela50 & " AS e LEFT JOIN Tb00Paises AS p ON p.CodigoPais = e.CodigoPais)" &
            " LEFT JOIN Tb00Provincias AS r ON r.CodigoProvincia = e.CodigoProvincia)" &
            " LEFT JOIN Tb00Municipios AS m ON m.CodigoMunicipio = e.CodigoMunicipio" &
            " WHERE e.IdAutoFacturacao IS NULL OR p.CodigoPais IS NULL OR r.CodigoProvincia IS NULL OR m.CodigoMunicipio IS NULL"

        Grid50.AutoGenerateColumns = True
        Grid50.DataSource = AcessoAoBanco.LER(StringConexao50, sql)
        Grid50.ClearSelection()
    End Sub
End Class
