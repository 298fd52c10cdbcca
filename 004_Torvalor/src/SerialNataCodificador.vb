''' <summary>
''' Builds a serial from the months of use, the module code and the client's NIF. Serial_bruto
''' joins them plainly ("06-VD-5000123456"); Serial_final is the same text turned around with
''' every letter and digit moved along the alphabet, so it cannot be read as it is.
''' SerialNataDescodificador turns it back.
''' </summary>
Public Class SerialNataCodificador

    Private Const ALFABETO As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz"
    Friend Const PASSO As Integer = 17

    Public Property Serial_bruto As String
    Public Property Serial_final As String

    Public Sub New(ByVal NumeroDeMeses50 As Integer, ByVal CodigoDoModulo50 As String, ByVal Nif50 As String)
        Serial_bruto = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(NumeroDeMeses50, 2) & "-" & CodigoDoModulo50 & "-" & Nif50
        Serial_final = BARALHAR(Serial_bruto, PASSO)
    End Sub

    ''' <summary>
    ''' Turns the text around and moves each letter and digit Passo50 places along the alphabet
    ''' (other characters stay). BARALHAR(BARALHAR(t, n), -n) gives t back.
    ''' </summary>
    Friend Shared Function BARALHAR(ByVal Texto50 As String, ByVal Passo50 As Integer) As String
        Dim letras As Char() = If(Texto50, "").ToCharArray()
        Array.Reverse(letras)
        For i As Integer = 0 To letras.Length - 1
            Dim posicao As Integer = ALFABETO.IndexOf(letras(i))
            If posicao >= 0 Then letras(i) = ALFABETO(((posicao + Passo50) Mod ALFABETO.Length + ALFABETO.Length) Mod ALFABETO.Length)
        Next
        Return New String(letras)
    End Function

End Class
