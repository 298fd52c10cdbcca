Public Class Numeros

    ''' <summary>
    ''' Writes the number with zeros on the left until it has the given length: 7 and 3 give "007".
    ''' A number already longer than the length is written whole.
    ''' </summary>
    Public Shared Function CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(ByVal Numero50 As Integer, ByVal Comprimento50 As Integer) As String
        Return Numero50.ToString.PadLeft(Comprimento50, "0"c)
    End Function

End Class
