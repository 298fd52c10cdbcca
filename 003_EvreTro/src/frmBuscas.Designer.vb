<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuscas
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.comboTexte = New System.Windows.Forms.ComboBox()
        Me.legendaCodigo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.botaoListar = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.textopesquisa1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoPesquisaNome = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoPesquisaIdade = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoPesquisaCurso = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.textoSalario = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Quadro = New System.Windows.Forms.PictureBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Tabela = New System.Windows.Forms.DataGridView()
        CType(Me.Quadro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(73, 197)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(185, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Buscar nova numeração"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'comboTexte
        '
        Me.comboTexte.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTexte.FormattingEnabled = True
        Me.comboTexte.Location = New System.Drawing.Point(327, 406)
        Me.comboTexte.Name = "comboTexte"
        Me.comboTexte.Size = New System.Drawing.Size(244, 23)
        Me.comboTexte.TabIndex = 1
        '
        'legendaCodigo
        '
        Me.legendaCodigo.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaCodigo.Location = New System.Drawing.Point(327, 464)
        Me.legendaCodigo.Name = "legendaCodigo"
        Me.legendaCodigo.Size = New System.Drawing.Size(244, 21)
        Me.legendaCodigo.TabIndex = 2
        Me.legendaCodigo.Text = "Codigo"
        Me.legendaCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(327, 382)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(244, 21)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Listar e buscar código inteiro"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'botaoListar
        '
        Me.botaoListar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoListar.Location = New System.Drawing.Point(330, 434)
        Me.botaoListar.Name = "botaoListar"
        Me.botaoListar.Size = New System.Drawing.Size(70, 27)
        Me.botaoListar.TabIndex = 5
        Me.botaoListar.Text = "Listar"
        Me.botaoListar.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(406, 434)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(165, 27)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Buscra Id do item seleccionado"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'textopesquisa1
        '
        Me.textopesquisa1.Location = New System.Drawing.Point(406, 229)
        Me.textopesquisa1.Name = "textopesquisa1"
        Me.textopesquisa1.Size = New System.Drawing.Size(183, 20)
        Me.textopesquisa1.TabIndex = 8
        Me.textopesquisa1.Text = "1"
        Me.textopesquisa1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 228)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(248, 21)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Buscar valor inteiro por inteiro"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(403, 197)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(186, 21)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "PESQUISA: Código (inteiro):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 399)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 21)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Nome:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoPesquisaNome
        '
        Me.textoPesquisaNome.Location = New System.Drawing.Point(131, 399)
        Me.textoPesquisaNome.Name = "textoPesquisaNome"
        Me.textoPesquisaNome.Size = New System.Drawing.Size(109, 20)
        Me.textoPesquisaNome.TabIndex = 13
        Me.textoPesquisaNome.Text = "Pedro"
        Me.textoPesquisaNome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 468)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 21)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Nome:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoPesquisaIdade
        '
        Me.textoPesquisaIdade.Location = New System.Drawing.Point(131, 468)
        Me.textoPesquisaIdade.Name = "textoPesquisaIdade"
        Me.textoPesquisaIdade.Size = New System.Drawing.Size(109, 20)
        Me.textoPesquisaIdade.TabIndex = 19
        Me.textoPesquisaIdade.Text = "10"
        Me.textoPesquisaIdade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 434)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 21)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Curso:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoPesquisaCurso
        '
        Me.textoPesquisaCurso.Location = New System.Drawing.Point(131, 434)
        Me.textoPesquisaCurso.Name = "textoPesquisaCurso"
        Me.textoPesquisaCurso.Size = New System.Drawing.Size(109, 20)
        Me.textoPesquisaCurso.TabIndex = 16
        Me.textoPesquisaCurso.Text = "Electricidade"
        Me.textoPesquisaCurso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(327, 336)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(220, 28)
        Me.Button9.TabIndex = 23
        Me.Button9.Text = "Buscar Booleano por string (EhEfectivo)"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(21, 318)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(241, 28)
        Me.Button10.TabIndex = 24
        Me.Button10.Text = "Actualizar salário"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'textoSalario
        '
        Me.textoSalario.Location = New System.Drawing.Point(24, 289)
        Me.textoSalario.Name = "textoSalario"
        Me.textoSalario.Size = New System.Drawing.Size(104, 20)
        Me.textoSalario.TabIndex = 25
        Me.textoSalario.Text = "2,5"
        Me.textoSalario.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 265)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 21)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Salário:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(143, 265)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 21)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Id:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(146, 289)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(104, 20)
        Me.TextBox1.TabIndex = 27
        Me.TextBox1.Text = "1"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Quadro
        '
        Me.Quadro.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Quadro.Location = New System.Drawing.Point(747, 241)
        Me.Quadro.Name = "Quadro"
        Me.Quadro.Size = New System.Drawing.Size(116, 68)
        Me.Quadro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Quadro.TabIndex = 29
        Me.Quadro.TabStop = False
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(748, 395)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(115, 25)
        Me.Button11.TabIndex = 30
        Me.Button11.Text = "Carregar do PC"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(748, 426)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(115, 25)
        Me.Button12.TabIndex = 31
        Me.Button12.Text = "Gravar na D.B"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(748, 321)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(115, 25)
        Me.Button13.TabIndex = 32
        Me.Button13.Text = "Limpar"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(747, 352)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(115, 25)
        Me.Button14.TabIndex = 33
        Me.Button14.Text = "Buscar foto no B. D"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(664, 207)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(245, 21)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "MANIPULNDO A FOTO"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tabela
        '
        Me.Tabela.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.Tabela.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tabela.Dock = System.Windows.Forms.DockStyle.Top
        Me.Tabela.Location = New System.Drawing.Point(0, 0)
        Me.Tabela.Name = "Tabela"
        Me.Tabela.Size = New System.Drawing.Size(918, 175)
        Me.Tabela.TabIndex = 35
        '
        'frmBuscas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(918, 508)
        Me.Controls.Add(Me.Tabela)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Quadro)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.textoSalario)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.textoPesquisaIdade)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.textoPesquisaCurso)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textoPesquisaNome)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textopesquisa1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.botaoListar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.legendaCodigo)
        Me.Controls.Add(Me.comboTexte)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frmBuscas"
        Me.Text = "Form1"
        CType(Me.Quadro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tabela, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents comboTexte As System.Windows.Forms.ComboBox
    Friend WithEvents legendaCodigo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents botaoListar As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents textopesquisa1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoPesquisaNome As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoPesquisaIdade As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoPesquisaCurso As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents textoSalario As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Quadro As System.Windows.Forms.PictureBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Tabela As System.Windows.Forms.DataGridView

End Class
