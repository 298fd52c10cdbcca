''' <summary>
''' Holds one row of employee report data: fixed employee fields, generic numbered text, integer and
''' double slots for case-specific values, and report-level title, total and signature fields. The
''' shared Listar method needs no instance or prior setup and returns sample rows built from fixed
''' values.
''' </summary>
Public Class FuncionariosLIstaRELATORIOac01

    '-----------------------------------------------------
    'CAMPOS OBRIGATORIOS
    '-----------------------------------------------------

    Public Property NomeCompleto As String

    Public Property NomeCategoria As String
    Public Property DataNascimento As String
    Public Property NivelAcademico As String
    Public Property AreaDeFormacao As String
    Public Property Username As String
    Public Property NomeDoUtilizador As String
    ''' <summary>
    ''' Idade is stored as a number while DataNascimento and TempoDeServico are strings, and no code
    ''' here derives one from the other.
    ''' </summary>
    Public Property Idade As Integer
    Public Property TempoDeServico As String
    Public Property NumeroDoBI As String
    Public Property NumeroID As String
    Public Property Salario As Double

    '-----------------------------------------------------
    'CAMPOS ESPECIFICOS PARA CADA CASO
    '-----------------------------------------------------
    Public Property AtributoTexto01 As String
    Public Property AtributoTexto02 As String
    Public Property AtributoTexto03 As String
    Public Property AtributoTexto04 As String
    Public Property AtributoTexto05 As String
    Public Property AtributoTexto06 As String
    Public Property AtributoTexto07 As String
    Public Property AtributoTexto08 As String
    Public Property AtributoTexto09 As String
    Public Property AtributoTexto10 As String

    Public Property AtributoInteiro01 As Integer
    Public Property AtributoInteiro02 As Integer
    Public Property AtributoInteiro03 As Integer
    Public Property AtributoInteiro04 As Integer
    Public Property AtributoInteiro05 As Integer

    Public Property AtributoDouble01 As Double
    Public Property AtributoDouble02 As Double
    Public Property AtributoDouble03 As Double
    Public Property AtributoDouble04 As Double
    Public Property AtributoDouble05 As Double

    '-----------------------------------------------------
    'ATRIBUTOS QUE NEM TODAS AS CLASSES VAI TER
    '-----------------------------------------------------
    Public Property TipoDeIngresso As String
    Public Property TotalDeFuncionario As Integer
    ''' <summary>
    ''' Report-level values such as the total, title and signature live on each row object, so each
    ''' row can carry its own copy of them.
    ''' </summary>
    Public Property TituloDoRelatorio As String
    Public Property NomeDoAssinante As String
    Public Property TituloDaAssinatura As String
    Public Property DataAssinatura As String

    '-----------------------------------------------------
    'METODOS PARAR LISTAR 
    '-----------------------------------------------------

    Public Shared Function Listar() As List(Of FuncionariosLIstaRELATORIOac01)

        Dim Resultados As New List(Of FuncionariosLIstaRELATORIOac01)
        ' Only one instance is created and reused, so every entry added below refers to this same
        ' object.
        Dim Resultado As New FuncionariosLIstaRELATORIOac01

        ' Only these three fields are set; all other strings stay Nothing and all other numbers
        ' stay 0.
        Resultado.NomeCompleto = "João Exemplo"
        Resultado.AreaDeFormacao = "Informática"
        Resultado.Idade = 1

        ' Adding the same reference four times gives a count of 4, but setting a field on any
        ' entry changes it in all four.
        Resultados.Add(Resultado)
        Resultados.Add(Resultado)
        Resultados.Add(Resultado)
        Resultados.Add(Resultado)

        Return Resultados

    End Function

End Class
