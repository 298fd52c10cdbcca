''' <summary>
''' The user types (Tb00TiposDeUtilizadores): the two-text table dialog with its table fixed.
''' </summary>
Public Class FrmTipoUtilizadores
    Inherits FrmUnivDoisAtributoString

    Public Sub New()
        MyBase.New("Tb00TiposDeUtilizadores", "CodigoTipoUtilizador", "Tipos de utilizadores")
    End Sub

End Class
