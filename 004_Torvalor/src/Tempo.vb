''' <summary>
''' Dates and times: a date with a given time of day, the minutes between two times and the
''' names of the months.
''' </summary>
Public Class Tempo

    Private Shared ReadOnly Meses() As String = {"Janeiro", "Fevereiro", "Março", "Abril", "Maio", "Junho", "Julho", "Agosto", "Setembro", "Outubro", "Novembro", "Dezembro"}

    ''' <summary>
    ''' The day of Data50 at the given hour, minute and second (its own time of day is left out).
    ''' </summary>
    Public Shared Function Criar_data_Completa_Em_DATA(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As Date
        Return Data50.Date.Add(New TimeSpan(Hora50, Minuto50, Segundo50))
    End Function

    ''' <summary>
    ''' The same as Criar_data_Completa_Em_DATA.
    ''' </summary>
    Public Shared Function CRIAR_DATA_COMPLETA_COM_UMA_DATA(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As Date
        Return Criar_data_Completa_Em_DATA(Data50, Hora50, Minuto50, Segundo50)
    End Function

    ''' <summary>
    ''' The time from the entry to the exit of one day, given as texts of hours and minutes
    ''' ("10", "20"): in minutes when Unidade50 is "M", in whole hours when it is "H". Text that is
    ''' not a whole number throws.
    ''' </summary>
    Public Shared Function DIFERENCA_DE_TEMPO_ENTRE_DUAS_HORAS_DO_MESMO_DIA(ByVal HoraEntrada50 As String, ByVal MinutoEntrada50 As String, ByVal HoraSaida50 As String, ByVal MinutoSaida50 As String, ByVal Unidade50 As String) As Integer
        Dim minutos As Integer = (CInt(HoraSaida50) * 60 + CInt(MinutoSaida50)) - (CInt(HoraEntrada50) * 60 + CInt(MinutoEntrada50))
        If UCase(Unidade50) = "H" Then
            Return minutos \ 60
        End If
        Return minutos
    End Function

    ''' <summary>
    ''' The name of the month 1 to 12: "Janeiro" ... "Dezembro".
    ''' </summary>
    Public Shared Function NUMERO_para_NOME_do_MES(ByVal Mes50 As Integer) As String
        Return Meses(Mes50 - 1)
    End Function

End Class
