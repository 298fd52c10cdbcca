' Turns the number typed in txtValor into words and into formatted text. Typing re-runs the word
' conversion on every change, and Button1 does the same on demand. Button2 and Button4 pass the
' value as a Double to two formatting routines in Converter. The key filter lets only digits,
' backspace, '.' and ',' into the box.
Imports Torvalor

Public Class F000NUMEROS_EXTENSAO

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs)

        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "." And e.KeyChar <> "," Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Rejecting other keys keeps typed input to digits and separators, though pasted text is not
    ''' filtered.
    ''' </summary>
    Private Sub txtValor_KeyPress_1(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> vbBack And e.KeyChar <> "." And e.KeyChar <> "," Then
            e.Handled = True
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If txtValor.Text = String.Empty Then
            MsgBox("Informe um valor válido. Ex: 123.456.258,99")
        Else
            Dim convert = New NumeroPorExtenso()
            txtExtenso.Text = convert.CONVERTER_PARA_EXTENSO_AOA(txtValor.Text)
        End If
    End Sub

    Private Sub txtValor_TextChanged(sender As Object, e As EventArgs) Handles txtValor.TextChanged

        ' An exception from a partial entry is discarded, so txtExtenso keeps its last text.
        Try
            If txtValor.Text = String.Empty Then
                txtExtenso.Text = "Informe um valor válido. Ex: 123.456.258,99"
            Else
                Dim convert = New NumeroPorExtenso()
                txtExtenso.Text = convert.CONVERTER_PARA_EXTENSO_AOA(txtValor.Text)

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim s As String
        Dim v As Double = 0

        If txtValor.Text <> "" Then
            ' Implicit String-to-Double conversion uses the current culture and throws on text it
            ' cannot parse.
            v = txtValor.Text
        End If

        s = Converter.COLOCAR_NO_FORMATO_AGT(v)
        textoNumeroFormatado.Text = s
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim s As String
        Dim v As Double = 0

        If txtValor.Text <> "" Then
            v = txtValor.Text
        End If

        ' Same path as Button2, with the extra arguments False, "KZ" and 4.
        s = Converter.COLOCAR_NO_FORMATO_CLIENTE(v, False, "KZ", 4)
        textoNumeroFormatado.Text = s
    End Sub
End Class
