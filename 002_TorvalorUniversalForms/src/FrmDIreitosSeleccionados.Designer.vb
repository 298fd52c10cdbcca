<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDIreitosSeleccionados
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoNomedeUsuario = New System.Windows.Forms.TextBox()
        Me.botaoBuscar = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.tabelaDireitos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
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
        Me.tabelaDireitos.ReadOnly = True
        Me.tabelaDireitos.RowHeadersVisible = False
        Me.tabelaDireitos.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.textoNomedeUsuario)
        Me.Panel1.Controls.Add(Me.botaoBuscar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 40)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Utilizador:"
        '
        'textoNomedeUsuario
        '
        Me.textoNomedeUsuario.Location = New System.Drawing.Point(110, 9)
        Me.textoNomedeUsuario.Name = "textoNomedeUsuario"
        Me.textoNomedeUsuario.Size = New System.Drawing.Size(200, 20)
        Me.textoNomedeUsuario.TabIndex = 0
        '
        'botaoBuscar
        '
        Me.botaoBuscar.Location = New System.Drawing.Point(320, 6)
        Me.botaoBuscar.Name = "botaoBuscar"
        Me.botaoBuscar.Size = New System.Drawing.Size(100, 26)
        Me.botaoBuscar.TabIndex = 1
        Me.botaoBuscar.Text = "Buscar"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeStringDeConexao})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'rodapeStringDeConexao
        '
        Me.rodapeStringDeConexao.Name = "rodapeStringDeConexao"
        Me.rodapeStringDeConexao.Text = "Vazio"
        '
        'FrmDIreitosSeleccionados
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(500, 360)
        Me.Controls.Add(Me.tabelaDireitos)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrmDIreitosSeleccionados"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Direitos seleccionados"
        CType(Me.tabelaDireitos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabelaDireitos As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents textoNomedeUsuario As System.Windows.Forms.TextBox
    Friend WithEvents botaoBuscar As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
End Class
