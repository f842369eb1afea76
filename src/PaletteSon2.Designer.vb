<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PaletteSon2
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Son1 = New System.Windows.Forms.Button()
        Me.Son2 = New System.Windows.Forms.Button()
        Me.Son3 = New System.Windows.Forms.Button()
        Me.Son4 = New System.Windows.Forms.Button()
        Me.Son5 = New System.Windows.Forms.Button()
        Me.Son6 = New System.Windows.Forms.Button()
        Me.Son7 = New System.Windows.Forms.Button()
        Me.Son8 = New System.Windows.Forms.Button()
        Me.Son9 = New System.Windows.Forms.Button()
        Me.Son10 = New System.Windows.Forms.Button()
        Me.Noir = New System.Windows.Forms.Button()
        Me.Muette = New System.Windows.Forms.Button()
        Me.Fermer = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Son1
        '
        Me.Son1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son1.Location = New System.Drawing.Point(2, 6)
        Me.Son1.Name = "Son1"
        Me.Son1.Size = New System.Drawing.Size(68, 25)
        Me.Son1.TabIndex = 0
        Me.Son1.Text = "S1"
        Me.Son1.UseVisualStyleBackColor = True
        '
        'Son2
        '
        Me.Son2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son2.Location = New System.Drawing.Point(2, 37)
        Me.Son2.Name = "Son2"
        Me.Son2.Size = New System.Drawing.Size(68, 25)
        Me.Son2.TabIndex = 1
        Me.Son2.Text = "S2"
        Me.Son2.UseVisualStyleBackColor = True
        '
        'Son3
        '
        Me.Son3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son3.Location = New System.Drawing.Point(2, 68)
        Me.Son3.Name = "Son3"
        Me.Son3.Size = New System.Drawing.Size(68, 25)
        Me.Son3.TabIndex = 2
        Me.Son3.Text = "S3"
        Me.Son3.UseVisualStyleBackColor = True
        '
        'Son4
        '
        Me.Son4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son4.Location = New System.Drawing.Point(2, 99)
        Me.Son4.Name = "Son4"
        Me.Son4.Size = New System.Drawing.Size(68, 25)
        Me.Son4.TabIndex = 3
        Me.Son4.Text = "S4"
        Me.Son4.UseVisualStyleBackColor = True
        '
        'Son5
        '
        Me.Son5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son5.Location = New System.Drawing.Point(2, 130)
        Me.Son5.Name = "Son5"
        Me.Son5.Size = New System.Drawing.Size(68, 25)
        Me.Son5.TabIndex = 4
        Me.Son5.Text = "S5"
        Me.Son5.UseVisualStyleBackColor = True
        '
        'Son6
        '
        Me.Son6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son6.Location = New System.Drawing.Point(2, 161)
        Me.Son6.Name = "Son6"
        Me.Son6.Size = New System.Drawing.Size(68, 25)
        Me.Son6.TabIndex = 5
        Me.Son6.Text = "S6"
        Me.Son6.UseVisualStyleBackColor = True
        '
        'Son7
        '
        Me.Son7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son7.Location = New System.Drawing.Point(2, 192)
        Me.Son7.Name = "Son7"
        Me.Son7.Size = New System.Drawing.Size(68, 25)
        Me.Son7.TabIndex = 6
        Me.Son7.Text = "S7"
        Me.Son7.UseVisualStyleBackColor = True
        '
        'Son8
        '
        Me.Son8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son8.Location = New System.Drawing.Point(2, 223)
        Me.Son8.Name = "Son8"
        Me.Son8.Size = New System.Drawing.Size(68, 25)
        Me.Son8.TabIndex = 7
        Me.Son8.Text = "S8"
        Me.Son8.UseVisualStyleBackColor = True
        '
        'Son9
        '
        Me.Son9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son9.Location = New System.Drawing.Point(2, 254)
        Me.Son9.Name = "Son9"
        Me.Son9.Size = New System.Drawing.Size(68, 25)
        Me.Son9.TabIndex = 8
        Me.Son9.Text = "S9"
        Me.Son9.UseVisualStyleBackColor = True
        '
        'Son10
        '
        Me.Son10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Son10.Location = New System.Drawing.Point(2, 285)
        Me.Son10.Name = "Son10"
        Me.Son10.Size = New System.Drawing.Size(68, 25)
        Me.Son10.TabIndex = 9
        Me.Son10.Text = "S10"
        Me.Son10.UseVisualStyleBackColor = True
        '
        'Noir
        '
        Me.Noir.BackColor = System.Drawing.Color.Black
        Me.Noir.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Noir.ForeColor = System.Drawing.Color.White
        Me.Noir.Location = New System.Drawing.Point(2, 332)
        Me.Noir.Name = "Noir"
        Me.Noir.Size = New System.Drawing.Size(68, 25)
        Me.Noir.TabIndex = 10
        Me.Noir.Text = "Noir"
        Me.Noir.UseVisualStyleBackColor = False
        '
        'Muette
        '
        Me.Muette.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Muette.Location = New System.Drawing.Point(2, 363)
        Me.Muette.Name = "Muette"
        Me.Muette.Size = New System.Drawing.Size(68, 25)
        Me.Muette.TabIndex = 11
        Me.Muette.Text = "Muette"
        Me.Muette.UseVisualStyleBackColor = True
        '
        'Fermer
        '
        Me.Fermer.BackColor = System.Drawing.Color.Lime
        Me.Fermer.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fermer.Location = New System.Drawing.Point(1, 424)
        Me.Fermer.Name = "Fermer"
        Me.Fermer.Size = New System.Drawing.Size(68, 25)
        Me.Fermer.TabIndex = 13
        Me.Fermer.Text = "Fermer"
        Me.Fermer.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Couleur", "Surligné"})
        Me.ComboBox1.Location = New System.Drawing.Point(2, 397)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox1.TabIndex = 14
        '
        'PaletteSon2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(74, 473)
        Me.ControlBox = False
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Fermer)
        Me.Controls.Add(Me.Muette)
        Me.Controls.Add(Me.Noir)
        Me.Controls.Add(Me.Son10)
        Me.Controls.Add(Me.Son9)
        Me.Controls.Add(Me.Son8)
        Me.Controls.Add(Me.Son7)
        Me.Controls.Add(Me.Son6)
        Me.Controls.Add(Me.Son5)
        Me.Controls.Add(Me.Son4)
        Me.Controls.Add(Me.Son3)
        Me.Controls.Add(Me.Son2)
        Me.Controls.Add(Me.Son1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PaletteSon2"
        Me.Text = "Palette Son"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Son1 As Button
    Friend WithEvents Son2 As Button
    Friend WithEvents Son3 As Button
    Friend WithEvents Son4 As Button
    Friend WithEvents Son5 As Button
    Friend WithEvents Son6 As Button
    Friend WithEvents Son7 As Button
    Friend WithEvents Son8 As Button
    Friend WithEvents Son9 As Button
    Friend WithEvents Son10 As Button
    Friend WithEvents Noir As Button
    Friend WithEvents Muette As Button
    Friend WithEvents Fermer As Button
    Friend WithEvents ComboBox1 As ComboBox
End Class
