Imports Torvalor

Public Class F000Numeros23

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' CInt throws on empty or non-numeric text, so such text is refused first.
        If Not IsNumeric(textoAno.Text) OrElse Not IsNumeric(Me.textoMes.Text) Then
            MessageBox.Show("Informe o ano e o mês")
            Return
        End If
        Dim Ano = CInt(textoAno.Text)
        Dim Mes = CInt(Me.textoMes.Text)

        ' OBJETO DESTA CLASSE
        Dim Mes_23 As New MeuMes(Ano, Mes)

        ' VAR LOCAL INTERMEDIARIA
        Dim dataPrimeiroDia As DateTime
        Dim dataUltimoDia As DateTime
        Dim nomeMes As String


        dataPrimeiroDia = Mes_23.PrimeiroDIA
        dataUltimoDia = Mes_23.UltimoDIA
        nomeMes = Mes_23.NomeDoMes

        ' ATRIBUIR
        legendaPrimeiroDia.Text = dataPrimeiroDia
        ' The implicit DateTime-to-String conversion formats using the current culture.
        legendaUltimoDia.Text = dataUltimoDia
        legendaNome.Text = nomeMes

    End Sub
End Class
