<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTesteDeDireitos
    Inherits FrmDIreitosSeleccionados

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoCodigoDireito = New System.Windows.Forms.TextBox()
        Me.botaoTestar = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(500, 20)
        Me.Label2.Text = "Direito:"
        '
        'textoCodigoDireito
        '
        Me.textoCodigoDireito.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.textoCodigoDireito.Name = "textoCodigoDireito"
        Me.textoCodigoDireito.TabIndex = 3
        '
        'botaoTestar
        '
        Me.botaoTestar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoTestar.Name = "botaoTestar"
        Me.botaoTestar.Size = New System.Drawing.Size(500, 32)
        Me.botaoTestar.TabIndex = 4
        Me.botaoTestar.Text = "Testar"
        '
        'FrmTesteDeDireitos
        '
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoCodigoDireito)
        Me.Controls.Add(Me.botaoTestar)
        Me.Name = "FrmTesteDeDireitos"
        Me.Text = "Teste de direitos"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoCodigoDireito As System.Windows.Forms.TextBox
    Friend WithEvents botaoTestar As System.Windows.Forms.Button
End Class
