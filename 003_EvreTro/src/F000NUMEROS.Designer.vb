<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000NUMEROS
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoNumero = New System.Windows.Forms.TextBox()
        Me.legendaValidaNumero = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoNumeroPorArredondar = New System.Windows.Forms.TextBox()
        Me.comboUnidadeArredondamento = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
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
        Me.Panel1.Location = New System.Drawing.Point(0, 348)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(956, 39)
        Me.Panel1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(608, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Senha:"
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
        'textoSenha
        '
        Me.textoSenha.Location = New System.Drawing.Point(655, 11)
        Me.textoSenha.Name = "textoSenha"
        Me.textoSenha.Size = New System.Drawing.Size(100, 20)
        Me.textoSenha.TabIndex = 19
        Me.textoSenha.UseSystemPasswordChar = True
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(417, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Username:"
        '
        'textoUsuario
        '
        Me.textoUsuario.Location = New System.Drawing.Point(481, 11)
        Me.textoUsuario.Name = "textoUsuario"
        Me.textoUsuario.Size = New System.Drawing.Size(100, 20)
        Me.textoUsuario.TabIndex = 17
        Me.textoUsuario.Text = "admin"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Green
        Me.Button2.Location = New System.Drawing.Point(28, 308)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(203, 34)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "DIREITOS SELECCIONADOS"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(66, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 25)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Informe um número:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoNumero
        '
        Me.textoNumero.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumero.Location = New System.Drawing.Point(66, 99)
        Me.textoNumero.Name = "textoNumero"
        Me.textoNumero.Size = New System.Drawing.Size(190, 26)
        Me.textoNumero.TabIndex = 21
        Me.textoNumero.Text = "7777"
        Me.textoNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'legendaValidaNumero
        '
        Me.legendaValidaNumero.BackColor = System.Drawing.Color.White
        Me.legendaValidaNumero.Font = New System.Drawing.Font("Century Gothic", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaNumero.Location = New System.Drawing.Point(53, 9)
        Me.legendaValidaNumero.Name = "legendaValidaNumero"
        Me.legendaValidaNumero.Size = New System.Drawing.Size(664, 46)
        Me.legendaValidaNumero.TabIndex = 23
        Me.legendaValidaNumero.Text = "Informe um número:"
        Me.legendaValidaNumero.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(28, 131)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(142, 38)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "Este é um número"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(184, 131)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(142, 38)
        Me.Button3.TabIndex = 25
        Me.Button3.Text = "Esta é uma taxa"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(28, 186)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(228, 38)
        Me.Button4.TabIndex = 26
        Me.Button4.Text = "Colocar no formato do cliente"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(416, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(433, 25)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Informe um número:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoNumeroPorArredondar
        '
        Me.textoNumeroPorArredondar.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroPorArredondar.Location = New System.Drawing.Point(416, 165)
        Me.textoNumeroPorArredondar.Name = "textoNumeroPorArredondar"
        Me.textoNumeroPorArredondar.Size = New System.Drawing.Size(433, 26)
        Me.textoNumeroPorArredondar.TabIndex = 27
        Me.textoNumeroPorArredondar.Text = "787"
        Me.textoNumeroPorArredondar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'comboUnidadeArredondamento
        '
        Me.comboUnidadeArredondamento.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboUnidadeArredondamento.FormattingEnabled = True
        Me.comboUnidadeArredondamento.Items.AddRange(New Object() {"Dezena", "Centena", "Milhar", "Nenhum"})
        Me.comboUnidadeArredondamento.Location = New System.Drawing.Point(416, 201)
        Me.comboUnidadeArredondamento.Name = "comboUnidadeArredondamento"
        Me.comboUnidadeArredondamento.Size = New System.Drawing.Size(190, 31)
        Me.comboUnidadeArredondamento.TabIndex = 29
        Me.comboUnidadeArredondamento.Text = "D"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(612, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(318, 31)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Informe um número:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(28, 242)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(228, 38)
        Me.Button5.TabIndex = 31
        Me.Button5.Text = "Colocar no formato da AGT"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'F000NUMEROS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(956, 387)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.comboUnidadeArredondamento)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textoNumeroPorArredondar)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.legendaValidaNumero)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textoNumero)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "F000NUMEROS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TRATAMENTO DE NÚMEROS"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents selectorEstamosEmTeste As System.Windows.Forms.CheckBox
    Friend WithEvents selectorUsarEscalao As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents textoUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoSenha As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoNumero As System.Windows.Forms.TextBox
    Friend WithEvents legendaValidaNumero As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoNumeroPorArredondar As System.Windows.Forms.TextBox
    Friend WithEvents comboUnidadeArredondamento As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
