<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUnivDoisAtributoString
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
        Me.tabelaDados = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.legendaChave = New System.Windows.Forms.Label()
        Me.textoChave = New System.Windows.Forms.TextBox()
        Me.legendaValor = New System.Windows.Forms.Label()
        Me.textoValor = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.botaoNovo = New System.Windows.Forms.Button()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.botaoEliminar = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeTabela = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeCampoChave = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.tabelaDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabelaDados
        '
        Me.tabelaDados.AllowUserToAddRows = False
        Me.tabelaDados.AllowUserToDeleteRows = False
        Me.tabelaDados.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabelaDados.BackgroundColor = System.Drawing.Color.White
        Me.tabelaDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaDados.Name = "tabelaDados"
        Me.tabelaDados.ReadOnly = True
        Me.tabelaDados.RowHeadersVisible = False
        Me.tabelaDados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaDados.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.legendaChave)
        Me.Panel1.Controls.Add(Me.textoChave)
        Me.Panel1.Controls.Add(Me.legendaValor)
        Me.Panel1.Controls.Add(Me.textoValor)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 76)
        Me.Panel1.TabIndex = 0
        '
        'legendaChave
        '
        Me.legendaChave.AutoSize = True
        Me.legendaChave.Location = New System.Drawing.Point(12, 12)
        Me.legendaChave.Name = "legendaChave"
        Me.legendaChave.Text = "Código:"
        '
        'textoChave
        '
        Me.textoChave.Location = New System.Drawing.Point(200, 9)
        Me.textoChave.Name = "textoChave"
        Me.textoChave.Size = New System.Drawing.Size(200, 20)
        Me.textoChave.TabIndex = 0
        '
        'legendaValor
        '
        Me.legendaValor.AutoSize = True
        Me.legendaValor.Location = New System.Drawing.Point(12, 44)
        Me.legendaValor.Name = "legendaValor"
        Me.legendaValor.Text = "Designação:"
        '
        'textoValor
        '
        Me.textoValor.Location = New System.Drawing.Point(200, 41)
        Me.textoValor.Name = "textoValor"
        Me.textoValor.Size = New System.Drawing.Size(380, 20)
        Me.textoValor.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.botaoNovo)
        Me.Panel2.Controls.Add(Me.botaoGravar)
        Me.Panel2.Controls.Add(Me.botaoEliminar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 44)
        Me.Panel2.TabIndex = 3
        '
        'botaoNovo
        '
        Me.botaoNovo.Location = New System.Drawing.Point(12, 8)
        Me.botaoNovo.Name = "botaoNovo"
        Me.botaoNovo.Size = New System.Drawing.Size(100, 28)
        Me.botaoNovo.Text = "Novo"
        '
        'botaoGravar
        '
        Me.botaoGravar.Location = New System.Drawing.Point(118, 8)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(100, 28)
        Me.botaoGravar.Text = "Gravar"
        '
        'botaoEliminar
        '
        Me.botaoEliminar.Location = New System.Drawing.Point(224, 8)
        Me.botaoEliminar.Name = "botaoEliminar"
        Me.botaoEliminar.Size = New System.Drawing.Size(100, 28)
        Me.botaoEliminar.Text = "Eliminar"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeStringDeConexao, Me.rodapeNomeTabela, Me.rodapeNomeCampoChave})
        Me.StatusStrip1.Name = "StatusStrip1"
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
        'rodapeNomeTabela
        '
        Me.rodapeNomeTabela.Name = "rodapeNomeTabela"
        Me.rodapeNomeTabela.Text = "Vazio"
        '
        'rodapeNomeCampoChave
        '
        Me.rodapeNomeCampoChave.Name = "rodapeNomeCampoChave"
        Me.rodapeNomeCampoChave.Text = "Vazio"
        '
        'FrmUnivDoisAtributoString
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(600, 420)
        Me.Controls.Add(Me.tabelaDados)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrmUnivDoisAtributoString"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabela de dois atributos"
        CType(Me.tabelaDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabelaDados As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents legendaChave As System.Windows.Forms.Label
    Friend WithEvents textoChave As System.Windows.Forms.TextBox
    Friend WithEvents legendaValor As System.Windows.Forms.Label
    Friend WithEvents textoValor As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents botaoNovo As System.Windows.Forms.Button
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents botaoEliminar As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeNomeTabela As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeNomeCampoChave As System.Windows.Forms.ToolStripStatusLabel
End Class
