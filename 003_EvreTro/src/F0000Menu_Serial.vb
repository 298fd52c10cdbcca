''' <summary>
''' On load, replaces everything in contentorSala with one new Fz03MenuLicencas docked to fill it.
''' </summary>
Public Class F0000MENU_SERIAL

    Private Sub F0000MENU_SERIAL_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        contentorSala.Controls.Clear()
        Dim f As New Fz03MenuLicencas
        f.Dock = DockStyle.Fill
        contentorSala.Controls.Add(f)
    End Sub
End Class
