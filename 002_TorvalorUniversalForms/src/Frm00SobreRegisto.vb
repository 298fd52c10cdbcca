''' <summary>
''' About the registration: the licence notice of the module in rodapeCodigoModuloModulo for the
''' client's NIF, from rodapeStringDeConexao's database.
''' </summary>
Public Class Frm00SobreRegisto

    Private Sub Frm00SobreRegisto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Torvalor.LicencaControladorACC.APRESENTAR(rodapeStringDeConexao.Text, rodapeCodigoModuloModulo.Text, legendaTexto, False, "NIF " & rodapeNifDoCliente.Text)
    End Sub

End Class
