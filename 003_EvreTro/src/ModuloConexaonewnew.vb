Module ModuloConexaonewnew


  


    ''' <summary>
    ''' Both functions here return the same string, so remote and local open one Torvalor.accdb
    ''' beside the executable.
    ''' </summary>
    Public Function BUSCAR_STRING_DE_CONEXAO_REMOTA() As String

        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Application.StartupPath & "/" & "Torvalor" & ".accdb'"

    End Function
    Public Function BUSCAR_STRING_DE_CONEXAO_LOCAL() As String

        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Application.StartupPath & "/" & "Torvalor" & ".accdb'"

    End Function


End Module
