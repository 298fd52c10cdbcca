<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfigurarUtilizadorInicio
    Inherits FrmCambioDeSenha

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoNomeCompleto = New System.Windows.Forms.TextBox()
        Me.rodapeEstamosEmTeste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Nome completo:"
        '
        'textoNomeCompleto
        '
        Me.textoNomeCompleto.Location = New System.Drawing.Point(170, 41)
        Me.textoNomeCompleto.Name = "textoNomeCompleto"
        Me.textoNomeCompleto.Size = New System.Drawing.Size(200, 20)
        Me.textoNomeCompleto.TabIndex = 0
        '
        'legendaSegredo
        '
        Me.legendaSegredo.Location = New System.Drawing.Point(12, 134)
        Me.legendaSegredo.Text = "Palavra de recuperação:"
        '
        'textoSegredo
        '
        Me.textoSegredo.Location = New System.Drawing.Point(170, 131)
        Me.textoSegredo.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Text = "Senha:"
        '
        'Label3
        '
        Me.Label3.Text = "Confirmar a senha:"
        '
        'botaoGravar
        '
        Me.botaoGravar.Location = New System.Drawing.Point(170, 164)
        Me.botaoGravar.TabIndex = 4
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeEstamosEmTeste})
        '
        'rodapeEstamosEmTeste
        '
        Me.rodapeEstamosEmTeste.Name = "rodapeEstamosEmTeste"
        Me.rodapeEstamosEmTeste.Text = "False"
        '
        'FrmConfigurarUtilizadorInicio
        '
        Me.ClientSize = New System.Drawing.Size(390, 230)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textoNomeCompleto)
        Me.Name = "FrmConfigurarUtilizadorInicio"
        Me.Text = "Dados do utilizador"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoNomeCompleto As System.Windows.Forms.TextBox
    Public WithEvents rodapeEstamosEmTeste As System.Windows.Forms.ToolStripStatusLabel
End Class
