<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000FICHEIROS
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
        Me.legendaCaminhoDaPasta = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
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
        Me.Panel1.Location = New System.Drawing.Point(0, 556)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1073, 39)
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
        Me.Button2.Location = New System.Drawing.Point(272, 244)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(318, 34)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "EXTRAIR CAMINHO DA PASTA"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(55, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(731, 25)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Nome Completo do ficheiro:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoNumero
        '
        Me.textoNumero.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumero.Location = New System.Drawing.Point(55, 96)
        Me.textoNumero.Name = "textoNumero"
        Me.textoNumero.Size = New System.Drawing.Size(731, 26)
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
        'legendaCaminhoDaPasta
        '
        Me.legendaCaminhoDaPasta.BackColor = System.Drawing.Color.Silver
        Me.legendaCaminhoDaPasta.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCaminhoDaPasta.Location = New System.Drawing.Point(55, 206)
        Me.legendaCaminhoDaPasta.Name = "legendaCaminhoDaPasta"
        Me.legendaCaminhoDaPasta.Size = New System.Drawing.Size(731, 25)
        Me.legendaCaminhoDaPasta.TabIndex = 24
        Me.legendaCaminhoDaPasta.Text = "CAMINHO DA PASTA"
        Me.legendaCaminhoDaPasta.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(246, 138)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(318, 34)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "BUSCAR"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Green
        Me.Button3.Location = New System.Drawing.Point(12, 293)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(318, 34)
        Me.Button3.TabIndex = 26
        Me.Button3.Text = "Buscar Caminho de uma Pasta"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Green
        Me.Button4.Location = New System.Drawing.Point(227, 420)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(318, 34)
        Me.Button4.TabIndex = 27
        Me.Button4.Text = "Criar e Guardar um Ficheiro JSON"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'F000FICHEIROS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1073, 595)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.legendaCaminhoDaPasta)
        Me.Controls.Add(Me.legendaValidaNumero)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textoNumero)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "F000FICHEIROS"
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
    Friend WithEvents legendaCaminhoDaPasta As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
