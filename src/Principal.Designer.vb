<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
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
        Me.ButtonIndices = New System.Windows.Forms.Button
        Me.ButtonInstalar = New System.Windows.Forms.Button
        Me.ButtonSalir = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.SuspendLayout()
        '
        'ButtonIndices
        '
        Me.ButtonIndices.BackColor = System.Drawing.Color.LightGray
        Me.ButtonIndices.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.ButtonIndices.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.ButtonIndices.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonIndices.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonIndices.Location = New System.Drawing.Point(24, 448)
        Me.ButtonIndices.Name = "ButtonIndices"
        Me.ButtonIndices.Size = New System.Drawing.Size(249, 32)
        Me.ButtonIndices.TabIndex = 1
        Me.ButtonIndices.Text = "ÍNDICES"
        Me.ButtonIndices.UseVisualStyleBackColor = False
        '
        'ButtonInstalar
        '
        Me.ButtonInstalar.BackColor = System.Drawing.Color.LightGray
        Me.ButtonInstalar.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.ButtonInstalar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.ButtonInstalar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonInstalar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInstalar.Location = New System.Drawing.Point(279, 448)
        Me.ButtonInstalar.Name = "ButtonInstalar"
        Me.ButtonInstalar.Size = New System.Drawing.Size(249, 32)
        Me.ButtonInstalar.TabIndex = 2
        Me.ButtonInstalar.Text = "INSTALAR BC3"
        Me.ButtonInstalar.UseVisualStyleBackColor = False
        '
        'ButtonSalir
        '
        Me.ButtonSalir.BackColor = System.Drawing.Color.LightGray
        Me.ButtonSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.ButtonSalir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSalir.Location = New System.Drawing.Point(279, 499)
        Me.ButtonSalir.Name = "ButtonSalir"
        Me.ButtonSalir.Size = New System.Drawing.Size(249, 32)
        Me.ButtonSalir.TabIndex = 3
        Me.ButtonSalir.Text = "Salir"
        Me.ButtonSalir.UseVisualStyleBackColor = False
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Carpeta donde instalar la base de precios en BC3"
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(556, 556)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonSalir)
        Me.Controls.Add(Me.ButtonInstalar)
        Me.Controls.Add(Me.ButtonIndices)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VialesBC3"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonIndices As System.Windows.Forms.Button
    Friend WithEvents ButtonInstalar As System.Windows.Forms.Button
    Friend WithEvents ButtonSalir As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
