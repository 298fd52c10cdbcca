<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F01Serial2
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
        Me.textoNumero = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoSerialBruto = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.textoDataInstalacao = New System.Windows.Forms.DateTimePicker()
        Me.textoDataExpiracao = New System.Windows.Forms.Label()
        Me.textoTempoConvertido = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.textoChave = New System.Windows.Forms.MaskedTextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.legendaDataUltimoRegisto = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.legendaDataUltimaActualizacao = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.legendaDataInstalacao = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.legendaChave = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.textoSerialFinalDesc = New System.Windows.Forms.MaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.textoModulo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoNif = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.legendaNif2 = New System.Windows.Forms.Label()
        Me.legendaModulo2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.legendaDias2 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.legendaTempoRestante = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 38)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(195, 33)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Gerar serial"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'textoNumero
        '
        Me.textoNumero.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNumero.Location = New System.Drawing.Point(429, 6)
        Me.textoNumero.Name = "textoNumero"
        Me.textoNumero.Size = New System.Drawing.Size(41, 29)
        Me.textoNumero.TabIndex = 1
        Me.textoNumero.Text = "06"
        Me.textoNumero.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(353, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 28)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Tempo:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoSerialBruto
        '
        Me.textoSerialBruto.BackColor = System.Drawing.Color.White
        Me.textoSerialBruto.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSerialBruto.Location = New System.Drawing.Point(353, 40)
        Me.textoSerialBruto.Name = "textoSerialBruto"
        Me.textoSerialBruto.Size = New System.Drawing.Size(329, 29)
        Me.textoSerialBruto.TabIndex = 3
        Me.textoSerialBruto.Text = "VAZIO"
        Me.textoSerialBruto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(222, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 29)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Bruto:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(231, 29)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Serial final"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(250, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(182, 37)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Descodificar serial"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 24)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Tempo de uso:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(257, 224)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(166, 24)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Data de instal:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoDataInstalacao
        '
        Me.textoDataInstalacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataInstalacao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataInstalacao.Location = New System.Drawing.Point(167, 298)
        Me.textoDataInstalacao.Name = "textoDataInstalacao"
        Me.textoDataInstalacao.Size = New System.Drawing.Size(131, 29)
        Me.textoDataInstalacao.TabIndex = 17
        '
        'textoDataExpiracao
        '
        Me.textoDataExpiracao.BackColor = System.Drawing.Color.Gray
        Me.textoDataExpiracao.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataExpiracao.ForeColor = System.Drawing.Color.White
        Me.textoDataExpiracao.Location = New System.Drawing.Point(258, 252)
        Me.textoDataExpiracao.Name = "textoDataExpiracao"
        Me.textoDataExpiracao.Size = New System.Drawing.Size(165, 23)
        Me.textoDataExpiracao.TabIndex = 18
        Me.textoDataExpiracao.Text = "Vazio"
        Me.textoDataExpiracao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTempoConvertido
        '
        Me.textoTempoConvertido.BackColor = System.Drawing.Color.Gray
        Me.textoTempoConvertido.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTempoConvertido.ForeColor = System.Drawing.Color.White
        Me.textoTempoConvertido.Location = New System.Drawing.Point(20, 251)
        Me.textoTempoConvertido.Name = "textoTempoConvertido"
        Me.textoTempoConvertido.Size = New System.Drawing.Size(135, 24)
        Me.textoTempoConvertido.TabIndex = 21
        Me.textoTempoConvertido.Text = "Vzio"
        Me.textoTempoConvertido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 299)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(149, 28)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Data de inst:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(695, 98)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(268, 43)
        Me.Button3.TabIndex = 25
        Me.Button3.Text = "Buscar o serial"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(695, 53)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(268, 39)
        Me.Button4.TabIndex = 24
        Me.Button4.Text = "Alterar a chave (Serial)"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'textoChave
        '
        Me.textoChave.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoChave.Location = New System.Drawing.Point(695, 12)
        Me.textoChave.Name = "textoChave"
        Me.textoChave.Size = New System.Drawing.Size(268, 35)
        Me.textoChave.TabIndex = 23
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.legendaDataUltimoRegisto)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.legendaDataUltimaActualizacao)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.legendaDataInstalacao)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.legendaChave)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(637, 162)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 195)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informações do registo"
        '
        'legendaDataUltimoRegisto
        '
        Me.legendaDataUltimoRegisto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaDataUltimoRegisto.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDataUltimoRegisto.Location = New System.Drawing.Point(155, 160)
        Me.legendaDataUltimoRegisto.Name = "legendaDataUltimoRegisto"
        Me.legendaDataUltimoRegisto.Size = New System.Drawing.Size(309, 29)
        Me.legendaDataUltimoRegisto.TabIndex = 20
        Me.legendaDataUltimoRegisto.Text = "--/--/----"
        Me.legendaDataUltimoRegisto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(6, 160)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(143, 29)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "D. Ins. Chave:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaDataUltimaActualizacao
        '
        Me.legendaDataUltimaActualizacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaDataUltimaActualizacao.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDataUltimaActualizacao.Location = New System.Drawing.Point(155, 90)
        Me.legendaDataUltimaActualizacao.Name = "legendaDataUltimaActualizacao"
        Me.legendaDataUltimaActualizacao.Size = New System.Drawing.Size(309, 29)
        Me.legendaDataUltimaActualizacao.TabIndex = 16
        Me.legendaDataUltimaActualizacao.Text = "--/--/----"
        Me.legendaDataUltimaActualizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(143, 29)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "D. Actualização:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaDataInstalacao
        '
        Me.legendaDataInstalacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaDataInstalacao.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDataInstalacao.Location = New System.Drawing.Point(155, 56)
        Me.legendaDataInstalacao.Name = "legendaDataInstalacao"
        Me.legendaDataInstalacao.Size = New System.Drawing.Size(309, 29)
        Me.legendaDataInstalacao.TabIndex = 14
        Me.legendaDataInstalacao.Text = "--/--/----"
        Me.legendaDataInstalacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 29)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "D. Instalação:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaChave
        '
        Me.legendaChave.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.legendaChave.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaChave.Location = New System.Drawing.Point(155, 22)
        Me.legendaChave.Name = "legendaChave"
        Me.legendaChave.Size = New System.Drawing.Size(309, 29)
        Me.legendaChave.TabIndex = 12
        Me.legendaChave.Text = "--/--/----"
        Me.legendaChave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(143, 29)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Chave:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(660, 363)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(398, 37)
        Me.Button5.TabIndex = 27
        Me.Button5.Text = "ver dados actuais"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'textoSerialFinalDesc
        '
        Me.textoSerialFinalDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoSerialFinalDesc.Location = New System.Drawing.Point(12, 106)
        Me.textoSerialFinalDesc.Name = "textoSerialFinalDesc"
        Me.textoSerialFinalDesc.Size = New System.Drawing.Size(231, 35)
        Me.textoSerialFinalDesc.TabIndex = 28
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 28)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Módulo:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoModulo
        '
        Me.textoModulo.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoModulo.Location = New System.Drawing.Point(84, 6)
        Me.textoModulo.Name = "textoModulo"
        Me.textoModulo.Size = New System.Drawing.Size(41, 26)
        Me.textoModulo.TabIndex = 29
        Me.textoModulo.Text = "VD"
        Me.textoModulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(131, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 28)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Nif:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoNif
        '
        Me.textoNif.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNif.Location = New System.Drawing.Point(175, 6)
        Me.textoNif.Name = "textoNif"
        Me.textoNif.Size = New System.Drawing.Size(147, 26)
        Me.textoNif.TabIndex = 31
        Me.textoNif.Text = "5000123456"
        Me.textoNif.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 154)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 24)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "NIF:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaNif2
        '
        Me.legendaNif2.BackColor = System.Drawing.Color.Gray
        Me.legendaNif2.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNif2.ForeColor = System.Drawing.Color.White
        Me.legendaNif2.Location = New System.Drawing.Point(72, 154)
        Me.legendaNif2.Name = "legendaNif2"
        Me.legendaNif2.Size = New System.Drawing.Size(147, 24)
        Me.legendaNif2.TabIndex = 34
        Me.legendaNif2.Text = "Vzio"
        Me.legendaNif2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaModulo2
        '
        Me.legendaModulo2.BackColor = System.Drawing.Color.Gray
        Me.legendaModulo2.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaModulo2.ForeColor = System.Drawing.Color.White
        Me.legendaModulo2.Location = New System.Drawing.Point(306, 154)
        Me.legendaModulo2.Name = "legendaModulo2"
        Me.legendaModulo2.Size = New System.Drawing.Size(147, 24)
        Me.legendaModulo2.TabIndex = 36
        Me.legendaModulo2.Text = "Vzio"
        Me.legendaModulo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(246, 154)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 24)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Módulo:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'legendaDias2
        '
        Me.legendaDias2.BackColor = System.Drawing.Color.Gray
        Me.legendaDias2.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDias2.ForeColor = System.Drawing.Color.White
        Me.legendaDias2.Location = New System.Drawing.Point(72, 188)
        Me.legendaDias2.Name = "legendaDias2"
        Me.legendaDias2.Size = New System.Drawing.Size(147, 24)
        Me.legendaDias2.TabIndex = 38
        Me.legendaDias2.Text = "Vzio"
        Me.legendaDias2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(12, 188)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 24)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "Dias:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(304, 295)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(182, 37)
        Me.Button6.TabIndex = 41
        Me.Button6.Text = "Buscar tempo"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'legendaTempoRestante
        '
        Me.legendaTempoRestante.BackColor = System.Drawing.Color.Gray
        Me.legendaTempoRestante.Font = New System.Drawing.Font("Trebuchet MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTempoRestante.ForeColor = System.Drawing.Color.White
        Me.legendaTempoRestante.Location = New System.Drawing.Point(9, 361)
        Me.legendaTempoRestante.Name = "legendaTempoRestante"
        Me.legendaTempoRestante.Size = New System.Drawing.Size(165, 23)
        Me.legendaTempoRestante.TabIndex = 43
        Me.legendaTempoRestante.Text = "Vazio"
        Me.legendaTempoRestante.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 333)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(166, 24)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Tempo restante:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(328, 363)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(182, 37)
        Me.Button7.TabIndex = 44
        Me.Button7.Text = "Testar conexao"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'F01Serial2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1141, 429)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.legendaTempoRestante)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.legendaDias2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.legendaModulo2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.legendaNif2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.textoNif)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.textoModulo)
        Me.Controls.Add(Me.textoSerialFinalDesc)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.textoChave)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.textoTempoConvertido)
        Me.Controls.Add(Me.textoDataExpiracao)
        Me.Controls.Add(Me.textoDataInstalacao)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoSerialBruto)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textoNumero)
        Me.Controls.Add(Me.Button1)
        Me.Name = "F01Serial2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents textoNumero As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textoSerialBruto As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents textoDataInstalacao As System.Windows.Forms.DateTimePicker
    Friend WithEvents textoDataExpiracao As System.Windows.Forms.Label
    Friend WithEvents textoTempoConvertido As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents textoChave As System.Windows.Forms.MaskedTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents legendaDataUltimoRegisto As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents legendaDataUltimaActualizacao As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents legendaDataInstalacao As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents legendaChave As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents textoSerialFinalDesc As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents textoModulo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents textoNif As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents legendaNif2 As System.Windows.Forms.Label
    Friend WithEvents legendaModulo2 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents legendaDias2 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents legendaTempoRestante As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
End Class
