<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCambioDeSenha
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.legendaUtilizador = New System.Windows.Forms.Label()
        Me.legendaSegredo = New System.Windows.Forms.Label()
        Me.textoSegredo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoNovaSenha = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoConfirmarSenha = New System.Windows.Forms.TextBox()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodaoeNomeDeUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'legendaUtilizador
        '
        Me.legendaUtilizador.AutoSize = True
        Me.legendaUtilizador.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.legendaUtilizador.Location = New System.Drawing.Point(12, 12)
        Me.legendaUtilizador.Name = "legendaUtilizador"
        Me.legendaUtilizador.Text = "Utilizador:"
        '
        'legendaSegredo
        '
        Me.legendaSegredo.AutoSize = True
        Me.legendaSegredo.Location = New System.Drawing.Point(12, 44)
        Me.legendaSegredo.Name = "legendaSegredo"
        Me.legendaSegredo.Text = "Senha actual:"
        '
        'textoSegredo
        '
        Me.textoSegredo.Location = New System.Drawing.Point(170, 41)
        Me.textoSegredo.Name = "textoSegredo"
        Me.textoSegredo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textoSegredo.Size = New System.Drawing.Size(200, 20)
        Me.textoSegredo.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Nova senha:"
        '
        'textoNovaSenha
        '
        Me.textoNovaSenha.Location = New System.Drawing.Point(170, 71)
        Me.textoNovaSenha.Name = "textoNovaSenha"
        Me.textoNovaSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textoNovaSenha.Size = New System.Drawing.Size(200, 20)
        Me.textoNovaSenha.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Confirmar a nova senha:"
        '
        'textoConfirmarSenha
        '
        Me.textoConfirmarSenha.Location = New System.Drawing.Point(170, 101)
        Me.textoConfirmarSenha.Name = "textoConfirmarSenha"
        Me.textoConfirmarSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.textoConfirmarSenha.Size = New System.Drawing.Size(200, 20)
        Me.textoConfirmarSenha.TabIndex = 2
        '
        'botaoGravar
        '
        Me.botaoGravar.Location = New System.Drawing.Point(170, 134)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(200, 28)
        Me.botaoGravar.TabIndex = 3
        Me.botaoGravar.Text = "Gravar"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeStringDeConexao, Me.rodaoeNomeDeUsuario})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'rodapeStringDeConexao
        '
        Me.rodapeStringDeConexao.Name = "rodapeStringDeConexao"
        Me.rodapeStringDeConexao.Text = "Vazio"
        '
        'rodaoeNomeDeUsuario
        '
        Me.rodaoeNomeDeUsuario.Name = "rodaoeNomeDeUsuario"
        Me.rodaoeNomeDeUsuario.Text = "Vazio"
        '
        'FrmCambioDeSenha
        '
        Me.AcceptButton = Me.botaoGravar
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(390, 200)
        Me.Controls.Add(Me.legendaUtilizador)
        Me.Controls.Add(Me.legendaSegredo)
        Me.Controls.Add(Me.textoSegredo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoNovaSenha)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textoConfirmarSenha)
        Me.Controls.Add(Me.botaoGravar)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmCambioDeSenha"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mudar a senha"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents legendaUtilizador As System.Windows.Forms.Label
    Friend WithEvents legendaSegredo As System.Windows.Forms.Label
    Friend WithEvents textoSegredo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoNovaSenha As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoConfirmarSenha As System.Windows.Forms.TextBox
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodaoeNomeDeUsuario As System.Windows.Forms.ToolStripStatusLabel
End Class
