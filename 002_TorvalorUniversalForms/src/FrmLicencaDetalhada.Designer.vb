<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLicencaDetalhada
    Inherits FrmAviso

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RODAPEcODIGOmODULO = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "RODAPEcODIGOmODULO", .Text = "Vazio"}
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel() With {.Name = "rodapeStringDeConexao", .Text = "Vazio"}
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RODAPEcODIGOmODULO, Me.rodapeStringDeConexao})
        Me.Name = "FrmLicencaDetalhada"
        Me.Text = "Detalhes da licença"
    End Sub
    Public WithEvents RODAPEcODIGOmODULO As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
End Class
