<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTextos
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
        Me.textoNomeOriginal = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.legendaNomeFinal = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'textoNomeOriginal
        '
        Me.textoNomeOriginal.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoNomeOriginal.Location = New System.Drawing.Point(229, 88)
        Me.textoNomeOriginal.Name = "textoNomeOriginal"
        Me.textoNomeOriginal.Size = New System.Drawing.Size(376, 27)
        Me.textoNomeOriginal.TabIndex = 0
        Me.textoNomeOriginal.Text = "Carlos Eduardo Fonseca Ribeiro"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(229, 174)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(376, 49)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Abreviar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'legendaNomeFinal
        '
        Me.legendaNomeFinal.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeFinal.ForeColor = System.Drawing.Color.Green
        Me.legendaNomeFinal.Location = New System.Drawing.Point(225, 122)
        Me.legendaNomeFinal.Name = "legendaNomeFinal"
        Me.legendaNomeFinal.Size = New System.Drawing.Size(380, 31)
        Me.legendaNomeFinal.TabIndex = 2
        Me.legendaNomeFinal.Text = "Label1"
        Me.legendaNomeFinal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmTextos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 399)
        Me.Controls.Add(Me.legendaNomeFinal)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.textoNomeOriginal)
        Me.Name = "FrmTextos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "tESTOS"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents textoNomeOriginal As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents legendaNomeFinal As System.Windows.Forms.Label
End Class
