Public Class Numeros

    ''' <summary>
    ''' Writes the number with zeros on the left until it has the given length: 7 and 3 give "007".
    ''' A number already longer than the length is written whole.
    ''' </summary>
    Public Shared Function CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(ByVal Numero50 As Integer, ByVal Comprimento50 As Integer) As String
        Return Numero50.ToString.PadLeft(Comprimento50, "0"c)
    End Function

    ''' <summary>
    ''' Adds the IVA at the given rate (Taxa50, in percent) and rounds the result down to the unit
    ''' named: "Dezena" (tens), "Centena" (hundreds) or "Milhar" (thousands); any other unit
    ''' ("Nenhum") leaves the value with IVA as it is. The value with IVA is taken to the cêntimo
    ''' first, so that 1000 at 14 % is 1140 and not 1139.99999... rounded down to 1130.
    ''' </summary>
    Public Shared Function ARREDONDAR_TUDO_POR_DEFEITO_COM_IVA(ByVal Valor50 As Double, ByVal Taxa50 As Double, ByVal Unidade50 As String) As Double
        Dim comIva As Double = Math.Round(Valor50 * (1 + Taxa50 / 100), 2)
        Dim unidade As Double
        Select Case UCase(Unidade50)
            Case "DEZENA" : unidade = 10
            Case "CENTENA" : unidade = 100
            Case "MILHAR" : unidade = 1000
            Case Else : Return comIva
        End Select
        Return Math.Floor(comIva / unidade) * unidade
    End Function

End Class
