<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRecuperarSenha
    Inherits FrmCambioDeSenha

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rodapeNomeDeUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstamosEmTeste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SuspendLayout()
        '
        'legendaSegredo
        '
        Me.legendaSegredo.Text = "Palavra de recuperação:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeNomeDeUsuario, Me.rodapeEstamosEmTeste})
        '
        'rodapeNomeDeUsuario
        '
        Me.rodapeNomeDeUsuario.Name = "rodapeNomeDeUsuario"
        Me.rodapeNomeDeUsuario.Text = "Vazio"
        '
        'rodapeEstamosEmTeste
        '
        Me.rodapeEstamosEmTeste.Name = "rodapeEstamosEmTeste"
        Me.rodapeEstamosEmTeste.Text = "False"
        '
        'FrmRecuperarSenha
        '
        Me.Name = "FrmRecuperarSenha"
        Me.Text = "Recuperar senha"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents rodapeNomeDeUsuario As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeEstamosEmTeste As System.Windows.Forms.ToolStripStatusLabel
End Class
