Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' An address in the parts the AGT files ask for, and its XML form (one address, or a list of
''' them); what is written to XML reads back the same.
''' </summary>
Public Class EnderecoAGT

    Public Property CodigoPais As String
    Public Property NomePais As String
    Public Property Provincia As String
    Public Property Municipio As String
    Public Property Cidade As String
    Public Property Bairro As String
    Public Property Rua As String
    Public Property Porta As String
    Public Property Referecia As String
    Public Property CodigoPostal As String

    ''' <summary>
    ''' The XML of the address made of these parts (the country by its name).
    ''' </summary>
    Public Shared Function CRIAR_ENDERECO_XML_A_PARTIR_DOS_ATRIBUTOS(ByVal Porta50 As String, ByVal Rua50 As String, ByVal Cidade50 As String, ByVal CodigoPostal50 As String, ByVal Municipio50 As String, ByVal Provincia50 As String, ByVal Pais50 As String, ByVal Bairro50 As String, ByVal Referencia50 As String) As String
        Dim endereco As New EnderecoAGT With {.Porta = Porta50, .Rua = Rua50, .Cidade = Cidade50, .CodigoPostal = CodigoPostal50, .Municipio = Municipio50, .Provincia = Provincia50, .NomePais = Pais50, .Bairro = Bairro50, .Referecia = Referencia50}
        Return CRIAR_ENDERECO_XML_A_PARTIR_Da_classe(endereco)
    End Function

    Public Shared Function CRIAR_ENDERECO_XML_A_PARTIR_Da_classe(ByVal Endereco50 As EnderecoAGT) As String
        Return PARA_XML(Endereco50)
    End Function

    ''' <summary>
    ''' The address an XML of CRIAR_ENDERECO_XML_... holds; other text throws.
    ''' </summary>
    Public Shared Function CONVERTER_DE_XML_PARA_AGT(ByVal Xml50 As String) As EnderecoAGT
        Return DE_XML(Of EnderecoAGT)(Xml50)
    End Function

    Public Shared Function CONVERTER_DE_LISTA_AGT_PARA_XML(ByVal Lista50 As List(Of EnderecoAGT)) As String
        Return PARA_XML(Lista50)
    End Function

    Public Shared Function CONVERTER_DE_XML_PARA_LISTA_AGT(ByVal Xml50 As String) As List(Of EnderecoAGT)
        Return DE_XML(Of List(Of EnderecoAGT))(Xml50)
    End Function

    ''' <summary>
    ''' The address of an XML in one line for the head of a report, the parts given in order
    ''' from the street to the country: "Rua Jamaica, Nº 002, Bairro Candombe Velho, Carmona,
    ''' Uíge, Luanda, Angola".
    ''' </summary>
    Public Shared Function CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(ByVal Xml50 As Object) As String
        Dim e As EnderecoAGT = CONVERTER_DE_XML_PARA_AGT(CStr(Xml50))
        Return JUNTAR(COM_ROTULO("Rua ", e.Rua), COM_ROTULO("Nº ", e.Porta), COM_ROTULO("Bairro ", e.Bairro), e.Cidade, e.Municipio, e.Provincia, e.NomePais)
    End Function

    ''' <summary>
    ''' The street address in one line: "Rua Do Lisboa, Nº SN, Carmona, Atrás do posto médico".
    ''' </summary>
    Public Shared Function CRIAR_ENDERECO_DETALHADO(ByVal Porta50 As String, ByVal Rua50 As String, ByVal Cidade50 As String, ByVal Referencia50 As String) As String
        Return JUNTAR(COM_ROTULO("Rua ", Rua50), COM_ROTULO("Nº ", Porta50), Cidade50, Referencia50)
    End Function

    Private Shared Function COM_ROTULO(ByVal Rotulo50 As String, ByVal Valor50 As String) As String
        If String.IsNullOrEmpty(Valor50) Then Return ""
        Return Rotulo50 & Valor50
    End Function

    ''' <summary>
    ''' The parts that are not empty, separated by commas.
    ''' </summary>
    Private Shared Function JUNTAR(ParamArray Partes50() As String) As String
        Return String.Join(", ", Partes50.Where(Function(p) Not String.IsNullOrEmpty(p)))
    End Function

    Private Shared Function PARA_XML(Of T)(ByVal Valor50 As T) As String
        Using escritor As New StringWriter
            Dim semPrefixos As New XmlSerializerNamespaces
            semPrefixos.Add("", "")
            Dim serializador As New XmlSerializer(GetType(T))
            serializador.Serialize(escritor, Valor50, semPrefixos)
            Return escritor.ToString
        End Using
    End Function

    Private Shared Function DE_XML(Of T)(ByVal Xml50 As String) As T
        Using leitor As New StringReader(Xml50)
            Dim serializador As New XmlSerializer(GetType(T))
            Return CType(serializador.Deserialize(leitor), T)
        End Using
    End Function

End Class
