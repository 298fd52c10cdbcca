<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000Numeros23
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
        Me.textoMes = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoAno = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaUltimoDia = New System.Windows.Forms.Label()
        Me.legendaPrimeiroDia = New System.Windows.Forms.Label()
        Me.legendaNome = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(145, 142)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(466, 42)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "EXTRAIR"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'textoMes
        '
        Me.textoMes.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMes.Location = New System.Drawing.Point(290, 51)
        Me.textoMes.Name = "textoMes"
        Me.textoMes.Size = New System.Drawing.Size(287, 31)
        Me.textoMes.TabIndex = 1
        Me.textoMes.Text = "11"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(141, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 31)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Mês:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(141, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 31)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Ano:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoAno
        '
        Me.textoAno.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAno.Location = New System.Drawing.Point(290, 88)
        Me.textoAno.Name = "textoAno"
        Me.textoAno.Size = New System.Drawing.Size(287, 31)
        Me.textoAno.TabIndex = 9
        Me.textoAno.Text = "2023"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(141, 203)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 31)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Primeiro dia:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(141, 240)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 31)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Último dia:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaUltimoDia
        '
        Me.legendaUltimoDia.BackColor = System.Drawing.Color.White
        Me.legendaUltimoDia.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaUltimoDia.Location = New System.Drawing.Point(300, 240)
        Me.legendaUltimoDia.Name = "legendaUltimoDia"
        Me.legendaUltimoDia.Size = New System.Drawing.Size(311, 31)
        Me.legendaUltimoDia.TabIndex = 14
        Me.legendaUltimoDia.Text = "Vazio"
        Me.legendaUltimoDia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaPrimeiroDia
        '
        Me.legendaPrimeiroDia.BackColor = System.Drawing.Color.White
        Me.legendaPrimeiroDia.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrimeiroDia.Location = New System.Drawing.Point(300, 203)
        Me.legendaPrimeiroDia.Name = "legendaPrimeiroDia"
        Me.legendaPrimeiroDia.Size = New System.Drawing.Size(311, 31)
        Me.legendaPrimeiroDia.TabIndex = 13
        Me.legendaPrimeiroDia.Text = "Vazio"
        Me.legendaPrimeiroDia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNome
        '
        Me.legendaNome.BackColor = System.Drawing.Color.White
        Me.legendaNome.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNome.Location = New System.Drawing.Point(300, 283)
        Me.legendaNome.Name = "legendaNome"
        Me.legendaNome.Size = New System.Drawing.Size(311, 31)
        Me.legendaNome.TabIndex = 16
        Me.legendaNome.Text = "Vazio"
        Me.legendaNome.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(141, 283)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 31)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Nome:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'F000Numeros23
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 437)
        Me.Controls.Add(Me.legendaNome)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.legendaUltimoDia)
        Me.Controls.Add(Me.legendaPrimeiroDia)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoAno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textoMes)
        Me.Controls.Add(Me.Button1)
        Me.Name = "F000Numeros23"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents textoMes As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoAno As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents legendaUltimoDia As System.Windows.Forms.Label
    Friend WithEvents legendaPrimeiroDia As System.Windows.Forms.Label
    Friend WithEvents legendaNome As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
