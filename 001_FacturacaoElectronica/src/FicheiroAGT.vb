''' <summary>
''' The submission file under AGT's own names: the same file as Ficheiro, whose schemaVersion is
''' Ficheiro's VersaoDaAPI.
''' </summary>
Public Class FicheiroAGT
    Inherits Ficheiro

    Public Property schemaVersion As String
        Get
            Return VersaoDaAPI
        End Get
        Set(ByVal value As String)
            VersaoDaAPI = value
        End Set
    End Property
End Class
