''' <summary>
''' The rights that user types are given (Tb00Direitos): the two-text table dialog with its table fixed.
''' </summary>
Public Class FrmDireitos
    Inherits FrmUnivDoisAtributoString

    Public Sub New()
        MyBase.New("Tb00Direitos", "CodigoDireito", "Direitos")
    End Sub

End Class
