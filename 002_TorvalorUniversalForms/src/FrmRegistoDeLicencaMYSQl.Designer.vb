<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistoDeLicencaMYSQl
    Inherits FrmRegistoDeLicenca

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "FrmRegistoDeLicencaMYSQl"
        Me.Text = "Registo de licença no servidor (MySQL)"
        Me.ResumeLayout(False)
    End Sub
End Class
