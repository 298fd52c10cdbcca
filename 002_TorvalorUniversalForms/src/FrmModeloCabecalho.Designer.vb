<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModeloCabecalho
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
        Me.textoCabecalhoA = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoCabecalhoB = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoCabecalhoC = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoCabecalhoD = New System.Windows.Forms.TextBox()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.tabelaCabecalhos = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        CType(Me.tabelaCabecalhos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.textoCabecalhoA)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.textoCabecalhoB)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.textoCabecalhoC)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.textoCabecalhoD)
        Me.Panel1.Controls.Add(Me.botaoGravar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 128)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Linha 1:"
        '
        'textoCabecalhoA
        '
        Me.textoCabecalhoA.Location = New System.Drawing.Point(110, 12)
        Me.textoCabecalhoA.Name = "textoCabecalhoA"
        Me.textoCabecalhoA.Size = New System.Drawing.Size(340, 20)
        Me.textoCabecalhoA.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Linha 2:"
        '
        'textoCabecalhoB
        '
        Me.textoCabecalhoB.Location = New System.Drawing.Point(110, 39)
        Me.textoCabecalhoB.Name = "textoCabecalhoB"
        Me.textoCabecalhoB.Size = New System.Drawing.Size(340, 20)
        Me.textoCabecalhoB.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Linha 3:"
        '
        'textoCabecalhoC
        '
        Me.textoCabecalhoC.Location = New System.Drawing.Point(110, 66)
        Me.textoCabecalhoC.Name = "textoCabecalhoC"
        Me.textoCabecalhoC.Size = New System.Drawing.Size(340, 20)
        Me.textoCabecalhoC.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Linha 4:"
        '
        'textoCabecalhoD
        '
        Me.textoCabecalhoD.Location = New System.Drawing.Point(110, 93)
        Me.textoCabecalhoD.Name = "textoCabecalhoD"
        Me.textoCabecalhoD.Size = New System.Drawing.Size(340, 20)
        Me.textoCabecalhoD.TabIndex = 3
        '
        'botaoGravar
        '
        Me.botaoGravar.Location = New System.Drawing.Point(470, 10)
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(110, 30)
        Me.botaoGravar.TabIndex = 4
        Me.botaoGravar.Text = "Gravar"
        Me.botaoGravar.UseVisualStyleBackColor = True
        '
        'tabelaCabecalhos
        '
        Me.tabelaCabecalhos.AllowUserToAddRows = False
        Me.tabelaCabecalhos.AllowUserToDeleteRows = False
        Me.tabelaCabecalhos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabelaCabecalhos.BackgroundColor = System.Drawing.Color.White
        Me.tabelaCabecalhos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaCabecalhos.Name = "tabelaCabecalhos"
        Me.tabelaCabecalhos.ReadOnly = True
        Me.tabelaCabecalhos.RowHeadersVisible = False
        Me.tabelaCabecalhos.TabIndex = 5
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
        'FrmModeloCabecalho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 360)
        Me.Controls.Add(Me.tabelaCabecalhos)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrmModeloCabecalho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modelo de cabeçalho dos documentos"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.tabelaCabecalhos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoCabecalhoA As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoCabecalhoB As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoCabecalhoC As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoCabecalhoD As System.Windows.Forms.TextBox
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents tabelaCabecalhos As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
End Class
