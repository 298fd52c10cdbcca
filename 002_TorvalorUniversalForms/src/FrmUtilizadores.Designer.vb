<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUtilizadores
    Inherits FrmUnivDoisAtributoString

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comboTipo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoSenha = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoPalavraDeRecuperacao = New System.Windows.Forms.TextBox()
        Me.rodapeEstamosEmTeste = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEntidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.comboTipo)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.textoSenha)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.textoPalavraDeRecuperacao)
        Me.Panel1.Size = New System.Drawing.Size(600, 162)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Tipo:"
        '
        'comboTipo
        '
        Me.comboTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTipo.Location = New System.Drawing.Point(200, 71)
        Me.comboTipo.Name = "comboTipo"
        Me.comboTipo.Size = New System.Drawing.Size(200, 21)
        Me.comboTipo.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Senha:"
        '
        'textoSenha
        '
        Me.textoSenha.Location = New System.Drawing.Point(200, 101)
        Me.textoSenha.Name = "textoSenha"
        Me.textoSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textoSenha.Size = New System.Drawing.Size(200, 20)
        Me.textoSenha.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Palavra de recuperação:"
        '
        'textoPalavraDeRecuperacao
        '
        Me.textoPalavraDeRecuperacao.Location = New System.Drawing.Point(200, 131)
        Me.textoPalavraDeRecuperacao.Name = "textoPalavraDeRecuperacao"
        Me.textoPalavraDeRecuperacao.Size = New System.Drawing.Size(200, 20)
        Me.textoPalavraDeRecuperacao.TabIndex = 4
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeEstamosEmTeste, Me.rodapeEntidade})
        '
        'rodapeEstamosEmTeste
        '
        Me.rodapeEstamosEmTeste.Name = "rodapeEstamosEmTeste"
        Me.rodapeEstamosEmTeste.Text = "False"
        '
        'rodapeEntidade
        '
        Me.rodapeEntidade.Name = "rodapeEntidade"
        Me.rodapeEntidade.Text = "Vazio"
        '
        'FrmUtilizadores
        '
        Me.ClientSize = New System.Drawing.Size(600, 460)
        Me.Name = "FrmUtilizadores"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comboTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoSenha As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoPalavraDeRecuperacao As System.Windows.Forms.TextBox
    Public WithEvents rodapeEstamosEmTeste As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeEntidade As System.Windows.Forms.ToolStripStatusLabel
End Class
