<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDireitosDoUsuario
    Inherits FrmDIreitosDaCategoria

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboUtilizador = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(500, 20)
        Me.Label1.Text = "Utilizador:"
        '
        'comboUtilizador
        '
        Me.comboUtilizador.Dock = System.Windows.Forms.DockStyle.Top
        Me.comboUtilizador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboUtilizador.Name = "comboUtilizador"
        Me.comboUtilizador.TabIndex = 2
        '
        'FrmDireitosDoUsuario
        '
        Me.Controls.Add(Me.comboUtilizador)
        Me.Controls.Add(Me.Label1)
        Me.Name = "FrmDireitosDoUsuario"
        Me.Text = "Direitos do utilizador"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboUtilizador As System.Windows.Forms.ComboBox
End Class
