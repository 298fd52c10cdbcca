Imports System.IO
Imports System.Text
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.OpenSsl
Imports Org.BouncyCastle.Security

Public Class AssinaturaDIgital

    ''' <summary>
    ''' Signs the text with RSA and SHA-256 (RS256) using the RSA private key in PEM form (as
    ''' "openssl genrsa" writes it, PKCS#1 or PKCS#8) and returns the JWS compact serialization
    ''' "header.payload.signature" (base64url) whose payload is the text, as AGT's jws fields take.
    ''' A missing or unusable key shows a message and returns an empty string.
    ''' </summary>
    Public Shared Function ASSINAT_ESTE_TEXTO_SHA_256(ByVal ChavePrivada50 As String, ByVal Texto50 As String) As String
        Dim entrada As String = BASE64_URL(Encoding.UTF8.GetBytes("{""alg"":""RS256"",""typ"":""JOSE""}")) & "." & BASE64_URL(Encoding.UTF8.GetBytes(Texto50))
        Dim assinador As ISigner = SignerUtilities.GetSigner("SHA256withRSA")
        Try
            assinador.Init(True, CHAVE_PRIVADA(ChavePrivada50))
        Catch ex As Exception
            MessageBox.Show("A chave privada está vazia ou não é uma chave RSA privada em formato PEM (openssl genrsa). O texto não foi assinado.", "Assinatura digital", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(entrada)
        assinador.BlockUpdate(bytes, 0, bytes.Length)
        Return entrada & "." & BASE64_URL(assinador.GenerateSignature())
    End Function

    ''' <summary>
    ''' The RSA private key of a PEM text (PKCS#1 or PKCS#8, as "openssl genrsa" writes it); throws
    ''' when the text holds no private key. Licencas opens its codes with it too.
    ''' </summary>
    Friend Shared Function CHAVE_PRIVADA(ByVal Pem50 As String) As AsymmetricKeyParameter
        Dim lido As Object = New PemReader(New StringReader(If(Pem50, "").Trim())).ReadObject()
        If TypeOf lido Is AsymmetricCipherKeyPair Then lido = CType(lido, AsymmetricCipherKeyPair).Private
        Dim chave As AsymmetricKeyParameter = CType(lido, AsymmetricKeyParameter)
        If Not chave.IsPrivate Then Throw New InvalidCastException()
        Return chave
    End Function

    Private Shared Function BASE64_URL(ByVal Bytes50 As Byte()) As String
        Return Convert.ToBase64String(Bytes50).TrimEnd("="c).Replace("+"c, "-"c).Replace("/"c, "_"c)
    End Function

End Class
