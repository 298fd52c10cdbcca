Imports System.Text

''' <summary>
''' Turns a text into one that does not read at sight and back again, with no key (none ships):
''' the text's UTF-8 bytes written in Base64.
''' </summary>
Public Class CriptoNataEstatico

    Public Function EXCRIPTAR_TEXTO(ByVal Texto50 As String) As String
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(Texto50))
    End Function

    ''' <summary>
    ''' Undoes EXCRIPTAR_TEXTO. A text that EXCRIPTAR_TEXTO cannot have written throws
    ''' FormatException.
    ''' </summary>
    Public Function DESENCRIPTAR(ByVal TextoCriptografado50 As String) As String
        Return Encoding.UTF8.GetString(Convert.FromBase64String(TextoCriptografado50))
    End Function

End Class
