''' <summary>
''' Builds ACE OLE DB connection strings for three Access files: ms.accdb in a DADOS folder under
''' the executable, sigenata.accdb under a fixed system folder, and menatasystem.accdb beside the
''' executable, rebuilt on each call.
''' </summary>
Public Class Conexao1


    Public Shared Function Buscar_string_de_conexao() As String

        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Application.StartupPath & "/DADOS/" & "ms" & ".accdb'"

    End Function
    Public Shared Function BUSCAR_STRING_DE_CONEXAO_REMOTA() As String

        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & "C:\Windows\System32" & "/DADOS/Bancos/" & "sigenata" & ".accdb'"

    End Function
    Public Shared Function Buscar_string_de_conexao_LOCAL() As String

        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Application.StartupPath & "/" & "menatasystem" & ".accdb'"

    End Function

End Class
