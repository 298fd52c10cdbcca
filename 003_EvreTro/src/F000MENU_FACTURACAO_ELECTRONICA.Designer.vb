<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000MENU_FACTURACAO_ELECTRONICA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F000MENU_FACTURACAO_ELECTRONICA))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.textoCasa = New System.Windows.Forms.RichTextBox()
        Me.textoCasaGrande = New System.Windows.Forms.RichTextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.textoChavePrivada = New System.Windows.Forms.RichTextBox()
        Me.selectorpermitirListaVazia = New System.Windows.Forms.CheckBox()
        Me.comboTipoDocumento = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Location = New System.Drawing.Point(2, 504)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 44)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Criar Cabeçalho"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Green
        Me.Button4.Location = New System.Drawing.Point(177, 504)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(221, 44)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Construir todos impostos"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'textoCasa
        '
        Me.textoCasa.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCasa.Location = New System.Drawing.Point(2, 12)
        Me.textoCasa.Name = "textoCasa"
        Me.textoCasa.Size = New System.Drawing.Size(396, 486)
        Me.textoCasa.TabIndex = 7
        Me.textoCasa.Text = ""
        '
        'textoCasaGrande
        '
        Me.textoCasaGrande.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCasaGrande.Location = New System.Drawing.Point(525, 12)
        Me.textoCasaGrande.Name = "textoCasaGrande"
        Me.textoCasaGrande.Size = New System.Drawing.Size(842, 486)
        Me.textoCasaGrande.TabIndex = 8
        Me.textoCasaGrande.Text = ""
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Green
        Me.Button8.Location = New System.Drawing.Point(415, 506)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(196, 43)
        Me.Button8.TabIndex = 9
        Me.Button8.Text = "Criar TODAS linha"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Green
        Me.Button9.Location = New System.Drawing.Point(1127, 506)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(170, 44)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "Criar 1 Documento"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Century Gothic", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Blue
        Me.Button5.Location = New System.Drawing.Point(338, 686)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(688, 62)
        Me.Button5.TabIndex = 12
        Me.Button5.Text = "CRIAR TODO FICHEIRO"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Green
        Me.Button6.Location = New System.Drawing.Point(404, 340)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(115, 52)
        Me.Button6.TabIndex = 13
        Me.Button6.Text = "COPIAR"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Red
        Me.Button2.Location = New System.Drawing.Point(1127, 556)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(170, 43)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Testar 1 Documento"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Green
        Me.Button11.Location = New System.Drawing.Point(2, 606)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(121, 44)
        Me.Button11.TabIndex = 16
        Me.Button11.Text = "Criar UUID"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Red
        Me.Button3.Location = New System.Drawing.Point(415, 556)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(196, 43)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Criar TODAS linha"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Red
        Me.Button12.Location = New System.Drawing.Point(177, 554)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(221, 44)
        Me.Button12.TabIndex = 18
        Me.Button12.Text = "Construir todos impostos"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Red
        Me.Button13.Location = New System.Drawing.Point(631, 556)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(234, 44)
        Me.Button13.TabIndex = 20
        Me.Button13.Text = "Criar Todas Retenções"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Green
        Me.Button14.Location = New System.Drawing.Point(631, 506)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(234, 44)
        Me.Button14.TabIndex = 19
        Me.Button14.Text = "Criar Todas Retenções"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.Red
        Me.Button15.Location = New System.Drawing.Point(871, 564)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(234, 44)
        Me.Button15.TabIndex = 22
        Me.Button15.Text = "Criar Todos Pagamentos"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.Green
        Me.Button16.Location = New System.Drawing.Point(871, 506)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(234, 44)
        Me.Button16.TabIndex = 21
        Me.Button16.Text = "Criar Todos Pagamentos"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Century Gothic", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.Blue
        Me.Button17.Location = New System.Drawing.Point(338, 613)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(688, 67)
        Me.Button17.TabIndex = 23
        Me.Button17.Text = "CRIAR O DOCUMENTO COMPLETO"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.Green
        Me.Button18.Location = New System.Drawing.Point(2, 556)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(169, 44)
        Me.Button18.TabIndex = 24
        Me.Button18.Text = "Criar TOTAL DOC"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'textoChavePrivada
        '
        Me.textoChavePrivada.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoChavePrivada.Location = New System.Drawing.Point(415, 12)
        Me.textoChavePrivada.Name = "textoChavePrivada"
        Me.textoChavePrivada.Size = New System.Drawing.Size(91, 109)
        Me.textoChavePrivada.TabIndex = 25
        Me.textoChavePrivada.Text = resources.GetString("textoChavePrivada.Text")
        '
        'selectorpermitirListaVazia
        '
        Me.selectorpermitirListaVazia.AutoSize = True
        Me.selectorpermitirListaVazia.Checked = True
        Me.selectorpermitirListaVazia.CheckState = System.Windows.Forms.CheckState.Checked
        Me.selectorpermitirListaVazia.Location = New System.Drawing.Point(1180, 606)
        Me.selectorpermitirListaVazia.Name = "selectorpermitirListaVazia"
        Me.selectorpermitirListaVazia.Size = New System.Drawing.Size(109, 17)
        Me.selectorpermitirListaVazia.TabIndex = 26
        Me.selectorpermitirListaVazia.Text = "Permitir lista vazia"
        Me.selectorpermitirListaVazia.UseVisualStyleBackColor = True
        '
        'comboTipoDocumento
        '
        Me.comboTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTipoDocumento.FormattingEnabled = True
        Me.comboTipoDocumento.Items.AddRange(New Object() {"FT", "FR", "NC", "RC"})
        Me.comboTipoDocumento.Location = New System.Drawing.Point(1070, 659)
        Me.comboTipoDocumento.Name = "comboTipoDocumento"
        Me.comboTipoDocumento.Size = New System.Drawing.Size(121, 33)
        Me.comboTipoDocumento.TabIndex = 27
        '
        'F000MENU_FACTURACAO_ELECTRONICA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1379, 775)
        Me.Controls.Add(Me.comboTipoDocumento)
        Me.Controls.Add(Me.selectorpermitirListaVazia)
        Me.Controls.Add(Me.textoChavePrivada)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.textoCasaGrande)
        Me.Controls.Add(Me.textoCasa)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Name = "F000MENU_FACTURACAO_ELECTRONICA"
        Me.Text = "F000MENU_FACTURACAO_ELECTRONICA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents textoCasa As System.Windows.Forms.RichTextBox
    Friend WithEvents textoCasaGrande As System.Windows.Forms.RichTextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents textoChavePrivada As System.Windows.Forms.RichTextBox
    Friend WithEvents selectorpermitirListaVazia As System.Windows.Forms.CheckBox
    Friend WithEvents comboTipoDocumento As System.Windows.Forms.ComboBox
End Class
