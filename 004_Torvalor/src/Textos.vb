''' <summary>
''' Helpers for names and other texts.
''' </summary>
Public Class Textos

    ''' <summary>
    ''' Shortens a name to at most Comprimento50 characters: from the last middle name back, each
    ''' becomes its initial and a dot ("da", "dos" and other words in small letters go), until the
    ''' name fits; the first and last names stay whole. A name that still does not fit is cut.
    ''' </summary>
    Public Shared Function Abreviar(ByVal Nome50 As String, ByVal Comprimento50 As Integer) As String
        Dim nomes As List(Of String) = Nome50.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).ToList
        For i As Integer = nomes.Count - 2 To 1 Step -1
            If String.Join(" ", nomes).Length <= Comprimento50 Then Exit For
            If Char.IsUpper(nomes(i)(0)) Then
                nomes(i) = nomes(i)(0) & "."
            Else
                nomes.RemoveAt(i)
            End If
        Next
        Dim texto As String = String.Join(" ", nomes)
        If texto.Length > Comprimento50 Then texto = texto.Substring(0, Comprimento50)
        Return texto
    End Function

End Class
