<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEnderecoXML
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
        Me.textoPais = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoProvincia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoMunicipio = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoBairro = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoRua = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoPorta = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.textoCidade = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.textoReferencia = New System.Windows.Forms.TextBox()
        Me.textoEnderecoXML = New System.Windows.Forms.RichTextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.textoListaDeEnderecos = New System.Windows.Forms.RichTextBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(238, 157)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(239, 32)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "ATRIBUTOS para XML >>"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'textoPais
        '
        Me.textoPais.Location = New System.Drawing.Point(99, 27)
        Me.textoPais.Name = "textoPais"
        Me.textoPais.Size = New System.Drawing.Size(130, 20)
        Me.textoPais.TabIndex = 2
        Me.textoPais.Text = "Angola"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(14, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "País:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(14, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Província:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoProvincia
        '
        Me.textoProvincia.Location = New System.Drawing.Point(99, 53)
        Me.textoProvincia.Name = "textoProvincia"
        Me.textoProvincia.Size = New System.Drawing.Size(130, 20)
        Me.textoProvincia.TabIndex = 4
        Me.textoProvincia.Text = "Uíge"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(14, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Município:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoMunicipio
        '
        Me.textoMunicipio.Location = New System.Drawing.Point(99, 79)
        Me.textoMunicipio.Name = "textoMunicipio"
        Me.textoMunicipio.Size = New System.Drawing.Size(130, 20)
        Me.textoMunicipio.TabIndex = 6
        Me.textoMunicipio.Text = "Uíge"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(14, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Bairro:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoBairro
        '
        Me.textoBairro.Location = New System.Drawing.Point(99, 126)
        Me.textoBairro.Name = "textoBairro"
        Me.textoBairro.Size = New System.Drawing.Size(130, 20)
        Me.textoBairro.TabIndex = 8
        Me.textoBairro.Text = "Dunga"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(14, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Rua:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoRua
        '
        Me.textoRua.Location = New System.Drawing.Point(99, 152)
        Me.textoRua.Name = "textoRua"
        Me.textoRua.Size = New System.Drawing.Size(130, 20)
        Me.textoRua.TabIndex = 10
        Me.textoRua.Text = "Do Lisboa"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(14, 178)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Nº da porta:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoPorta
        '
        Me.textoPorta.Location = New System.Drawing.Point(99, 178)
        Me.textoPorta.Name = "textoPorta"
        Me.textoPorta.Size = New System.Drawing.Size(130, 20)
        Me.textoPorta.TabIndex = 12
        Me.textoPorta.Text = "SN"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(14, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 20)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Cidade:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoCidade
        '
        Me.textoCidade.Location = New System.Drawing.Point(99, 103)
        Me.textoCidade.Name = "textoCidade"
        Me.textoCidade.Size = New System.Drawing.Size(130, 20)
        Me.textoCidade.TabIndex = 14
        Me.textoCidade.Text = "Carmona"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Location = New System.Drawing.Point(14, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 20)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Ponto de ref:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoReferencia
        '
        Me.textoReferencia.Location = New System.Drawing.Point(99, 204)
        Me.textoReferencia.Name = "textoReferencia"
        Me.textoReferencia.Size = New System.Drawing.Size(130, 20)
        Me.textoReferencia.TabIndex = 16
        Me.textoReferencia.Text = "Atrás do posto médico"
        '
        'textoEnderecoXML
        '
        Me.textoEnderecoXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEnderecoXML.Location = New System.Drawing.Point(497, 28)
        Me.textoEnderecoXML.Name = "textoEnderecoXML"
        Me.textoEnderecoXML.Size = New System.Drawing.Size(217, 197)
        Me.textoEnderecoXML.TabIndex = 18
        Me.textoEnderecoXML.Text = ""
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(238, 27)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(239, 32)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "<< Limpar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(238, 194)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(239, 32)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "<< XM para CLASSE"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.Location = New System.Drawing.Point(12, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(702, 20)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "ENDEREÇO XML"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(238, 119)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(239, 32)
        Me.Button4.TabIndex = 22
        Me.Button4.Text = "CLASSE para XML >>"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(238, 65)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(239, 32)
        Me.Button5.TabIndex = 23
        Me.Button5.Text = "Limpar >>"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(507, 241)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(167, 13)
        Me.LinkLabel1.TabIndex = 24
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "XML para Cabeçalho do Relatório"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(269, 241)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(126, 13)
        Me.LinkLabel2.TabIndex = 25
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Criar endereço detalhado"
        '
        'textoListaDeEnderecos
        '
        Me.textoListaDeEnderecos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoListaDeEnderecos.Location = New System.Drawing.Point(720, 25)
        Me.textoListaDeEnderecos.Name = "textoListaDeEnderecos"
        Me.textoListaDeEnderecos.Size = New System.Drawing.Size(226, 379)
        Me.textoListaDeEnderecos.TabIndex = 26
        Me.textoListaDeEnderecos.Text = ""
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(269, 266)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(117, 13)
        Me.LinkLabel3.TabIndex = 28
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Criar lista de endereços"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 300)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(572, 124)
        Me.DataGridView1.TabIndex = 29
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(717, 411)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(119, 13)
        Me.LinkLabel4.TabIndex = 30
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "XML para classe e listar"
        '
        'FrmEnderecoXML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(983, 451)
        Me.Controls.Add(Me.LinkLabel4)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.textoListaDeEnderecos)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.textoEnderecoXML)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.textoReferencia)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.textoCidade)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.textoPorta)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.textoRua)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textoBairro)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textoMunicipio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoProvincia)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textoPais)
        Me.Controls.Add(Me.Button1)
        Me.Name = "FrmEnderecoXML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FtXML"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents textoPais As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoProvincia As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoMunicipio As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoBairro As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoRua As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoPorta As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents textoCidade As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents textoReferencia As System.Windows.Forms.TextBox
    Friend WithEvents textoEnderecoXML As System.Windows.Forms.RichTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents textoListaDeEnderecos As System.Windows.Forms.RichTextBox
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
End Class
