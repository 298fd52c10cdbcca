''' <summary>
''' One month of one year: its first and last days and its name.
''' </summary>
Public Class MeuMes

    Public ReadOnly Property PrimeiroDIA As DateTime
    Public ReadOnly Property UltimoDIA As DateTime
    Public ReadOnly Property NomeDoMes As String

    ''' <summary>
    ''' A month out of 1 to 12 throws.
    ''' </summary>
    Public Sub New(ByVal Ano50 As Integer, ByVal Mes50 As Integer)
        PrimeiroDIA = New DateTime(Ano50, Mes50, 1)
        UltimoDIA = PrimeiroDIA.AddMonths(1).AddDays(-1)
        NomeDoMes = Tempo.NUMERO_para_NOME_do_MES(Mes50)
    End Sub

End Class
