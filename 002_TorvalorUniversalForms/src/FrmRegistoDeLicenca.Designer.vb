<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistoDeLicenca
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoLicencaCodificadaNova = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.textoChavePrivada = New System.Windows.Forms.TextBox()
        Me.legendaCliente = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.rodapeCodigoModuloInformado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNifDoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValidacaoInformada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeStringDeConexaoDeLicencas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Código da licença:"
        '
        'textoLicencaCodificadaNova
        '
        Me.textoLicencaCodificadaNova.Location = New System.Drawing.Point(12, 30)
        Me.textoLicencaCodificadaNova.Multiline = True
        Me.textoLicencaCodificadaNova.Name = "textoLicencaCodificadaNova"
        Me.textoLicencaCodificadaNova.Size = New System.Drawing.Size(560, 60)
        Me.textoLicencaCodificadaNova.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Chave privada (PEM):"
        '
        'textoChavePrivada
        '
        Me.textoChavePrivada.Location = New System.Drawing.Point(12, 118)
        Me.textoChavePrivada.Multiline = True
        Me.textoChavePrivada.Name = "textoChavePrivada"
        Me.textoChavePrivada.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textoChavePrivada.Size = New System.Drawing.Size(560, 120)
        Me.textoChavePrivada.TabIndex = 1
        '
        'legendaCliente
        '
        Me.legendaCliente.AutoSize = True
        Me.legendaCliente.Location = New System.Drawing.Point(12, 250)
        Me.legendaCliente.Name = "legendaCliente"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(472, 246)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Registar"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rodapeCodigoModuloInformado, Me.rodapeNifDoCliente, Me.rodapeValidacaoInformada, Me.rodapeStringDeConexao, Me.rodapeStringDeConexaoDeLicencas})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.rodapeCodigoModuloInformado.Name = "rodapeCodigoModuloInformado"
        Me.rodapeCodigoModuloInformado.Text = "Vazio"
        Me.rodapeNifDoCliente.Name = "rodapeNifDoCliente"
        Me.rodapeValidacaoInformada.Name = "rodapeValidacaoInformada"
        Me.rodapeStringDeConexao.Name = "rodapeStringDeConexao"
        Me.rodapeStringDeConexao.Text = "Vazio"
        Me.rodapeStringDeConexaoDeLicencas.Name = "rodapeStringDeConexaoDeLicencas"
        '
        'FrmRegistoDeLicenca
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(584, 310)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.textoLicencaCodificadaNova)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.textoChavePrivada)
        Me.Controls.Add(Me.legendaCliente)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "FrmRegistoDeLicenca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registo de licença"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents textoLicencaCodificadaNova As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents textoChavePrivada As System.Windows.Forms.TextBox
    Friend WithEvents legendaCliente As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Public WithEvents rodapeCodigoModuloInformado As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeNifDoCliente As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeValidacaoInformada As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexao As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents rodapeStringDeConexaoDeLicencas As System.Windows.Forms.ToolStripStatusLabel
End Class
