''' <summary>
''' Reads back a serial made by SerialNataCodificador (its Serial_final): the months of use, the
''' module code and the NIF. A text that is not such a serial gives 0 months and empty fields.
''' </summary>
Public Class SerialNataDescodificador

    Public Property Tempo_de_Uso As Integer
    Public Property CodigoDoModulo As String = ""
    Public Property NifDoSerial As String = ""

    Public Sub New(ByVal Serial50 As String)
        Dim partes As String() = SerialNataCodificador.BARALHAR(Serial50, -SerialNataCodificador.PASSO).Split(New Char() {"-"c}, 3)
        Dim meses As Integer
        If partes.Length = 3 AndAlso Integer.TryParse(partes(0), meses) Then
            Tempo_de_Uso = meses
            CodigoDoModulo = partes(1)
            NifDoSerial = partes(2)
        End If
    End Sub

End Class
