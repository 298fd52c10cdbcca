''' <summary>
''' Returns an ACE OLE DB connection string for SIGENATA.accdb under the ANGOGESTAO, DADOS and
''' BANCOS folders beside the executable.
''' </summary>
Public Class ConexaoDeSIGENATA1

    Public Shared Function Buscar_string_de_conexao() As String

        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Application.StartupPath & "/ANGOGESTAO" & "/DADOS/" & "/BANCOS/SIGENATA" & ".accdb'"

    End Function
End Class
