<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMensagemNotificacao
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
        Me.components = New System.ComponentModel.Container()
        Me.legendaTitulo = New System.Windows.Forms.Label()
        Me.legendaMensagem = New System.Windows.Forms.Label()
        Me.legendaRodape = New System.Windows.Forms.Label()
        Me.relogio = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.rodapeTempoDeDuracao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapemensagem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTitulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeRodape = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMostrarBoradaEN = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstamosEmTesteEN = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'legendaTitulo
        '
        Me.legendaTitulo.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.legendaTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaTitulo.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTitulo.ForeColor = System.Drawing.Color.White
        Me.legendaTitulo.Name = "legendaTitulo"
        Me.legendaTitulo.Size = New System.Drawing.Size(420, 36)
        Me.legendaTitulo.Text = "Título"
        Me.legendaTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaMensagem
        '
        Me.legendaMensagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaMensagem.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMensagem.Name = "legendaMensagem"
        Me.legendaMensagem.Text = "Mensagem"
        Me.legendaMensagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaRodape
        '
        Me.legendaRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaRodape.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaRodape.ForeColor = System.Drawing.Color.Gray
        Me.legendaRodape.Name = "legendaRodape"
        Me.legendaRodape.Size = New System.Drawing.Size(420, 24)
        Me.legendaRodape.Text = "Rodapé"
        Me.legendaRodape.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'relogio
        '
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeTempoDeDuracao, Me.rodapemensagem, Me.rodapeTitulo, Me.rodapeRodape, Me.rodapeMostrarBoradaEN, Me.rodapeEstamosEmTesteEN})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'rodapeTempoDeDuracao
        '
        Me.rodapeTempoDeDuracao.Name = "rodapeTempoDeDuracao"
        Me.rodapeTempoDeDuracao.Text = "3"
        '
        'rodapemensagem
        '
        Me.rodapemensagem.Name = "rodapemensagem"
        Me.rodapemensagem.Text = "Vazio"
        '
        'rodapeTitulo
        '
        Me.rodapeTitulo.Name = "rodapeTitulo"
        Me.rodapeTitulo.Text = "Vazio"
        '
        'rodapeRodape
        '
        Me.rodapeRodape.Name = "rodapeRodape"
        Me.rodapeRodape.Text = "Vazio"
        '
        'rodapeMostrarBoradaEN
        '
        Me.rodapeMostrarBoradaEN.Name = "rodapeMostrarBoradaEN"
        Me.rodapeMostrarBoradaEN.Text = "False"
        '
        'rodapeEstamosEmTesteEN
        '
        Me.rodapeEstamosEmTesteEN.Name = "rodapeEstamosEmTesteEN"
        Me.rodapeEstamosEmTesteEN.Text = "False"
        '
        'FrmMensagemNotificacao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 160)
        Me.Controls.Add(Me.legendaMensagem)
        Me.Controls.Add(Me.legendaRodape)
        Me.Controls.Add(Me.legendaTitulo)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmMensagemNotificacao"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Notificação"
        Me.TopMost = True
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents legendaTitulo As System.Windows.Forms.Label
    Friend WithEvents legendaMensagem As System.Windows.Forms.Label
    Friend WithEvents legendaRodape As System.Windows.Forms.Label
    Friend WithEvents relogio As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents rodapeTempoDeDuracao As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapemensagem As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeTitulo As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeRodape As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeMostrarBoradaEN As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeEstamosEmTesteEN As System.Windows.Forms.ToolStripStatusLabel
End Class
