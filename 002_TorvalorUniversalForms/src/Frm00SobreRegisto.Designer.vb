<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm00SobreRegisto
    Inherits FrmAviso

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rodapeCodigoModuloModulo = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "rodapeCodigoModuloModulo", .Text = "Vazio"}
        Me.rodapeNifDoCliente = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "rodapeNifDoCliente", .Text = "Vazio"}
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "rodapeStringDeConexao", .Text = "Vazio"}
        Me.rodapeStringDasLicencas = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "rodapeStringDasLicencas", .Text = "Vazio"}
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoModuloModulo, Me.rodapeNifDoCliente, Me.rodapeStringDeConexao, Me.rodapeStringDasLicencas})
        Me.Name = "Frm00SobreRegisto"
        Me.Text = "Sobre o registo"
    End Sub
    Public WithEvents rodapeCodigoModuloModulo As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeNifDoCliente As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDasLicencas As System.Windows.Forms.ToolStripStatusLabel
End Class
