''' <summary>
''' The software modules (Tb00Modulos), also read by the licence screens: the two-text table dialog with its table fixed.
''' </summary>
Public Class FrmModulosSoftware
    Inherits FrmUnivDoisAtributoString

    Public Sub New()
        MyBase.New("Tb00Modulos", "CodigoModulo", "Módulos do software")
    End Sub

End Class
