Imports System.Text.RegularExpressions

''' <summary>
''' Checks of values typed into a screen, each True when the text has the expected form.
''' </summary>
Public Class Validar

    ''' <summary>
    ''' A product price is a number (in the current culture) that is not negative.
    ''' </summary>
    Public Shared Function PRECO_DE_PRODUTO(ByVal Preco50 As String) As Boolean
        Return IsNumeric(Preco50) AndAlso CDbl(Preco50) >= 0
    End Function

    ''' <summary>
    ''' A tax is a percentage: a number from 0 to 100.
    ''' </summary>
    Public Shared Function TAXA(ByVal Taxa50 As String) As Boolean
        Return IsNumeric(Taxa50) AndAlso CDbl(Taxa50) >= 0 AndAlso CDbl(Taxa50) <= 100
    End Function

    ''' <summary>
    ''' A company name has at least two characters, starts with a letter or digit and holds only
    ''' letters, digits, spaces and the signs &amp; . , - ' / ( ).
    ''' </summary>
    Public Shared Function NomeDeEmpresa(ByVal Nome50 As String) As Boolean
        Return Regex.IsMatch(Nome50, "^[\p{L}0-9][\p{L}0-9 &.,'/()\-]+$")
    End Function

    ''' <summary>
    ''' An Angolan phone number: nine digits starting with 9 (mobile) or 2 (fixed), optionally after
    ''' the country code 244 (with + or 00); spaces are ignored.
    ''' </summary>
    Public Shared Function Telefone(ByVal Telefone50 As String) As Boolean
        Return Regex.IsMatch(Telefone50.Replace(" ", ""), "^(\+244|00244)?[29][0-9]{8}$")
    End Function

    ''' <summary>
    ''' An e-mail address: a name, @, and a domain with at least one dot, without spaces.
    ''' </summary>
    Public Shared Function Email(ByVal Email50 As String) As Boolean
        Return Regex.IsMatch(Email50, "^[^@\s]+@[^@\s]+\.[^@\s.]+$")
    End Function

End Class
