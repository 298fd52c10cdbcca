''' <summary>
''' The employees' categories (tb00CategoriasDeFuncionarios): the two-text table dialog with its
''' table fixed. When rodapeEstamosEmTeste is "True" the footer shows.
''' </summary>
Public Class Frm02MenuCategorias

    Public Sub New()
        MyBase.New("tb00CategoriasDeFuncionarios", "CodigoCategoria", "Categorias dos funcionários")
        InitializeComponent()
    End Sub

    Private Sub Frm02MenuCategorias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        StatusStrip1.Visible = (UCase(rodapeEstamosEmTeste.Text) = "TRUE")
    End Sub

End Class
