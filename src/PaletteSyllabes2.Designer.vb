<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaletteSyllabes2
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Syllabe2 = New System.Windows.Forms.Button()
        Me.Syllabe1 = New System.Windows.Forms.Button()
        Me.Fermer = New System.Windows.Forms.Button()
        Me.Muette = New System.Windows.Forms.Button()
        Me.Noir = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Syllabe2
        '
        Me.Syllabe2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Syllabe2.Location = New System.Drawing.Point(2, 43)
        Me.Syllabe2.Name = "Syllabe2"
        Me.Syllabe2.Size = New System.Drawing.Size(68, 25)
        Me.Syllabe2.TabIndex = 3
        Me.Syllabe2.Text = "S2"
        Me.Syllabe2.UseVisualStyleBackColor = True
        '
        'Syllabe1
        '
        Me.Syllabe1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Syllabe1.Location = New System.Drawing.Point(2, 12)
        Me.Syllabe1.Name = "Syllabe1"
        Me.Syllabe1.Size = New System.Drawing.Size(68, 25)
        Me.Syllabe1.TabIndex = 2
        Me.Syllabe1.Text = "S1"
        Me.Syllabe1.UseVisualStyleBackColor = True
        '
        'Fermer
        '
        Me.Fermer.BackColor = System.Drawing.Color.Lime
        Me.Fermer.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fermer.Location = New System.Drawing.Point(2, 146)
        Me.Fermer.Name = "Fermer"
        Me.Fermer.Size = New System.Drawing.Size(68, 25)
        Me.Fermer.TabIndex = 16
        Me.Fermer.Text = "Fermer"
        Me.Fermer.UseVisualStyleBackColor = False
        '
        'Muette
        '
        Me.Muette.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Muette.Location = New System.Drawing.Point(2, 115)
        Me.Muette.Name = "Muette"
        Me.Muette.Size = New System.Drawing.Size(68, 25)
        Me.Muette.TabIndex = 15
        Me.Muette.Text = "Muette"
        Me.Muette.UseVisualStyleBackColor = True
        '
        'Noir
        '
        Me.Noir.BackColor = System.Drawing.Color.Black
        Me.Noir.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Noir.ForeColor = System.Drawing.Color.White
        Me.Noir.Location = New System.Drawing.Point(2, 84)
        Me.Noir.Name = "Noir"
        Me.Noir.Size = New System.Drawing.Size(68, 25)
        Me.Noir.TabIndex = 14
        Me.Noir.Text = "Noir"
        Me.Noir.UseVisualStyleBackColor = False
        '
        'PaletteSyllabes2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(74, 181)
        Me.ControlBox = False
        Me.Controls.Add(Me.Fermer)
        Me.Controls.Add(Me.Muette)
        Me.Controls.Add(Me.Noir)
        Me.Controls.Add(Me.Syllabe2)
        Me.Controls.Add(Me.Syllabe1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PaletteSyllabes2"
        Me.Text = "Palette"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Syllabe2 As Button
    Friend WithEvents Syllabe1 As Button
    Friend WithEvents Fermer As Button
    Friend WithEvents Muette As Button
    Friend WithEvents Noir As Button
End Class
