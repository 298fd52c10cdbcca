''' <summary>
''' Button1 sends textoOriginal1 through TORVALOR.CriptoNataEstatico.EXCRIPTAR_TEXTO into
''' textoCriptografado, and Button2 passes that box to DESENCRIPTAR and shows the result in
''' textoOriginal2.
''' </summary>
Public Class FrmCritografia

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim c As New TORVALOR.CriptoNataEstatico
        ' This reads the box's current contents, which may come from Button1 or be typed in
        ' directly.
        Dim tx As String = c.DESENCRIPTAR(Me.textoCriptografado.Text)
        Me.textoOriginal2.Text = tx
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim c As New TORVALOR.CriptoNataEstatico
        Dim tx As String = c.EXCRIPTAR_TEXTO(Me.textoOriginal1.Text)
        Me.textoCriptografado.Text = tx
    End Sub
End Class
