Imports System.Globalization

Public Class Converter

    ''' <summary>
    ''' Writes the day of the date with the given hour, minute and second in the e-invoice form
    ''' "yyyy-MM-ddTHH:mm:ss", with no time zone after it.
    ''' </summary>
    Public Shared Function COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_FE_sem_TIME_ZONE(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As String
        Return New Date(Data50.Year, Data50.Month, Data50.Day, Hora50, Minuto50, Segundo50).ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

End Class
