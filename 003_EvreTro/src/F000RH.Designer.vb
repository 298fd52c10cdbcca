<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000RH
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProvínciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MunicípioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.selectorUsarEscalao = New System.Windows.Forms.CheckBox()
        Me.selectorEstamosEmTeste = New System.Windows.Forms.CheckBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TabelaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(439, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TabelaToolStripMenuItem
        '
        Me.TabelaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProvínciasToolStripMenuItem, Me.MunicípioToolStripMenuItem})
        Me.TabelaToolStripMenuItem.Name = "TabelaToolStripMenuItem"
        Me.TabelaToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.TabelaToolStripMenuItem.Text = "Tabela"
        '
        'ProvínciasToolStripMenuItem
        '
        Me.ProvínciasToolStripMenuItem.Name = "ProvínciasToolStripMenuItem"
        Me.ProvínciasToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.ProvínciasToolStripMenuItem.Text = "Províncias"
        '
        'MunicípioToolStripMenuItem
        '
        Me.MunicípioToolStripMenuItem.Name = "MunicípioToolStripMenuItem"
        Me.MunicípioToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.MunicípioToolStripMenuItem.Text = "Município"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.selectorUsarEscalao)
        Me.Panel1.Controls.Add(Me.selectorEstamosEmTeste)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 217)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(439, 78)
        Me.Panel1.TabIndex = 6
        '
        'selectorUsarEscalao
        '
        Me.selectorUsarEscalao.AutoSize = True
        Me.selectorUsarEscalao.Location = New System.Drawing.Point(306, 14)
        Me.selectorUsarEscalao.Name = "selectorUsarEscalao"
        Me.selectorUsarEscalao.Size = New System.Drawing.Size(90, 17)
        Me.selectorUsarEscalao.TabIndex = 118
        Me.selectorUsarEscalao.Text = "usar escação"
        Me.selectorUsarEscalao.UseVisualStyleBackColor = True
        '
        'selectorEstamosEmTeste
        '
        Me.selectorEstamosEmTeste.AutoSize = True
        Me.selectorEstamosEmTeste.Location = New System.Drawing.Point(171, 14)
        Me.selectorEstamosEmTeste.Name = "selectorEstamosEmTeste"
        Me.selectorEstamosEmTeste.Size = New System.Drawing.Size(109, 17)
        Me.selectorEstamosEmTeste.TabIndex = 117
        Me.selectorEstamosEmTeste.Text = "Estamos em teste"
        Me.selectorEstamosEmTeste.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(98, 68)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(222, 33)
        Me.Button16.TabIndex = 8
        Me.Button16.Text = "Funções"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(112, 29)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(208, 33)
        Me.Button17.TabIndex = 9
        Me.Button17.Text = "Categorias-Completo"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'F000RH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 295)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "F000RH"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmMenu"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TabelaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProvínciasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MunicípioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents selectorEstamosEmTeste As System.Windows.Forms.CheckBox
    Friend WithEvents selectorUsarEscalao As System.Windows.Forms.CheckBox
End Class
