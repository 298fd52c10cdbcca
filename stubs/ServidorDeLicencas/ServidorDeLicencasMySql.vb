' Stand-in for the remote MySQL licence server that FrmRegistoDeLicencaMYSQl registers licences
' with. No such server is reached from here (no address is called), so it accepts no licence.

Friend Class ServidorDeLicencasMySql

    ''' <summary>Whether the server accepts the licence code for the module: never.</summary>
    Friend Shared Function ACEITA(ByVal CodigoDaLicenca50 As String, ByVal CodigoModulo50 As String) As Boolean
        Return False
    End Function

End Class
