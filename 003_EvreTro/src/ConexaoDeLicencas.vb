''' <summary>
''' Returns an ACE OLE DB connection string for MS.accdb under a fixed absolute folder rather than
''' the executable's location.
''' </summary>
Public Module ConexaoDeLicencas


    Public Function Buscar_string_de_conexao() As String

        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & "C:\O SOFTWARE\1-Empresarial\Licencidor378\Licencidor378\bin\Debug" & "/DADOS/" & "MS" & ".accdb'"

    End Function

End Module
