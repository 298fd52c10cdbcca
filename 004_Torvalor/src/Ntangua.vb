''' <summary>
''' One stored date and its code (a row of TabelaData).
''' </summary>
Public Class Ntangua
    Public Property Codigo As Integer
    Public Property Data As Date
End Class
