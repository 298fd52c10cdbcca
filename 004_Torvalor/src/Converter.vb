Imports System.Globalization

Public Class Converter

    ''' <summary>
    ''' Writes the day of the date with the given hour, minute and second in the e-invoice form
    ''' "yyyy-MM-ddTHH:mm:ss", with no time zone after it.
    ''' </summary>
    Public Shared Function COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_FE_sem_TIME_ZONE(ByVal Data50 As Date, ByVal Hora50 As Integer, ByVal Minuto50 As Integer, ByVal Segundo50 As Integer) As String
        Return New Date(Data50.Year, Data50.Month, Data50.Day, Hora50, Minuto50, Segundo50).ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The client's form: dot between thousands, comma before the decimals, as in
    ''' "123.456.258,99", with the given number of decimals and the currency before the number
    ''' (MoedaAntes50 True: "AOA 1.000,00") or after it (False: "1.000,00 AOA").
    ''' </summary>
    Public Shared Function COLOCAR_NO_FORMATO_CLIENTE(ByVal Valor50 As Double, ByVal MoedaAntes50 As Boolean, ByVal Moeda50 As String, ByVal CasasDecimais50 As Integer) As String
        Dim formato As New NumberFormatInfo With {.NumberGroupSeparator = ".", .NumberDecimalSeparator = ","}
        Dim numero As String = Valor50.ToString("N" & CasasDecimais50, formato)
        If MoedaAntes50 Then
            Return Moeda50 & " " & numero
        End If
        Return numero & " " & Moeda50
    End Function

    ''' <summary>
    ''' The AGT's form: two decimals after a point and no thousands separator, as in "500000.00".
    ''' </summary>
    Public Shared Function COLOCAR_NO_FORMATO_AGT(ByVal Valor50 As Double) As String
        Return Valor50.ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The same as Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO: the number
    ''' with zeros on the left up to the given length.
    ''' </summary>
    Public Shared Function Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ByVal Numero50 As Integer, ByVal Comprimento50 As Integer) As String
        Return Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Numero50, Comprimento50)
    End Function

End Class
