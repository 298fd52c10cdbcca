<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000NUMEROS_EXTENSAO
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
        Me.txtValor = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.textoNumeroFormatado = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txtExtenso = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(466, 35)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "CONVERTER-Exemplo"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtValor
        '
        Me.txtValor.Font = New System.Drawing.Font("Century Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor.Location = New System.Drawing.Point(149, 4)
        Me.txtValor.Name = "txtValor"
        Me.txtValor.Size = New System.Drawing.Size(287, 43)
        Me.txtValor.TabIndex = 1
        Me.txtValor.Text = "5500"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(590, 320)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(366, 24)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Formatar AGT"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(12, 320)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(466, 35)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "CONVERTER-Torvalor"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'textoNumeroFormatado
        '
        Me.textoNumeroFormatado.BackColor = System.Drawing.Color.White
        Me.textoNumeroFormatado.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumeroFormatado.Location = New System.Drawing.Point(589, 40)
        Me.textoNumeroFormatado.Name = "textoNumeroFormatado"
        Me.textoNumeroFormatado.Size = New System.Drawing.Size(367, 275)
        Me.textoNumeroFormatado.TabIndex = 5
        Me.textoNumeroFormatado.Text = "Extensão"
        Me.textoNumeroFormatado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(590, 354)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(366, 24)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "Formatar Cliente"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'txtExtenso
        '
        Me.txtExtenso.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtenso.Location = New System.Drawing.Point(12, 72)
        Me.txtExtenso.Name = "txtExtenso"
        Me.txtExtenso.Size = New System.Drawing.Size(466, 189)
        Me.txtExtenso.TabIndex = 7
        Me.txtExtenso.Text = ""
        '
        'F000NUMEROS_EXTENSAO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 437)
        Me.Controls.Add(Me.txtExtenso)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.textoNumeroFormatado)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtValor)
        Me.Controls.Add(Me.Button1)
        Me.Name = "F000NUMEROS_EXTENSAO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtValor As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents textoNumeroFormatado As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txtExtenso As System.Windows.Forms.RichTextBox
End Class
