''' <summary>
''' A text and a close button over a footer: what Frm00SobreRegisto, FrmLicencaDetalhada and
''' FrmMensagemDataRecuada show, each its own text from its own footer fields.
''' </summary>
Public Class FrmAviso

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
