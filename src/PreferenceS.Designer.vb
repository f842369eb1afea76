<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreferenceS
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
    'Elle peut être modifiée en utilisant le Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CouleurSyllabe1 = New System.Windows.Forms.Button()
        Me.CouleurSyllabe2 = New System.Windows.Forms.Button()
        Me.CouleurMuettes = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.ParametreDefaut = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SyllabeEnGrasO = New System.Windows.Forms.RadioButton()
        Me.SyllabeEnGrasN = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CouleurSyllabe1
        '
        Me.CouleurSyllabe1.Location = New System.Drawing.Point(65, 125)
        Me.CouleurSyllabe1.Name = "CouleurSyllabe1"
        Me.CouleurSyllabe1.Size = New System.Drawing.Size(44, 44)
        Me.CouleurSyllabe1.TabIndex = 0
        Me.CouleurSyllabe1.UseVisualStyleBackColor = True
        '
        'CouleurSyllabe2
        '
        Me.CouleurSyllabe2.Location = New System.Drawing.Point(133, 125)
        Me.CouleurSyllabe2.Name = "CouleurSyllabe2"
        Me.CouleurSyllabe2.Size = New System.Drawing.Size(44, 44)
        Me.CouleurSyllabe2.TabIndex = 1
        Me.CouleurSyllabe2.UseVisualStyleBackColor = True
        '
        'CouleurMuettes
        '
        Me.CouleurMuettes.Location = New System.Drawing.Point(342, 125)
        Me.CouleurMuettes.Name = "CouleurMuettes"
        Me.CouleurMuettes.Size = New System.Drawing.Size(44, 44)
        Me.CouleurMuettes.TabIndex = 2
        Me.CouleurMuettes.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(238, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Choisir les couleurs des Syllabes"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(252, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(269, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Choisir la couleur des lettres muettes"
        '
        'OK
        '
        Me.OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK.Location = New System.Drawing.Point(322, 203)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(64, 30)
        Me.OK.TabIndex = 6
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.Location = New System.Drawing.Point(404, 203)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(72, 30)
        Me.Cancel.TabIndex = 7
        Me.Cancel.Text = "Annuler"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'ParametreDefaut
        '
        Me.ParametreDefaut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ParametreDefaut.Location = New System.Drawing.Point(12, 203)
        Me.ParametreDefaut.Name = "ParametreDefaut"
        Me.ParametreDefaut.Size = New System.Drawing.Size(208, 30)
        Me.ParametreDefaut.TabIndex = 8
        Me.ParametreDefaut.Text = "Paramètres par défaut"
        Me.ParametreDefaut.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(461, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Mettre les syllabes en évidence avec Gras + Souligné / non Gras"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SyllabeEnGrasN)
        Me.Panel1.Controls.Add(Me.SyllabeEnGrasO)
        Me.Panel1.Location = New System.Drawing.Point(142, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(224, 36)
        Me.Panel1.TabIndex = 10
        '
        'SyllabeEnGrasO
        '
        Me.SyllabeEnGrasO.AutoSize = True
        Me.SyllabeEnGrasO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SyllabeEnGrasO.Location = New System.Drawing.Point(12, 8)
        Me.SyllabeEnGrasO.Name = "SyllabeEnGrasO"
        Me.SyllabeEnGrasO.Size = New System.Drawing.Size(51, 24)
        Me.SyllabeEnGrasO.TabIndex = 0
        Me.SyllabeEnGrasO.TabStop = True
        Me.SyllabeEnGrasO.Text = "Oui"
        Me.SyllabeEnGrasO.UseVisualStyleBackColor = True
        '
        'SyllabeEnGrasN
        '
        Me.SyllabeEnGrasN.AutoSize = True
        Me.SyllabeEnGrasN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SyllabeEnGrasN.Location = New System.Drawing.Point(119, 8)
        Me.SyllabeEnGrasN.Name = "SyllabeEnGrasN"
        Me.SyllabeEnGrasN.Size = New System.Drawing.Size(56, 24)
        Me.SyllabeEnGrasN.TabIndex = 1
        Me.SyllabeEnGrasN.TabStop = True
        Me.SyllabeEnGrasN.Text = "Non"
        Me.SyllabeEnGrasN.UseVisualStyleBackColor = True
        '
        'PreferenceS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(524, 245)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ParametreDefaut)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CouleurMuettes)
        Me.Controls.Add(Me.CouleurSyllabe2)
        Me.Controls.Add(Me.CouleurSyllabe1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "PreferenceS"
        Me.Text = "Preferences Syllabes"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CouleurSyllabe1 As System.Windows.Forms.Button
    Friend WithEvents CouleurSyllabe2 As System.Windows.Forms.Button
    Friend WithEvents CouleurMuettes As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents ParametreDefaut As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SyllabeEnGrasN As System.Windows.Forms.RadioButton
    Friend WithEvents SyllabeEnGrasO As System.Windows.Forms.RadioButton
End Class
