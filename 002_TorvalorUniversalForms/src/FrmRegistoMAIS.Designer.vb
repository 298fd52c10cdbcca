<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistoMAIS
    Inherits FrmRegistoDeLicenca

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoChavePublica = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(590, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Chave pública (PEM):"
        '
        'textoChavePublica
        '
        Me.textoChavePublica.Location = New System.Drawing.Point(590, 118)
        Me.textoChavePublica.Multiline = True
        Me.textoChavePublica.Name = "textoChavePublica"
        Me.textoChavePublica.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textoChavePublica.Size = New System.Drawing.Size(560, 120)
        Me.textoChavePublica.TabIndex = 3
        '
        'FrmRegistoMAIS
        '
        Me.ClientSize = New System.Drawing.Size(1162, 310)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textoChavePublica)
        Me.Name = "FrmRegistoMAIS"
        Me.Text = "Registo de mais uma licença"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents textoChavePublica As System.Windows.Forms.TextBox
End Class
