''' <summary>
''' Group C: F000NUMEROS, price and tax checks, client and AGT formats and the rounding box.
''' </summary>
Public Class NumerosTests

    <Fact>
    Public Sub PrecoETaxaValidosEInvalidos()
        Using f As New EvreTro.F000NUMEROS
            f.Show()
            ' With the box's starting text, Button1 checks it as a price and Button3 as a tax. The
            ' same text passes as a price and fails as a tax, shown in blue and then red.
            f.Button1.PerformClick()
            Assert.Equal({"Preço Válido", Color.Blue.Name}, {f.legendaValidaNumero.Text, f.legendaValidaNumero.ForeColor.Name})
            f.Button3.PerformClick()
            Assert.Equal({"Taxa inválida", Color.Red.Name}, {f.legendaValidaNumero.Text, f.legendaValidaNumero.ForeColor.Name})
            f.textoNumero.Text = "14"
            f.Button3.PerformClick()
            Assert.Equal("Taxa válida", f.legendaValidaNumero.Text)
            ' A negative number is refused as a price.
            f.textoNumero.Text = "-14"
            f.Button1.PerformClick()
            Assert.Equal("Preço inválido", f.legendaValidaNumero.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FormatosDoClienteEDaAGT()
        Using f As New EvreTro.F000NUMEROS
            f.Show()
            ' Button4 gives the client format: dots for thousands, two decimals and AOA after.
            ' Button5 gives the AGT format: no grouping and a decimal point.
            Assert.Equal({"7.777,00 AOA"}, Mensagens(Sub() f.Button4.PerformClick()))
            Assert.Equal({"7777.00"}, Mensagens(Sub() f.Button5.PerformClick()))
            f.textoNumero.Text = ""
            ' With the box empty, both buttons only warn.
            Assert.Equal({"Informe um número", "Informe um número"}, Mensagens(Sub()
                                                                                  f.Button4.PerformClick()
                                                                                  f.Button5.PerformClick()
                                                                              End Sub))
        End Using
    End Sub

    <Fact>
    Public Sub ArredondamentoSegueONumeroEAUnidade()
        Using f As New EvreTro.F000NUMEROS
            f.Show()
            ' The label updates on each change of text or unit. 787 plus 5 % IVA is 826.35, which
            ' rounds down to 820 by tens and 800 by hundreds.
            f.textoNumeroPorArredondar.Text = "787"
            f.comboUnidadeArredondamento.SelectedItem = "Dezena"
            Assert.Equal("AOA 820,0000", f.Label5.Text)
            f.comboUnidadeArredondamento.SelectedItem = "Centena"
            Assert.Equal("AOA 800,0000", f.Label5.Text)
            ' 1000 plus 5 % is 1050: 1000 when rounded down to hundreds, 1050 when not rounded.
            f.textoNumeroPorArredondar.Text = "1000"
            Assert.Equal("AOA 1.000,0000", f.Label5.Text)
            f.comboUnidadeArredondamento.SelectedItem = "Nenhum"
            Assert.Equal("AOA 1.050,0000", f.Label5.Text)
            ' Text that is no number counts as 0.
            f.textoNumeroPorArredondar.Text = "-"
            Assert.Equal("AOA 0,0000", f.Label5.Text)
        End Using
    End Sub

End Class
