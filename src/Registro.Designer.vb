<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Registro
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
        Me.LabelClave = New System.Windows.Forms.Label
        Me.LabelCodigo = New System.Windows.Forms.Label
        Me.TextBoxCodigo = New System.Windows.Forms.TextBox
        Me.ButtonRegistrar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelClave
        '
        Me.LabelClave.Location = New System.Drawing.Point(22, 19)
        Me.LabelClave.Name = "LabelClave"
        Me.LabelClave.Size = New System.Drawing.Size(320, 23)
        Me.LabelClave.TabIndex = 0
        '
        'LabelCodigo
        '
        Me.LabelCodigo.Location = New System.Drawing.Point(22, 52)
        Me.LabelCodigo.Name = "LabelCodigo"
        Me.LabelCodigo.Size = New System.Drawing.Size(320, 23)
        Me.LabelCodigo.TabIndex = 1
        Me.LabelCodigo.Text = "Código de registro:"
        '
        'TextBoxCodigo
        '
        Me.TextBoxCodigo.Location = New System.Drawing.Point(22, 78)
        Me.TextBoxCodigo.Name = "TextBoxCodigo"
        Me.TextBoxCodigo.Size = New System.Drawing.Size(320, 20)
        Me.TextBoxCodigo.TabIndex = 2
        '
        'ButtonRegistrar
        '
        Me.ButtonRegistrar.Location = New System.Drawing.Point(257, 112)
        Me.ButtonRegistrar.Name = "ButtonRegistrar"
        Me.ButtonRegistrar.Size = New System.Drawing.Size(85, 23)
        Me.ButtonRegistrar.TabIndex = 3
        Me.ButtonRegistrar.Text = "Registrar"
        Me.ButtonRegistrar.UseVisualStyleBackColor = True
        '
        'Registro
        '
        Me.AcceptButton = Me.ButtonRegistrar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(364, 150)
        Me.Controls.Add(Me.ButtonRegistrar)
        Me.Controls.Add(Me.TextBoxCodigo)
        Me.Controls.Add(Me.LabelCodigo)
        Me.Controls.Add(Me.LabelClave)
        Me.Name = "Registro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de VialesBC3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelClave As System.Windows.Forms.Label
    Friend WithEvents LabelCodigo As System.Windows.Forms.Label
    Friend WithEvents TextBoxCodigo As System.Windows.Forms.TextBox
    Friend WithEvents ButtonRegistrar As System.Windows.Forms.Button
End Class
