''' <summary>
''' Registers a licence through the remote licence server (MySQL) first: only a licence the
''' server accepts goes on to be opened with the typed key and stored as FrmRegistoDeLicenca does.
''' </summary>
Public Class FrmRegistoDeLicencaMYSQl

    Protected Overrides Sub REGISTAR()
        If ServidorDeLicencasMySql.ACEITA(textoLicencaCodificadaNova.Text, rodapeCodigoModuloInformado.Text) Then
            MyBase.REGISTAR()
        Else
            MessageBox.Show("O servidor de licenças (MySQL) não aceitou esta licença. A licença não foi registada.", "Licença", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
