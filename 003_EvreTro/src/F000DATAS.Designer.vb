<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F000DATAS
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.textoDataEntrada = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoDataSaida = New System.Windows.Forms.TextBox()
        Me.legendaMinutos = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(28, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(325, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Data actual"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(28, 55)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(325, 28)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Data actual"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 203)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(325, 28)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Buscar uma data da BD"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 169)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(325, 28)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Inserir uma data na BD"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(442, 26)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(383, 171)
        Me.DataGridView1.TabIndex = 4
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(442, 203)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(383, 42)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "Carregar"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(12, 237)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(325, 28)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "Buscar uma data da BD"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(12, 360)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(325, 28)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "Criar data completa"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(12, 496)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(213, 28)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = "Extrair parte de data"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 464)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(213, 26)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Text = "18/05-2022 12:45:37"
        '
        'textoDataEntrada
        '
        Me.textoDataEntrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEntrada.Location = New System.Drawing.Point(508, 333)
        Me.textoDataEntrada.Name = "textoDataEntrada"
        Me.textoDataEntrada.Size = New System.Drawing.Size(164, 26)
        Me.textoDataEntrada.TabIndex = 11
        Me.textoDataEntrada.Text = "10H20"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(508, 399)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(352, 28)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "Extrair MN Num intervalo de horas do mesmo dia"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(508, 307)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 23)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "HORA ENTRADA"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(696, 307)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 23)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "HORA ENTRADA"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDataSaida
        '
        Me.textoDataSaida.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataSaida.Location = New System.Drawing.Point(696, 333)
        Me.textoDataSaida.Name = "textoDataSaida"
        Me.textoDataSaida.Size = New System.Drawing.Size(164, 26)
        Me.textoDataSaida.TabIndex = 13
        Me.textoDataSaida.Text = "12H20"
        '
        'legendaMinutos
        '
        Me.legendaMinutos.BackColor = System.Drawing.Color.Silver
        Me.legendaMinutos.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaMinutos.Location = New System.Drawing.Point(508, 368)
        Me.legendaMinutos.Name = "legendaMinutos"
        Me.legendaMinutos.Size = New System.Drawing.Size(352, 23)
        Me.legendaMinutos.TabIndex = 15
        Me.legendaMinutos.Text = "Minutos"
        Me.legendaMinutos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(508, 447)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(352, 28)
        Me.Button10.TabIndex = 16
        Me.Button10.Text = "Extrair Extrair diferênça de tempo entre datas"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(512, 496)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(352, 28)
        Me.Button11.TabIndex = 17
        Me.Button11.Text = "CRIAR DATA COMPLETA DESTA DATA"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'F000DATAS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1167, 584)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.legendaMinutos)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoDataSaida)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textoDataEntrada)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "F000DATAS"
        Me.Text = "frmDatas"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents textoDataEntrada As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoDataSaida As System.Windows.Forms.TextBox
    Friend WithEvents legendaMinutos As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
End Class
