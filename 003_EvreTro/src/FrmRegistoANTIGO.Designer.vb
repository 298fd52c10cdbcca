<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistoANTIGO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRegistoANTIGO))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoLicença = New System.Windows.Forms.TextBox()
        Me.textoNIF = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoNomeModulo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.textoTempo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.textoCodigoModulo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rodapeCodigoLicenca = New System.Windows.Forms.Label()
        Me.textoUsername = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoChavePrivada = New System.Windows.Forms.RichTextBox()
        Me.textoSerial = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoMascara = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoValidacao = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.textoDataRegisto = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.textoTotalMaquinas = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(438, 510)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(412, 87)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "BUSCAR LICENÇA - HOJE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 300)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 27)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Id Licença:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoLicença
        '
        Me.textoLicença.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoLicença.Location = New System.Drawing.Point(219, 300)
        Me.textoLicença.Name = "textoLicença"
        Me.textoLicença.Size = New System.Drawing.Size(313, 27)
        Me.textoLicença.TabIndex = 2
        '
        'textoNIF
        '
        Me.textoNIF.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNIF.Location = New System.Drawing.Point(219, 333)
        Me.textoNIF.Name = "textoNIF"
        Me.textoNIF.Size = New System.Drawing.Size(313, 27)
        Me.textoNIF.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 333)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(199, 27)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "NIF:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNomeModulo
        '
        Me.textoNomeModulo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeModulo.Location = New System.Drawing.Point(219, 366)
        Me.textoNomeModulo.Name = "textoNomeModulo"
        Me.textoNomeModulo.Size = New System.Drawing.Size(313, 27)
        Me.textoNomeModulo.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 366)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(199, 27)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "MÓDULO:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTempo
        '
        Me.textoTempo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempo.Location = New System.Drawing.Point(219, 399)
        Me.textoTempo.Name = "textoTempo"
        Me.textoTempo.Size = New System.Drawing.Size(313, 27)
        Me.textoTempo.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 399)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(199, 27)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "TEMPO:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoCodigoModulo
        '
        Me.textoCodigoModulo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoModulo.Location = New System.Drawing.Point(219, 432)
        Me.textoCodigoModulo.Name = "textoCodigoModulo"
        Me.textoCodigoModulo.Size = New System.Drawing.Size(313, 27)
        Me.textoCodigoModulo.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 432)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(199, 27)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "CODIGO MODULO:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rodapeCodigoLicenca
        '
        Me.rodapeCodigoLicenca.BackColor = System.Drawing.Color.Silver
        Me.rodapeCodigoLicenca.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoLicenca.Location = New System.Drawing.Point(12, 182)
        Me.rodapeCodigoLicenca.Name = "rodapeCodigoLicenca"
        Me.rodapeCodigoLicenca.Size = New System.Drawing.Size(1287, 74)
        Me.rodapeCodigoLicenca.TabIndex = 11
        Me.rodapeCodigoLicenca.Text = "Vazio"
        Me.rodapeCodigoLicenca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoUsername
        '
        Me.textoUsername.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoUsername.Location = New System.Drawing.Point(219, 465)
        Me.textoUsername.Name = "textoUsername"
        Me.textoUsername.Size = New System.Drawing.Size(313, 27)
        Me.textoUsername.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 465)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(199, 27)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Username:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoChavePrivada
        '
        Me.textoChavePrivada.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoChavePrivada.Location = New System.Drawing.Point(25, 12)
        Me.textoChavePrivada.Name = "textoChavePrivada"
        Me.textoChavePrivada.Size = New System.Drawing.Size(1274, 149)
        Me.textoChavePrivada.TabIndex = 14
        Me.textoChavePrivada.Text = resources.GetString("textoChavePrivada.Text")
        '
        'textoSerial
        '
        Me.textoSerial.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSerial.Location = New System.Drawing.Point(219, 267)
        Me.textoSerial.Name = "textoSerial"
        Me.textoSerial.Size = New System.Drawing.Size(1080, 27)
        Me.textoSerial.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 267)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(199, 27)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Serial:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeStringDeConexao})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 627)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1323, 22)
        Me.StatusStrip1.TabIndex = 17
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel1.Text = "St Conexão: "
        '
        'rodapeStringDeConexao
        '
        Me.rodapeStringDeConexao.Name = "rodapeStringDeConexao"
        Me.rodapeStringDeConexao.Size = New System.Drawing.Size(34, 17)
        Me.rodapeStringDeConexao.Text = "Vazio"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(743, 465)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(313, 27)
        Me.TextBox1.TabIndex = 29
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(538, 465)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(199, 27)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "xx"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(743, 432)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(313, 27)
        Me.TextBox2.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(538, 432)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(199, 27)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "xx"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoMascara
        '
        Me.textoMascara.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoMascara.Location = New System.Drawing.Point(743, 399)
        Me.textoMascara.Name = "textoMascara"
        Me.textoMascara.Size = New System.Drawing.Size(313, 27)
        Me.textoMascara.TabIndex = 25
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Silver
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(538, 399)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(199, 27)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Mácara:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoValidacao
        '
        Me.textoValidacao.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValidacao.Location = New System.Drawing.Point(743, 366)
        Me.textoValidacao.Name = "textoValidacao"
        Me.textoValidacao.Size = New System.Drawing.Size(313, 27)
        Me.textoValidacao.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Silver
        Me.Label11.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(538, 366)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(199, 27)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Validação:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataRegisto
        '
        Me.textoDataRegisto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataRegisto.Location = New System.Drawing.Point(743, 333)
        Me.textoDataRegisto.Name = "textoDataRegisto"
        Me.textoDataRegisto.Size = New System.Drawing.Size(313, 27)
        Me.textoDataRegisto.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Silver
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(538, 333)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(199, 27)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Data registo:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTotalMaquinas
        '
        Me.textoTotalMaquinas.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTotalMaquinas.Location = New System.Drawing.Point(743, 300)
        Me.textoTotalMaquinas.Name = "textoTotalMaquinas"
        Me.textoTotalMaquinas.Size = New System.Drawing.Size(313, 27)
        Me.textoTotalMaquinas.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Silver
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(538, 300)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(199, 27)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Total Máquinas:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmRegistoANTIGO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1323, 649)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.textoMascara)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.textoValidacao)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.textoDataRegisto)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.textoTotalMaquinas)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.textoSerial)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.textoChavePrivada)
        Me.Controls.Add(Me.textoUsername)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.rodapeCodigoLicenca)
        Me.Controls.Add(Me.textoCodigoModulo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.textoTempo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.textoNomeModulo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.textoNIF)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoLicença)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "FrmRegistoANTIGO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmRegisto"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoLicença As System.Windows.Forms.TextBox
    Friend WithEvents textoNIF As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents textoNomeModulo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents textoTempo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoCodigoModulo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rodapeCodigoLicenca As System.Windows.Forms.Label
    Friend WithEvents textoUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoChavePrivada As System.Windows.Forms.RichTextBox
    Friend WithEvents textoSerial As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoMascara As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoValidacao As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents textoDataRegisto As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents textoTotalMaquinas As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
