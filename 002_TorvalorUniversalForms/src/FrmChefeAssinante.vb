''' <summary>
''' The heads who sign documents (tb00ChefeAssinante: name and position, as Nome_do_Chefe and
''' Cargo_do_Chefe): the two-text table dialog with its table fixed.
''' </summary>
Public Class FrmChefeAssinante
    Inherits FrmUnivDoisAtributoString

    Public Sub New()
        MyBase.New("tb00ChefeAssinante", "NomeDoChefe", "Chefe que assina os documentos")
    End Sub

End Class
