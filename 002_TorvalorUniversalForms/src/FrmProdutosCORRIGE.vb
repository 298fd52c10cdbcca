''' <summary>
''' Declares an empty public class; it holds no members or code.
''' </summary>
Public Class FrmProdutosCORRIGE

End Class
