Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Users of the program (Tb00Utilizadores): the login check, the default administrator, and
''' what the user dialogs share. Passwords and recovery words are kept as SHA-256 hashes (hex).
''' Rights belong to user types: a user has the rights of its type (Tb00DireitosDosTipos).
''' </summary>
Public Class Utilizador

    ''' <summary>The user that ADICIONAR_USUARIO_PADRAO1 adds, with this same text as password.</summary>
    Friend Const ADMIN_PADRAO As String = "admin"

    ''' <summary>
    ''' True when a user of this name has this password.
    ''' </summary>
    Public Shared Function ESTE_USUARIO_EXISTE(ByVal StringConexao50 As String, ByVal NomeDeUsuario50 As String, ByVal Senha50 As String) As Boolean
        Return CONTAR(StringConexao50, "Senha", NomeDeUsuario50, Senha50) = 1
    End Function

    ''' <summary>
    ''' True when the administrator user (named admin, in any case) exists.
    ''' </summary>
    Public Shared Function JA_EXISTE_USUARIO_ADMIN(ByVal StringConexao50 As String) As Boolean
        Return AcessoAoBanco.LER(StringConexao50, "SELECT NomeDeUsuario FROM Tb00Utilizadores WHERE NomeDeUsuario = ?", ADMIN_PADRAO).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Adds the default administrator: user admin, type ADMIN, password admin. False when the
    ''' administrator exists already.
    ''' </summary>
    Public Shared Function ADICIONAR_USUARIO_PADRAO1(ByVal StringConexao50 As String) As Boolean
        If JA_EXISTE_USUARIO_ADMIN(StringConexao50) Then Return False
        Return AcessoAoBanco.EXECUTAR(StringConexao50, "INSERT INTO Tb00Utilizadores (NomeDeUsuario, NomeCompleto, CodigoTipoUtilizador, Senha) VALUES (?, ?, ?, ?)",
                                 ADMIN_PADRAO, "Administrador", "ADMIN", CODIFICAR(ADMIN_PADRAO)) = 1
    End Function

    ''' <summary>
    ''' The SHA-256 hash of a password or recovery word, in hex, as the tables keep it.
    ''' </summary>
    Friend Shared Function CODIFICAR(ByVal Texto50 As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(If(Texto50, "")))).Replace("-", "")
        End Using
    End Function

    ''' <summary>
    ''' The user's type, or Nothing when there is no such user.
    ''' </summary>
    Friend Shared Function CATEGORIA(ByVal StringConexao50 As String, ByVal NomeDeUsuario50 As String) As String
        Dim dt As DataTable = AcessoAoBanco.LER(StringConexao50, "SELECT CodigoTipoUtilizador FROM Tb00Utilizadores WHERE NomeDeUsuario = ?", NomeDeUsuario50)
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)(0).ToString
    End Function

    ''' <summary>
    ''' The rights the user has through its type (CodigoDireito, Designacao).
    ''' </summary>
    Friend Shared Function DIREITOS_DO_UTILIZADOR(ByVal StringConexao50 As String, ByVal NomeDeUsuario50 As String) As DataTable
        Return AcessoAoBanco.LER(StringConexao50, "SELECT r.CodigoDireito, r.Designacao FROM (Tb00Utilizadores AS u INNER JOIN Tb00DireitosDosTipos AS d ON d.CodigoTipoUtilizador = u.CodigoTipoUtilizador) INNER JOIN Tb00Direitos AS r ON r.CodigoDireito = d.CodigoDireito WHERE u.NomeDeUsuario = ? ORDER BY r.CodigoDireito", NomeDeUsuario50)
    End Function

    ''' <summary>
    ''' Sets a new password when the user's field Campo50 (Senha or PalavraDeRecuperacao) holds
    ''' Segredo50 and the new password is given twice the same. Returns the message for the user
    ''' and, in Trocou50, whether the password changed.
    ''' </summary>
    Friend Shared Function TROCAR_SENHA(ByVal StringConexao50 As String, ByVal NomeDeUsuario50 As String, ByVal Campo50 As String, ByVal Segredo50 As String,
                                        ByVal Nova50 As String, ByVal Confirmacao50 As String, ByRef Trocou50 As Boolean) As String
        Trocou50 = False
        If Nova50 = "" OrElse Nova50 <> Confirmacao50 Then Return "A nova senha está vazia ou difere da confirmação!"
        If CONTAR(StringConexao50, Campo50, NomeDeUsuario50, Segredo50) <> 1 Then Return "Utilizador ou " & If(Campo50 = "Senha", "senha actual", "palavra de recuperação") & " errada!"
        AcessoAoBanco.EXECUTAR(StringConexao50, "UPDATE Tb00Utilizadores SET Senha = ? WHERE NomeDeUsuario = ?", CODIFICAR(Nova50), NomeDeUsuario50)
        Trocou50 = True
        Return "Senha alterada com sucesso!"
    End Function

    Private Shared Function CONTAR(ByVal StringConexao50 As String, ByVal Campo50 As String, ByVal NomeDeUsuario50 As String, ByVal Segredo50 As String) As Integer
        Return AcessoAoBanco.LER(StringConexao50, "SELECT NomeDeUsuario FROM Tb00Utilizadores WHERE NomeDeUsuario = ? AND [" & Campo50 & "] = ?", NomeDeUsuario50, CODIFICAR(Segredo50)).Rows.Count
    End Function

End Class
