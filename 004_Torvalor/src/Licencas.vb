Imports System.Text
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.Security

''' <summary>
''' A licence code opened with the private key a person types in. The code is base64 of the
''' licence text encrypted with RSA (PKCS#1 v1.5) under the matching public key; the key is RSA
''' in PEM form (as "openssl genrsa" writes it). The licence text holds nine fields separated by
''' ";": CodigoModulo;IdSerial80;NifDoCliente;TempoDaLicencaEmDias;UsernameAtendente;
''' CodigoDeValidacao;Mascara;DataRegisto;NumeroDeMaquinas. An empty key, a key that does not open
''' the code, or a text that is not a licence shows a message and leaves every field empty.
''' </summary>
Public Class Licencas

    Public Property LicencaDescriptografadaEncriptada As String = ""
    Public Property CodigoModulo As String = ""
    Public Property IdSerial80 As String = ""
    Public Property NifDoCliente As String = ""
    Public Property TempoDaLicencaEmDias As String = ""
    Public Property UsernameAtendente As String = ""
    Public Property CodigoDeValidacao As String = ""
    Public Property Mascara As String = ""
    Public Property DataRegisto As String = ""
    Public Property NumeroDeMaquinas As String = ""

    Public Sub New(ByVal CodigoDaLicenca50 As String, ByVal ChavePrivada50 As String)
        If Trim(ChavePrivada50) = "" Then
            MessageBox.Show("Introduza a chave privada para abrir a licença. A licença foi recusada.", "Licença", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Dim campos As String()
        Try
            Dim cifra As IBufferedCipher = CipherUtilities.GetCipher("RSA/NONE/PKCS1Padding")
            cifra.Init(False, AssinaturaDIgital.CHAVE_PRIVADA(ChavePrivada50))
            Dim texto As String = Encoding.UTF8.GetString(cifra.DoFinal(Convert.FromBase64String(CodigoDaLicenca50)))
            campos = texto.Split(";"c)
            If campos.Length <> 9 Then Throw New FormatException()
            LicencaDescriptografadaEncriptada = texto
        Catch ex As Exception
            MessageBox.Show("A chave privada não abre este código de licença (ou não é uma chave RSA privada em formato PEM). A licença foi recusada.", "Licença", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        CodigoModulo = campos(0)
        IdSerial80 = campos(1)
        NifDoCliente = campos(2)
        TempoDaLicencaEmDias = campos(3)
        UsernameAtendente = campos(4)
        CodigoDeValidacao = campos(5)
        Mascara = campos(6)
        DataRegisto = campos(7)
        NumeroDeMaquinas = campos(8)
    End Sub

End Class
