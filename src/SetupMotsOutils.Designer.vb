<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SetUpMotsOutils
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
        Me.MotsOutil = New System.Windows.Forms.ListBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonSupprimerMot = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxAjouterMot = New System.Windows.Forms.TextBox()
        Me.ButtonAjouterMot = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'MotsOutil
        '
        Me.MotsOutil.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotsOutil.FormattingEnabled = True
        Me.MotsOutil.ItemHeight = 20
        Me.MotsOutil.Location = New System.Drawing.Point(8, 8)
        Me.MotsOutil.MultiColumn = True
        Me.MotsOutil.Name = "MotsOutil"
        Me.MotsOutil.Size = New System.Drawing.Size(493, 324)
        Me.MotsOutil.Sorted = True
        Me.MotsOutil.TabIndex = 0
        '
        'OK
        '
        Me.OK.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OK.Location = New System.Drawing.Point(338, 484)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(77, 36)
        Me.OK.TabIndex = 1
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.Location = New System.Drawing.Point(421, 484)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(77, 36)
        Me.Cancel.TabIndex = 2
        Me.Cancel.Text = "Annuler"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 362)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Supprimer le mot sélectionné de la liste"
        '
        'ButtonSupprimerMot
        '
        Me.ButtonSupprimerMot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSupprimerMot.Location = New System.Drawing.Point(96, 393)
        Me.ButtonSupprimerMot.Name = "ButtonSupprimerMot"
        Me.ButtonSupprimerMot.Size = New System.Drawing.Size(102, 34)
        Me.ButtonSupprimerMot.TabIndex = 4
        Me.ButtonSupprimerMot.Text = "Supprimer"
        Me.ButtonSupprimerMot.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(324, 362)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Ajouter un mot à la liste"
        '
        'TextBoxAjouterMot
        '
        Me.TextBoxAjouterMot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAjouterMot.Location = New System.Drawing.Point(314, 393)
        Me.TextBoxAjouterMot.Name = "TextBoxAjouterMot"
        Me.TextBoxAjouterMot.Size = New System.Drawing.Size(187, 26)
        Me.TextBoxAjouterMot.TabIndex = 6
        '
        'ButtonAjouterMot
        '
        Me.ButtonAjouterMot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAjouterMot.Location = New System.Drawing.Point(358, 425)
        Me.ButtonAjouterMot.Name = "ButtonAjouterMot"
        Me.ButtonAjouterMot.Size = New System.Drawing.Size(102, 34)
        Me.ButtonAjouterMot.TabIndex = 7
        Me.ButtonAjouterMot.Text = "Ajouter"
        Me.ButtonAjouterMot.UseVisualStyleBackColor = True
        '
        'SetUpMotsOutils
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(510, 530)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonAjouterMot)
        Me.Controls.Add(Me.TextBoxAjouterMot)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonSupprimerMot)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.MotsOutil)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "SetUpMotsOutils"
        Me.Text = "Création/Modification de la liste des mots outils"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MotsOutil As ListBox
    Friend WithEvents OK As Button
    Friend WithEvents Cancel As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ButtonSupprimerMot As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBoxAjouterMot As TextBox
    Friend WithEvents ButtonAjouterMot As Button
End Class
