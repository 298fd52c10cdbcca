<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChefeAssinante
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoNomeDoChefe = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoCargoDoChefe = New System.Windows.Forms.TextBox()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.tabelaChefes = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        CType(Me.tabelaChefes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.textoNomeDoChefe)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.textoCargoDoChefe)
        Me.Panel1.Controls.Add(Me.botaoGravar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 74)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nome do chefe:"
        '
        'textoNomeDoChefe
        '
        Me.textoNomeDoChefe.Location = New System.Drawing.Point(110, 12)
        Me.textoNomeDoChefe.Name = "textoNomeDoChefe"
        Me.textoNomeDoChefe.Size = New System.Drawing.Size(340, 20)
        Me.textoNomeDoChefe.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Cargo:"
        '
        'textoCargoDoChefe
        '
        Me.textoCargoDoChefe.Location = New System.Drawing.Point(110, 39)
        Me.textoCargoDoChefe.Name = "textoCargoDoChefe"
        Me.textoCargoDoChefe.Size = New System.Drawing.Size(340, 20)
        Me.textoCargoDoChefe.TabIndex = 1
        '
        'botaoGravar
        '
        Me.botaoGravar.Location = New System.Drawing.Point(470, 10)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(110, 30)
        Me.botaoGravar.TabIndex = 2
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.UseVisualStyleBackColor = True
        '
        'tabelaChefes
        '
        Me.tabelaChefes.AllowUserToAddRows = False
        Me.tabelaChefes.AllowUserToDeleteRows = False
        Me.tabelaChefes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabelaChefes.BackgroundColor = System.Drawing.Color.White
        Me.tabelaChefes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaChefes.Name = "tabelaChefes"
        Me.tabelaChefes.ReadOnly = True
        Me.tabelaChefes.RowHeadersVisible = False
        Me.tabelaChefes.TabIndex = 3
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeStringDeConexao})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "Conexão: "
        '
        'rodapeStringDeConexao
        '
        Me.rodapeStringDeConexao.Name = "rodapeStringDeConexao"
        Me.rodapeStringDeConexao.Text = "Vazio"
        '
        'FrmChefeAssinante
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 360)
        Me.Controls.Add(Me.tabelaChefes)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrmChefeAssinante"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chefe que assina os documentos"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.tabelaChefes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoNomeDoChefe As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoCargoDoChefe As System.Windows.Forms.TextBox
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents tabelaChefes As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
End Class
