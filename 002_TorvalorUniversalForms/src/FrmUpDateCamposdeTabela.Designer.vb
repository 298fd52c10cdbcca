<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUpDateCamposdeTabela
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
        Me.textoTabela = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoCampo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoValor = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoTabelaPai = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoCampoPai = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.botaoAlargarSerieSo = New System.Windows.Forms.Button()
        Me.botaoRemoverRelacaoSerie = New System.Windows.Forms.Button()
        Me.botaoAlargarSerie = New System.Windows.Forms.Button()
        Me.botaoDoubleSemVerificacao = New System.Windows.Forms.Button()
        Me.botaoDoubleComVerificacao = New System.Windows.Forms.Button()
        Me.botaoPreencherVazios = New System.Windows.Forms.Button()
        Me.botaoPreencherTudo = New System.Windows.Forms.Button()
        Me.botaoActivarIsencoes = New System.Windows.Forms.Button()
        Me.botaoCriarChave = New System.Windows.Forms.Button()
        Me.botaoNomeDoMomento = New System.Windows.Forms.Button()
        Me.botaoCodigoDoMomento = New System.Windows.Forms.Button()
        Me.botaoClientesCorrige = New System.Windows.Forms.Button()
        Me.botaoClientesInconsistentes = New System.Windows.Forms.Button()
        Me.botaoFornecedoresInconsistentes = New System.Windows.Forms.Button()
        Me.botaoUtilizadoresInconsistentes = New System.Windows.Forms.Button()
        Me.botaoProdutosInconsistentes = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.textoTabela)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.textoCampo)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.textoValor)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.textoTabelaPai)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.textoCampoPai)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 150)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Tabela:"
        '
        'textoTabela
        '
        Me.textoTabela.Location = New System.Drawing.Point(100, 12)
        Me.textoTabela.Name = "textoTabela"
        Me.textoTabela.Size = New System.Drawing.Size(300, 20)
        Me.textoTabela.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Campo:"
        '
        'textoCampo
        '
        Me.textoCampo.Location = New System.Drawing.Point(100, 39)
        Me.textoCampo.Name = "textoCampo"
        Me.textoCampo.Size = New System.Drawing.Size(300, 20)
        Me.textoCampo.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Valor:"
        '
        'textoValor
        '
        Me.textoValor.Location = New System.Drawing.Point(100, 66)
        Me.textoValor.Name = "textoValor"
        Me.textoValor.Size = New System.Drawing.Size(300, 20)
        Me.textoValor.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Tabela pai:"
        '
        'textoTabelaPai
        '
        Me.textoTabelaPai.Location = New System.Drawing.Point(100, 93)
        Me.textoTabelaPai.Name = "textoTabelaPai"
        Me.textoTabelaPai.Size = New System.Drawing.Size(300, 20)
        Me.textoTabelaPai.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Campo pai:"
        '
        'textoCampoPai
        '
        Me.textoCampoPai.Location = New System.Drawing.Point(100, 120)
        Me.textoCampoPai.Name = "textoCampoPai"
        Me.textoCampoPai.Size = New System.Drawing.Size(300, 20)
        Me.textoCampoPai.TabIndex = 4
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoAlargarSerieSo)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoRemoverRelacaoSerie)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoAlargarSerie)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoDoubleSemVerificacao)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoDoubleComVerificacao)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoPreencherVazios)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoPreencherTudo)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoActivarIsencoes)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoCriarChave)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoNomeDoMomento)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoCodigoDoMomento)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoClientesCorrige)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoClientesInconsistentes)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoFornecedoresInconsistentes)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoUtilizadoresInconsistentes)
        Me.FlowLayoutPanel1.Controls.Add(Me.botaoProdutosInconsistentes)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(8)
        '
        'botaoAlargarSerieSo
        '
        Me.botaoAlargarSerieSo.Name = "botaoAlargarSerieSo"
        Me.botaoAlargarSerieSo.Size = New System.Drawing.Size(220, 34)
        Me.botaoAlargarSerieSo.TabIndex = 5
        Me.botaoAlargarSerieSo.Text = "Alargar a série (só a coluna)"
        '
        'botaoRemoverRelacaoSerie
        '
        Me.botaoRemoverRelacaoSerie.Name = "botaoRemoverRelacaoSerie"
        Me.botaoRemoverRelacaoSerie.Size = New System.Drawing.Size(220, 34)
        Me.botaoRemoverRelacaoSerie.TabIndex = 6
        Me.botaoRemoverRelacaoSerie.Text = "Remover a relação da série"
        '
        'botaoAlargarSerie
        '
        Me.botaoAlargarSerie.Name = "botaoAlargarSerie"
        Me.botaoAlargarSerie.Size = New System.Drawing.Size(220, 34)
        Me.botaoAlargarSerie.TabIndex = 7
        Me.botaoAlargarSerie.Text = "Alargar a série e refazer a relação"
        '
        'botaoDoubleSemVerificacao
        '
        Me.botaoDoubleSemVerificacao.Name = "botaoDoubleSemVerificacao"
        Me.botaoDoubleSemVerificacao.Size = New System.Drawing.Size(220, 34)
        Me.botaoDoubleSemVerificacao.TabIndex = 8
        Me.botaoDoubleSemVerificacao.Text = "Campo para Double (sem verificação)"
        '
        'botaoDoubleComVerificacao
        '
        Me.botaoDoubleComVerificacao.Name = "botaoDoubleComVerificacao"
        Me.botaoDoubleComVerificacao.Size = New System.Drawing.Size(220, 34)
        Me.botaoDoubleComVerificacao.TabIndex = 9
        Me.botaoDoubleComVerificacao.Text = "Campo para Double (com verificação)"
        '
        'botaoPreencherVazios
        '
        Me.botaoPreencherVazios.Name = "botaoPreencherVazios"
        Me.botaoPreencherVazios.Size = New System.Drawing.Size(220, 34)
        Me.botaoPreencherVazios.TabIndex = 10
        Me.botaoPreencherVazios.Text = "Preencher os campos vazios"
        '
        'botaoPreencherTudo
        '
        Me.botaoPreencherTudo.Name = "botaoPreencherTudo"
        Me.botaoPreencherTudo.Size = New System.Drawing.Size(220, 34)
        Me.botaoPreencherTudo.TabIndex = 11
        Me.botaoPreencherTudo.Text = "Preencher a coluna toda"
        '
        'botaoActivarIsencoes
        '
        Me.botaoActivarIsencoes.Name = "botaoActivarIsencoes"
        Me.botaoActivarIsencoes.Size = New System.Drawing.Size(220, 34)
        Me.botaoActivarIsencoes.TabIndex = 12
        Me.botaoActivarIsencoes.Text = "Activar as isenções M00 e M04"
        '
        'botaoCriarChave
        '
        Me.botaoCriarChave.Name = "botaoCriarChave"
        Me.botaoCriarChave.Size = New System.Drawing.Size(220, 34)
        Me.botaoCriarChave.TabIndex = 13
        Me.botaoCriarChave.Text = "Criar a chave estrangeira"
        '
        'botaoNomeDoMomento
        '
        Me.botaoNomeDoMomento.Name = "botaoNomeDoMomento"
        Me.botaoNomeDoMomento.Size = New System.Drawing.Size(220, 34)
        Me.botaoNomeDoMomento.TabIndex = 14
        Me.botaoNomeDoMomento.Text = "Nome do momento = valor"
        '
        'botaoCodigoDoMomento
        '
        Me.botaoCodigoDoMomento.Name = "botaoCodigoDoMomento"
        Me.botaoCodigoDoMomento.Size = New System.Drawing.Size(220, 34)
        Me.botaoCodigoDoMomento.TabIndex = 15
        Me.botaoCodigoDoMomento.Text = "Código do momento = valor"
        '
        'botaoClientesCorrige
        '
        Me.botaoClientesCorrige.Name = "botaoClientesCorrige"
        Me.botaoClientesCorrige.Size = New System.Drawing.Size(220, 34)
        Me.botaoClientesCorrige.TabIndex = 16
        Me.botaoClientesCorrige.Text = "Corrigir clientes"
        '
        'botaoClientesInconsistentes
        '
        Me.botaoClientesInconsistentes.Name = "botaoClientesInconsistentes"
        Me.botaoClientesInconsistentes.Size = New System.Drawing.Size(220, 34)
        Me.botaoClientesInconsistentes.TabIndex = 17
        Me.botaoClientesInconsistentes.Text = "Clientes inconsistentes"
        '
        'botaoFornecedoresInconsistentes
        '
        Me.botaoFornecedoresInconsistentes.Name = "botaoFornecedoresInconsistentes"
        Me.botaoFornecedoresInconsistentes.Size = New System.Drawing.Size(220, 34)
        Me.botaoFornecedoresInconsistentes.TabIndex = 18
        Me.botaoFornecedoresInconsistentes.Text = "Fornecedores inconsistentes"
        '
        'botaoUtilizadoresInconsistentes
        '
        Me.botaoUtilizadoresInconsistentes.Name = "botaoUtilizadoresInconsistentes"
        Me.botaoUtilizadoresInconsistentes.Size = New System.Drawing.Size(220, 34)
        Me.botaoUtilizadoresInconsistentes.TabIndex = 19
        Me.botaoUtilizadoresInconsistentes.Text = "Utilizadores inconsistentes"
        '
        'botaoProdutosInconsistentes
        '
        Me.botaoProdutosInconsistentes.Name = "botaoProdutosInconsistentes"
        Me.botaoProdutosInconsistentes.Size = New System.Drawing.Size(220, 34)
        Me.botaoProdutosInconsistentes.TabIndex = 20
        Me.botaoProdutosInconsistentes.Text = "Produtos inconsistentes"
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
        'FrmUpDateCamposdeTabela
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 420)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrmUpDateCamposdeTabela"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actualizar campos de tabela"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoTabela As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoCampo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoValor As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoTabelaPai As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoCampoPai As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents botaoAlargarSerieSo As System.Windows.Forms.Button
    Friend WithEvents botaoRemoverRelacaoSerie As System.Windows.Forms.Button
    Friend WithEvents botaoAlargarSerie As System.Windows.Forms.Button
    Friend WithEvents botaoDoubleSemVerificacao As System.Windows.Forms.Button
    Friend WithEvents botaoDoubleComVerificacao As System.Windows.Forms.Button
    Friend WithEvents botaoPreencherVazios As System.Windows.Forms.Button
    Friend WithEvents botaoPreencherTudo As System.Windows.Forms.Button
    Friend WithEvents botaoActivarIsencoes As System.Windows.Forms.Button
    Friend WithEvents botaoCriarChave As System.Windows.Forms.Button
    Friend WithEvents botaoNomeDoMomento As System.Windows.Forms.Button
    Friend WithEvents botaoCodigoDoMomento As System.Windows.Forms.Button
    Friend WithEvents botaoClientesCorrige As System.Windows.Forms.Button
    Friend WithEvents botaoClientesInconsistentes As System.Windows.Forms.Button
    Friend WithEvents botaoFornecedoresInconsistentes As System.Windows.Forms.Button
    Friend WithEvents botaoUtilizadoresInconsistentes As System.Windows.Forms.Button
    Friend WithEvents botaoProdutosInconsistentes As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
End Class
