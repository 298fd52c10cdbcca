''' <summary>
''' The employees' functions (tb00FuncoesDeFuncionarios): the two-text table dialog with its table
''' fixed.
''' </summary>
Public Class FrmFuncionarioFuncao
    Inherits FrmUnivDoisAtributoString

    Public Sub New()
        MyBase.New("tb00FuncoesDeFuncionarios", "CodigoFuncao", "Funções dos funcionários")
    End Sub

End Class
