<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000GERAL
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.selectorUsarEscalao = New System.Windows.Forms.CheckBox()
        Me.textoSenha = New System.Windows.Forms.TextBox()
        Me.selectorEstamosEmTeste = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoUsuario = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.selectorUsarEscalao)
        Me.Panel1.Controls.Add(Me.textoSenha)
        Me.Panel1.Controls.Add(Me.selectorEstamosEmTeste)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.textoUsuario)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 491)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1241, 48)
        Me.Panel1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(599, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Senha:"
        '
        'selectorUsarEscalao
        '
        Me.selectorUsarEscalao.AutoSize = True
        Me.selectorUsarEscalao.Location = New System.Drawing.Point(196, 12)
        Me.selectorUsarEscalao.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.selectorUsarEscalao.Name = "selectorUsarEscalao"
        Me.selectorUsarEscalao.Size = New System.Drawing.Size(115, 21)
        Me.selectorUsarEscalao.TabIndex = 118
        Me.selectorUsarEscalao.Text = "usar escação"
        Me.selectorUsarEscalao.UseVisualStyleBackColor = True
        '
        'textoSenha
        '
        Me.textoSenha.Location = New System.Drawing.Point(661, 9)
        Me.textoSenha.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoSenha.Name = "textoSenha"
        Me.textoSenha.Size = New System.Drawing.Size(132, 22)
        Me.textoSenha.TabIndex = 19
        Me.textoSenha.UseSystemPasswordChar = True
        '
        'selectorEstamosEmTeste
        '
        Me.selectorEstamosEmTeste.AutoSize = True
        Me.selectorEstamosEmTeste.Location = New System.Drawing.Point(16, 12)
        Me.selectorEstamosEmTeste.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.selectorEstamosEmTeste.Name = "selectorEstamosEmTeste"
        Me.selectorEstamosEmTeste.Size = New System.Drawing.Size(142, 21)
        Me.selectorEstamosEmTeste.TabIndex = 117
        Me.selectorEstamosEmTeste.Text = "Estamos em teste"
        Me.selectorEstamosEmTeste.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(344, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 17)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Username:"
        '
        'textoUsuario
        '
        Me.textoUsuario.Location = New System.Drawing.Point(429, 9)
        Me.textoUsuario.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoUsuario.Name = "textoUsuario"
        Me.textoUsuario.Size = New System.Drawing.Size(132, 22)
        Me.textoUsuario.TabIndex = 17
        Me.textoUsuario.Text = "admin"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Green
        Me.Button2.Location = New System.Drawing.Point(80, 33)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(424, 42)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "Assinantes"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(80, 178)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(424, 42)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Formulário de Mensagens1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Green
        Me.Button3.Location = New System.Drawing.Point(639, 64)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(424, 42)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "CABEÇALHO"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'F000GERAL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1241, 539)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "F000GERAL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TRATAMENTO DE NÚMEROS"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents selectorEstamosEmTeste As System.Windows.Forms.CheckBox
    Friend WithEvents selectorUsarEscalao As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents textoUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoSenha As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

End Class
