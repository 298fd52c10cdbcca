<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formValidacaDeCampos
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
        Me.textoNome = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.legendaNome = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoGeral = New System.Windows.Forms.TextBox()
        Me.legendaTelefone = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoTelefone = New System.Windows.Forms.TextBox()
        Me.legendaEmail = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoEmail = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(25, 159)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(246, 45)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'textoNome
        '
        Me.textoNome.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNome.Location = New System.Drawing.Point(25, 62)
        Me.textoNome.Name = "textoNome"
        Me.textoNome.Size = New System.Drawing.Size(190, 27)
        Me.textoNome.TabIndex = 1
        Me.textoNome.Text = "Lira"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Nome:"
        '
        'legendaNome
        '
        Me.legendaNome.AutoSize = True
        Me.legendaNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNome.ForeColor = System.Drawing.Color.Red
        Me.legendaNome.Location = New System.Drawing.Point(44, 94)
        Me.legendaNome.Name = "legendaNome"
        Me.legendaNome.Size = New System.Drawing.Size(136, 18)
        Me.legendaNome.TabIndex = 3
        Me.legendaNome.Text = "Formato incorrecto"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(701, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Veral:"
        '
        'textoGeral
        '
        Me.textoGeral.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoGeral.Location = New System.Drawing.Point(701, 159)
        Me.textoGeral.Name = "textoGeral"
        Me.textoGeral.Size = New System.Drawing.Size(140, 27)
        Me.textoGeral.TabIndex = 4
        '
        'legendaTelefone
        '
        Me.legendaTelefone.AutoSize = True
        Me.legendaTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTelefone.ForeColor = System.Drawing.Color.Red
        Me.legendaTelefone.Location = New System.Drawing.Point(318, 94)
        Me.legendaTelefone.Name = "legendaTelefone"
        Me.legendaTelefone.Size = New System.Drawing.Size(136, 18)
        Me.legendaTelefone.TabIndex = 8
        Me.legendaTelefone.Text = "Formato incorrecto"
        Me.legendaTelefone.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(299, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(190, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Telefone: "
        '
        'textoTelefone
        '
        Me.textoTelefone.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone.Location = New System.Drawing.Point(299, 62)
        Me.textoTelefone.Name = "textoTelefone"
        Me.textoTelefone.Size = New System.Drawing.Size(190, 27)
        Me.textoTelefone.TabIndex = 6
        '
        'legendaEmail
        '
        Me.legendaEmail.AutoSize = True
        Me.legendaEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaEmail.ForeColor = System.Drawing.Color.Red
        Me.legendaEmail.Location = New System.Drawing.Point(538, 94)
        Me.legendaEmail.Name = "legendaEmail"
        Me.legendaEmail.Size = New System.Drawing.Size(136, 18)
        Me.legendaEmail.TabIndex = 11
        Me.legendaEmail.Text = "Formato incorrecto"
        Me.legendaEmail.Visible = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(519, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(357, 23)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Email:"
        '
        'textoEmail
        '
        Me.textoEmail.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoEmail.Location = New System.Drawing.Point(519, 62)
        Me.textoEmail.Name = "textoEmail"
        Me.textoEmail.Size = New System.Drawing.Size(357, 27)
        Me.textoEmail.TabIndex = 9
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(303, 263)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(267, 99)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'formValidacaDeCampos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(923, 453)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.legendaEmail)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.textoEmail)
        Me.Controls.Add(Me.legendaTelefone)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textoTelefone)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoGeral)
        Me.Controls.Add(Me.legendaNome)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textoNome)
        Me.Controls.Add(Me.Button1)
        Me.Name = "formValidacaDeCampos"
        Me.Text = "formValidacaDeCampos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents textoNome As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents legendaNome As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoGeral As System.Windows.Forms.TextBox
    Friend WithEvents legendaTelefone As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoTelefone As System.Windows.Forms.TextBox
    Friend WithEvents legendaEmail As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents textoEmail As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
