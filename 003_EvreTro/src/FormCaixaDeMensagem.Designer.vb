<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCaixaDeMensagem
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.legendaMenagem = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.QuadroDeImagem = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rodapeTitulo = New System.Windows.Forms.Label()
        Me.rodapeMensagem = New System.Windows.Forms.Label()
        Me.rodapeTipo = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.QuadroDeImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(327, 141)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(327, 106)
        Me.Panel4.TabIndex = 2
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.legendaMenagem)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(97, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(230, 106)
        Me.Panel6.TabIndex = 1
        '
        'legendaMenagem
        '
        Me.legendaMenagem.BackColor = System.Drawing.Color.White
        Me.legendaMenagem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaMenagem.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMenagem.Location = New System.Drawing.Point(0, 0)
        Me.legendaMenagem.Name = "legendaMenagem"
        Me.legendaMenagem.Size = New System.Drawing.Size(230, 106)
        Me.legendaMenagem.TabIndex = 0
        Me.legendaMenagem.Text = "Mensagem"
        Me.legendaMenagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.QuadroDeImagem)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(97, 106)
        Me.Panel5.TabIndex = 0
        '
        'QuadroDeImagem
        '
        Me.QuadroDeImagem.Location = New System.Drawing.Point(13, 19)
        Me.QuadroDeImagem.Name = "QuadroDeImagem"
        Me.QuadroDeImagem.Size = New System.Drawing.Size(71, 68)
        Me.QuadroDeImagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.QuadroDeImagem.TabIndex = 0
        Me.QuadroDeImagem.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.rodapeTitulo)
        Me.Panel3.Controls.Add(Me.rodapeMensagem)
        Me.Panel3.Controls.Add(Me.rodapeTipo)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 106)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(327, 35)
        Me.Panel3.TabIndex = 1
        '
        'rodapeTitulo
        '
        Me.rodapeTitulo.AutoSize = True
        Me.rodapeTitulo.Location = New System.Drawing.Point(145, 13)
        Me.rodapeTitulo.Name = "rodapeTitulo"
        Me.rodapeTitulo.Size = New System.Drawing.Size(35, 13)
        Me.rodapeTitulo.TabIndex = 6
        Me.rodapeTitulo.Text = "Título"
        Me.rodapeTitulo.Visible = False
        '
        'rodapeMensagem
        '
        Me.rodapeMensagem.AutoSize = True
        Me.rodapeMensagem.Location = New System.Drawing.Point(72, 13)
        Me.rodapeMensagem.Name = "rodapeMensagem"
        Me.rodapeMensagem.Size = New System.Drawing.Size(59, 13)
        Me.rodapeMensagem.TabIndex = 5
        Me.rodapeMensagem.Text = "Deseja salvar as alterações deste formulário e todos os seus campos?"
        Me.rodapeMensagem.Visible = False
        '
        'rodapeTipo
        '
        Me.rodapeTipo.AutoSize = True
        Me.rodapeTipo.Location = New System.Drawing.Point(12, 13)
        Me.rodapeTipo.Name = "rodapeTipo"
        Me.rodapeTipo.Size = New System.Drawing.Size(48, 13)
        Me.rodapeTipo.TabIndex = 4
        Me.rodapeTipo.Text = "Sucesso"
        Me.rodapeTipo.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Green
        Me.Button2.Location = New System.Drawing.Point(211, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(116, 35)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'FormCaixaDeMensagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(327, 141)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCaixaDeMensagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Título da mensagem"
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.QuadroDeImagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents QuadroDeImagem As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents legendaMenagem As System.Windows.Forms.Label
    Friend WithEvents rodapeTipo As System.Windows.Forms.Label
    Friend WithEvents rodapeTitulo As System.Windows.Forms.Label
    Friend WithEvents rodapeMensagem As System.Windows.Forms.Label
End Class
