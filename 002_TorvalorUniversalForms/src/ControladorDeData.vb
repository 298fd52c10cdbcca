''' <summary>
''' The date of the last login (table tb00UltimoLogin, one row), to catch a computer clock set
''' back to before it. With nothing stored there was no login yet: the date read is the empty
''' date (Nothing) and the clock counts as not set back.
''' </summary>
Public Class ControladorDeData

    Public Shared Function BUSCAR_DATA_DO_ULTIMO_LOGIN(ByVal StringDeConexao50 As String) As Date
        Return Torvalor.LicencaControladorACC.BUSCAR_DATA(StringDeConexao50, "SELECT DataDoUltimoLogin FROM tb00UltimoLogin")
    End Function

    ''' <summary>
    ''' Stores now as the date of the last login. Refused (False, nothing stored) while the clock
    ''' is set back, so the stored date never goes back; False too when the database fails.
    ''' </summary>
    Public Shared Function ACTUALIZAR_DATA_DE_ULTIMO_LOGIN(ByVal StringDeConexao50 As String) As Boolean
        Try
            If Not ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(StringDeConexao50) Then Return False
            Dim Agora50 As Date = Date.Now
            If AcessoAoBanco.EXECUTAR(StringDeConexao50, "UPDATE tb00UltimoLogin SET DataDoUltimoLogin = ?", Agora50) = 0 Then
                AcessoAoBanco.EXECUTAR(StringDeConexao50, "INSERT INTO tb00UltimoLogin (DataDoUltimoLogin) VALUES (?)", Agora50)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>True when now is not before the last login stored (or none is stored).</summary>
    Public Shared Function ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(ByVal StringDeConexao50 As String) As Boolean
        Return Date.Now >= BUSCAR_DATA_DO_ULTIMO_LOGIN(StringDeConexao50)
    End Function

End Class
