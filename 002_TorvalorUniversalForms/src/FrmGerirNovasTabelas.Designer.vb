<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGerirNovasTabelas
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
        Me.listaTabelas = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoNomeTabela = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoChavePrimaria = New System.Windows.Forms.TextBox()
        Me.botaoCriar = New System.Windows.Forms.Button()
        Me.tabelaColunas = New System.Windows.Forms.DataGridView()
        Me.colunaNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colunaObrigatorio = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        CType(Me.tabelaColunas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'listaTabelas
        '
        Me.listaTabelas.Dock = System.Windows.Forms.DockStyle.Left
        Me.listaTabelas.Name = "listaTabelas"
        Me.listaTabelas.Size = New System.Drawing.Size(220, 380)
        Me.listaTabelas.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.textoNomeTabela)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.textoChavePrimaria)
        Me.Panel1.Controls.Add(Me.botaoCriar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 70)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nova tabela:"
        '
        'textoNomeTabela
        '
        Me.textoNomeTabela.Location = New System.Drawing.Point(110, 12)
        Me.textoNomeTabela.Name = "textoNomeTabela"
        Me.textoNomeTabela.Size = New System.Drawing.Size(170, 20)
        Me.textoNomeTabela.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Chave primária:"
        '
        'textoChavePrimaria
        '
        Me.textoChavePrimaria.Location = New System.Drawing.Point(110, 39)
        Me.textoChavePrimaria.Name = "textoChavePrimaria"
        Me.textoChavePrimaria.Size = New System.Drawing.Size(170, 20)
        Me.textoChavePrimaria.TabIndex = 1
        '
        'botaoCriar
        '
        Me.botaoCriar.Location = New System.Drawing.Point(295, 12)
        Me.botaoCriar.Name = "botaoCriar"
        Me.botaoCriar.Size = New System.Drawing.Size(110, 47)
        Me.botaoCriar.TabIndex = 2
        Me.botaoCriar.Text = "Criar tabela"
        Me.botaoCriar.UseVisualStyleBackColor = True
        '
        'tabelaColunas
        '
        Me.tabelaColunas.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabelaColunas.BackgroundColor = System.Drawing.Color.White
        Me.tabelaColunas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colunaNome, Me.colunaTipo, Me.colunaObrigatorio})
        Me.tabelaColunas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaColunas.Name = "tabelaColunas"
        Me.tabelaColunas.TabIndex = 2
        '
        'colunaNome
        '
        Me.colunaNome.HeaderText = "Coluna"
        Me.colunaNome.Name = "colunaNome"
        '
        'colunaTipo
        '
        Me.colunaTipo.HeaderText = "Tipo (ex.: TEXT(50), DOUBLE)"
        Me.colunaTipo.Name = "colunaTipo"
        '
        'colunaObrigatorio
        '
        Me.colunaObrigatorio.HeaderText = "Obrigatória"
        Me.colunaObrigatorio.Name = "colunaObrigatorio"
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
        'FrmGerirNovasTabelas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 380)
        Me.Controls.Add(Me.tabelaColunas)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.listaTabelas)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrmGerirNovasTabelas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabelas do banco de dados"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.tabelaColunas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents listaTabelas As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoNomeTabela As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoChavePrimaria As System.Windows.Forms.TextBox
    Friend WithEvents botaoCriar As System.Windows.Forms.Button
    Friend WithEvents tabelaColunas As System.Windows.Forms.DataGridView
    Friend WithEvents colunaNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colunaObrigatorio As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
End Class
