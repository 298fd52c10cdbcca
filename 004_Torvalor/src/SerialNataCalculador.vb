''' <summary>
''' The time left on a serial: the days from today until its months of use have passed since the
''' installation date; 0 once they have passed (never below 0), and 0 for a text that is not a
''' serial. A serial alone does not make a licence valid.
''' </summary>
Public Class SerialNataCalculador

    Public Property Tempo_Restante As Integer

    Public Sub New(ByVal Serial50 As String, ByVal DataDeInstalacao50 As Date)
        Dim meses As Integer = New SerialNataDescodificador(Serial50).Tempo_de_Uso
        Tempo_Restante = Math.Max(0, (DataDeInstalacao50.Date.AddMonths(meses) - Date.Today).Days)
    End Sub

End Class
