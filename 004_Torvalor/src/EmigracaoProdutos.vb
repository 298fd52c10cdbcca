''' <summary>
''' Brings products read from a workbook into the program's products table (tb03Produtos).
''' </summary>
Public Class EmigracaoProdutos

    ''' <summary>
    ''' Adds each product row of the grid that a sheet filled to tb03Produtos of the program's
    ''' database (DADOS/ms.accdb in the program's folder). The sheet's columns come in the order
    ''' CodBarras, Designação, Categoria, Preço de compra, ML, Preço de venda, Qtd,
    ''' Data/Expiração; the bar code is the product code. A row without a code is passed over, and
    ''' a product whose code is already there is left as it is. Ends with a message counting both.
    ''' </summary>
    Public Shared Sub EXPORTAR_DA_PLANILIA_PARA_O_DATA_GRID(ByVal Grelha50 As DataGridView)
        Dim St As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DADOS", "ms.accdb") & "'"
        Dim Migrados As Integer = 0
        Dim JaExistiam As Integer = 0
        For Each Linha As DataGridViewRow In Grelha50.Rows
            Dim Codigo As String = If(Linha.IsNewRow, "", Convert.ToString(Linha.Cells(0).Value))
            If Codigo = "" Then Continue For
            If LER(St, "SELECT CodigoProduto FROM tb03Produtos WHERE CodigoProduto = ?", Codigo).Rows.Count > 0 Then
                JaExistiam += 1
                Continue For
            End If
            Dim Valores As New List(Of Object) From {Codigo}
            For c As Integer = 1 To 7
                Dim Valor As Object = Linha.Cells(c).Value
                Valores.Add(If(Convert.ToString(Valor) = "", DBNull.Value, Valor))
            Next
            EXECUTAR(St, "INSERT INTO tb03Produtos (CodigoProduto, Designacao, Categoria, PrecoDeCompra, MargemDeLucro, PrecoDeVenda, Quantidade, DataDeExpiracao) VALUES (?, ?, ?, ?, ?, ?, ?, ?)", Valores.ToArray)
            Migrados += 1
        Next
        MessageBox.Show("Produtos migrados: " & Migrados & vbCrLf & "Já existiam: " & JaExistiam, "Migração de produtos", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
