''' <summary>
''' Tells whether the computer's clock was set back to before the last login stored in
''' rodapeStringDeConexao's database (ControladorDeData).
''' </summary>
Public Class FrmMensagemDataRecuada

    Private Sub FrmMensagemDataRecuada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim ultimo As Date = ControladorDeData.BUSCAR_DATA_DO_ULTIMO_LOGIN(rodapeStringDeConexao.Text)
        If ControladorDeData.ESTE_UTILIZADOR_NAO_RECUOU_A_DATA(rodapeStringDeConexao.Text) Then
            legendaTexto.Text = "A data do computador está certa: não é anterior ao último acesso (" & ultimo & ")."
        Else
            legendaTexto.Text = "A data do computador foi recuada: hoje (" & Date.Now & ") é anterior ao último acesso (" & ultimo & "). Acerte a data e a hora do computador para continuar."
        End If
    End Sub

End Class
