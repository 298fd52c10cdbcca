<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMensagemDataRecuada
    Inherits FrmAviso

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "rodapeStringDeConexao", .Text = "Vazio"}
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeStringDeConexao})
        Me.Name = "FrmMensagemDataRecuada"
        Me.Text = "Data do computador recuada"
    End Sub
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
End Class
