' Exercises the shared conversion methods of EnderecoAGT from a Windows form. Address text boxes,
' or a fixed sample object, are turned into XML in textoEnderecoXML, and that XML can be read back
' into the boxes or summarised in a message box. A two-item sample list is serialised into
' textoListaDeEnderecos, and that text can then be parsed into a list bound to the grid. The two
' XML text boxes are the only state passed between handlers.
Imports Torvalor

Public Class FrmEnderecoXML

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim m As New EnderecoAGT
        ' Arguments are positional, so their order must match the method's parameters; the fourth
        ' slot always gets an empty string rather than a form field.
        Dim r = EnderecoAGT.CRIAR_ENDERECO_XML_A_PARTIR_DOS_ATRIBUTOS(textoPorta.Text, textoRua.Text, textoCidade.Text, "", textoMunicipio.Text, textoProvincia.Text, textoPais.Text, textoBairro.Text, textoReferencia.Text)

        textoEnderecoXML.Text = r
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Clears only the eight field boxes; the XML box is left intact and is cleared separately
        ' by Button5.
        textoPais.Text = ""
        textoProvincia.Text = ""
        textoMunicipio.Text = ""
        textoCidade.Text = ""
        textoBairro.Text = ""
        textoRua.Text = ""
        textoPorta.Text = ""
        textoReferencia.Text = ""
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim m As New EnderecoAGT
        ' The returned object replaces the new instance; CodigoPais and CodigoPostal are not shown
        ' in any box.
        m = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(textoEnderecoXML.Text)
        textoPais.Text = m.NomePais
        textoProvincia.Text = m.Provincia
        textoMunicipio.Text = m.Municipio
        textoCidade.Text = m.Cidade
        textoBairro.Text = m.Bairro
        textoRua.Text = m.Rua
        textoPorta.Text = m.Porta
        textoReferencia.Text = m.Referecia
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim m As New EnderecoAGT
        Dim f As New EnderecoAGT

        ' Fixed sample values, ignoring the form; the result lands in textoEnderecoXML, where
        ' Button3 and LinkLabel1 can read it.
        f.CodigoPais = "AO"
        f.NomePais = "Angola"
        f.Provincia = "Luanda"
        f.Municipio = "Uíge"
        f.Cidade = "Carmona"
        f.Bairro = "Candombe Velho"
        f.Rua = "Jamaica"
        f.Porta = "002"
        f.Referecia = "Juntos das bombas"
        f.CodigoPostal = "xxx"

        Dim a = EnderecoAGT.CRIAR_ENDERECO_XML_A_PARTIR_Da_classe(f)

        textoEnderecoXML.Text = a
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        textoEnderecoXML.Text = ""
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim a As Object = textoEnderecoXML.Text
        Dim b As String = EnderecoAGT.CONVERTER_DE_XML_PARA_CABECALHO_DO_RELATORIO(a)

        MessageBox.Show(b)

    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Only door, street, city and reference feed the detailed address; the other fields are
        ' ignored.
        Dim r As String = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(textoPorta.Text, textoRua.Text, textoCidade.Text, textoReferencia.Text)
        MessageBox.Show(r)
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim Lista = New List(Of EnderecoAGT)
        Dim f As New EnderecoAGT

        f.CodigoPais = "AO"
        f.NomePais = "Angola"
        f.Provincia = "Luanda"
        f.Municipio = "Uíge"
        f.Cidade = "Carmona"
        f.Bairro = "Candombe Velho"
        f.Rua = "Jamaica"
        f.Porta = "002"
        f.Referecia = "Juntos das bombas"
        f.CodigoPostal = "xxx"

        ' The same instance is added twice, so the list holds two references to one object and
        ' yields two identical entries.
        Lista.Add(f)
        Lista.Add(f)

        Dim a = EnderecoAGT.CONVERTER_DE_LISTA_AGT_PARA_XML(Lista).ToString

        textoListaDeEnderecos.Text = a

    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Dim Lista = New List(Of EnderecoAGT)

        ' Whatever text is currently in textoListaDeEnderecos is parsed, including manual edits
        ' made after LinkLabel3 filled it.
        Lista = EnderecoAGT.CONVERTER_DE_XML_PARA_LISTA_AGT(textoListaDeEnderecos.Text)
        DataGridView1.DataSource = Lista

    End Sub
End Class
