''' <summary>
''' Writes an amount of money in words, in Portuguese (Angola): kwanzas and cêntimos.
''' </summary>
Public Class NumeroPorExtenso

    Private Shared ReadOnly Unidades() As String = {"zero", "um", "dois", "três", "quatro", "cinco", "seis", "sete", "oito", "nove", "dez", "onze", "doze", "treze", "catorze", "quinze", "dezasseis", "dezassete", "dezoito", "dezanove"}
    Private Shared ReadOnly Dezenas() As String = {"", "", "vinte", "trinta", "quarenta", "cinquenta", "sessenta", "setenta", "oitenta", "noventa"}
    Private Shared ReadOnly Centenas() As String = {"", "cento", "duzentos", "trezentos", "quatrocentos", "quinhentos", "seiscentos", "setecentos", "oitocentos", "novecentos"}

    ''' <summary>
    ''' The amount typed as in "123.456.258,99" (dots between thousands, a comma before the
    ''' cêntimos, of which the first two digits count) in words: "cento e vinte e três milhões
    ''' quatrocentos e cinquenta e seis mil duzentos e cinquenta e oito kwanzas e noventa e nove
    ''' cêntimos". Text that is not such an amount throws.
    ''' </summary>
    Public Function CONVERTER_PARA_EXTENSO_AOA(ByVal Valor50 As String) As String
        Dim partes() As String = Valor50.Replace(".", "").Split(","c)
        If partes.Length > 2 Then
            Throw New FormatException("Valor inválido: " & Valor50)
        End If
        Dim kwanzas As Long = 0
        If partes(0) <> "" Then kwanzas = Long.Parse(partes(0))
        Dim centimos As Integer = 0
        If partes.Length = 2 AndAlso partes(1) <> "" Then centimos = Integer.Parse(partes(1).PadRight(2, "0"c).Substring(0, 2))

        Dim texto As String = ""
        If kwanzas > 0 OrElse centimos = 0 Then
            texto = EXTENSO(kwanzas) & If(kwanzas = 1, " kwanza", " kwanzas")
            ' "um milhão de kwanzas", "dois mil milhões de kwanzas"
            If kwanzas >= 1000000 AndAlso kwanzas Mod 1000000 = 0 Then texto = texto.Replace(" kwanzas", " de kwanzas")
            If centimos > 0 Then texto &= " e "
        End If
        If centimos > 0 Then
            texto &= EXTENSO(centimos) & If(centimos = 1, " cêntimo", " cêntimos")
        End If
        Return texto
    End Function

    ''' <summary>
    ''' A whole number in words, with the long scale of Portugal and Angola (mil, milhão, mil
    ''' milhões, bilião). "e" goes before the last part when it is a single group under a hundred
    ''' or of round hundreds: "mil e cem", "um milhão e duzentos mil", but "mil duzentos e trinta".
    ''' </summary>
    Private Shared Function EXTENSO(ByVal Numero50 As Long) As String
        If Numero50 < 1000 Then Return ATE_MIL(CInt(Numero50))

        Dim escala As Long = 1000
        Dim um As String = "mil"
        Dim varios As String = "mil"
        If Numero50 >= 1000000000000 Then
            escala = 1000000000000 : um = "um bilião" : varios = "biliões"
        ElseIf Numero50 >= 1000000 Then
            escala = 1000000 : um = "um milhão" : varios = "milhões"
        End If

        Dim alto As Long = Numero50 \ escala
        Dim resto As Long = Numero50 Mod escala
        Dim texto As String = If(alto = 1, um, EXTENSO(alto) & " " & varios)
        If resto = 0 Then Return texto

        Dim ultimoGrupo As Long = resto
        While ultimoGrupo Mod 1000 = 0
            ultimoGrupo \= 1000
        End While
        Dim comE As Boolean = ultimoGrupo < 100 OrElse (ultimoGrupo < 1000 AndAlso ultimoGrupo Mod 100 = 0)
        Return texto & If(comE, " e ", " ") & EXTENSO(resto)
    End Function

    ''' <summary>
    ''' 0 to 999 in words.
    ''' </summary>
    Private Shared Function ATE_MIL(ByVal Numero50 As Integer) As String
        If Numero50 = 100 Then Return "cem"
        If Numero50 < 20 Then Return Unidades(Numero50)

        Dim partes As New List(Of String)
        If Numero50 >= 100 Then partes.Add(Centenas(Numero50 \ 100))
        Dim resto As Integer = Numero50 Mod 100
        If resto >= 20 Then
            partes.Add(Dezenas(resto \ 10))
            If resto Mod 10 > 0 Then partes.Add(Unidades(resto Mod 10))
        ElseIf resto > 0 Then
            partes.Add(Unidades(resto))
        End If
        Return String.Join(" e ", partes)
    End Function

End Class
