<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDIreitosDaCategoria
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
        Me.tabelaDireitos = New System.Windows.Forms.DataGridView()
        Me.legendaCategoria = New System.Windows.Forms.Label()
        Me.botaoGravar = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoria = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.tabelaDireitos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabelaDireitos
        '
        Me.tabelaDireitos.AllowUserToAddRows = False
        Me.tabelaDireitos.AllowUserToDeleteRows = False
        Me.tabelaDireitos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.tabelaDireitos.BackgroundColor = System.Drawing.Color.White
        Me.tabelaDireitos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaDireitos.Name = "tabelaDireitos"
        Me.tabelaDireitos.RowHeadersVisible = False
        Me.tabelaDireitos.TabIndex = 0
        '
        'legendaCategoria
        '
        Me.legendaCategoria.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaCategoria.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.legendaCategoria.Name = "legendaCategoria"
        Me.legendaCategoria.Size = New System.Drawing.Size(500, 36)
        Me.legendaCategoria.Text = "Categoria:"
        Me.legendaCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoGravar
        '
        Me.botaoGravar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botaoGravar.Name = "botaoGravar"
        Me.botaoGravar.Size = New System.Drawing.Size(500, 32)
        Me.botaoGravar.TabIndex = 1
        Me.botaoGravar.Text = "Gravar"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeStringDeConexao, Me.rodapeCodigoCategoria})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'rodapeStringDeConexao
        '
        Me.rodapeStringDeConexao.Name = "rodapeStringDeConexao"
        Me.rodapeStringDeConexao.Text = "Vazio"
        '
        'rodapeCodigoCategoria
        '
        Me.rodapeCodigoCategoria.Name = "rodapeCodigoCategoria"
        Me.rodapeCodigoCategoria.Text = "Vazio"
        '
        'FrmDIreitosDaCategoria
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(500, 400)
        Me.Controls.Add(Me.tabelaDireitos)
        Me.Controls.Add(Me.legendaCategoria)
        Me.Controls.Add(Me.botaoGravar)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrmDIreitosDaCategoria"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Direitos da categoria"
        CType(Me.tabelaDireitos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabelaDireitos As System.Windows.Forms.DataGridView
    Friend WithEvents legendaCategoria As System.Windows.Forms.Label
    Friend WithEvents botaoGravar As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeCodigoCategoria As System.Windows.Forms.ToolStripStatusLabel
End Class
