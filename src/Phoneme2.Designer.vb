<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Phoneme2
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
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.CouleurFR = New System.Windows.Forms.Button()
        Me.CheckBoxFR = New System.Windows.Forms.CheckBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.CouleurVR = New System.Windows.Forms.Button()
        Me.CheckBoxVR = New System.Windows.Forms.CheckBox()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.CouleurTR = New System.Windows.Forms.Button()
        Me.CheckBoxTR = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.CouleurDR = New System.Windows.Forms.Button()
        Me.CheckBoxDR = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CouleurCR = New System.Windows.Forms.Button()
        Me.CheckBoxCR = New System.Windows.Forms.CheckBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.CouleurPR = New System.Windows.Forms.Button()
        Me.CheckBoxPR = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CouleurGR = New System.Windows.Forms.Button()
        Me.CheckBoxGR = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CouleurBR = New System.Windows.Forms.Button()
        Me.CheckBoxBR = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CouleurGL = New System.Windows.Forms.Button()
        Me.CheckBoxGL = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CouleurMuette = New System.Windows.Forms.Button()
        Me.CheckBoxMuette = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CouleurFL = New System.Windows.Forms.Button()
        Me.CheckBoxFL = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CouleurCL = New System.Windows.Forms.Button()
        Me.CheckBoxCL = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.CouleurTL = New System.Windows.Forms.Button()
        Me.CheckBoxTL = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.CouleurPL = New System.Windows.Forms.Button()
        Me.CheckBoxPL = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.CouleurBL = New System.Windows.Forms.Button()
        Me.CheckBoxBL = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnDeselectionner = New System.Windows.Forms.Button()
        Me.BtnRAZ = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.EnregistrerSelection = New System.Windows.Forms.Button()
        Me.ChargerSelection = New System.Windows.Forms.Button()
        Me.ChargerCouleur = New System.Windows.Forms.Button()
        Me.EnregistrerConfig = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Souligne = New System.Windows.Forms.CheckBox()
        Me.Gras = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Col = New System.Windows.Forms.RadioButton()
        Me.Surligne = New System.Windows.Forms.RadioButton()
        Me.Panel26.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.SeaShell
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel26.Controls.Add(Me.CouleurFR)
        Me.Panel26.Controls.Add(Me.CheckBoxFR)
        Me.Panel26.Location = New System.Drawing.Point(507, 12)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(159, 36)
        Me.Panel26.TabIndex = 37
        '
        'CouleurFR
        '
        Me.CouleurFR.BackColor = System.Drawing.Color.Red
        Me.CouleurFR.Location = New System.Drawing.Point(132, 8)
        Me.CouleurFR.Name = "CouleurFR"
        Me.CouleurFR.Size = New System.Drawing.Size(20, 20)
        Me.CouleurFR.TabIndex = 1
        Me.CouleurFR.UseVisualStyleBackColor = False
        '
        'CheckBoxFR
        '
        Me.CheckBoxFR.AutoSize = True
        Me.CheckBoxFR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFR.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxFR.Name = "CheckBoxFR"
        Me.CheckBoxFR.Size = New System.Drawing.Size(34, 20)
        Me.CheckBoxFR.TabIndex = 0
        Me.CheckBoxFR.Text = "fr"
        Me.CheckBoxFR.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.SeaShell
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.CouleurVR)
        Me.Panel28.Controls.Add(Me.CheckBoxVR)
        Me.Panel28.Location = New System.Drawing.Point(507, 54)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(159, 36)
        Me.Panel28.TabIndex = 38
        '
        'CouleurVR
        '
        Me.CouleurVR.BackColor = System.Drawing.Color.Red
        Me.CouleurVR.Location = New System.Drawing.Point(132, 9)
        Me.CouleurVR.Name = "CouleurVR"
        Me.CouleurVR.Size = New System.Drawing.Size(20, 20)
        Me.CouleurVR.TabIndex = 1
        Me.CouleurVR.UseVisualStyleBackColor = False
        '
        'CheckBoxVR
        '
        Me.CheckBoxVR.AutoSize = True
        Me.CheckBoxVR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxVR.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxVR.Name = "CheckBoxVR"
        Me.CheckBoxVR.Size = New System.Drawing.Size(38, 20)
        Me.CheckBoxVR.TabIndex = 0
        Me.CheckBoxVR.Text = "vr"
        Me.CheckBoxVR.UseVisualStyleBackColor = True
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.SeaShell
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel35.Controls.Add(Me.CouleurTR)
        Me.Panel35.Controls.Add(Me.CheckBoxTR)
        Me.Panel35.Location = New System.Drawing.Point(342, 54)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(159, 36)
        Me.Panel35.TabIndex = 36
        '
        'CouleurTR
        '
        Me.CouleurTR.BackColor = System.Drawing.Color.Red
        Me.CouleurTR.Location = New System.Drawing.Point(132, 9)
        Me.CouleurTR.Name = "CouleurTR"
        Me.CouleurTR.Size = New System.Drawing.Size(20, 20)
        Me.CouleurTR.TabIndex = 1
        Me.CouleurTR.UseVisualStyleBackColor = False
        '
        'CheckBoxTR
        '
        Me.CheckBoxTR.AutoSize = True
        Me.CheckBoxTR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTR.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxTR.Name = "CheckBoxTR"
        Me.CheckBoxTR.Size = New System.Drawing.Size(34, 20)
        Me.CheckBoxTR.TabIndex = 0
        Me.CheckBoxTR.Text = "tr"
        Me.CheckBoxTR.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox19.Location = New System.Drawing.Point(342, 65)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(54, 20)
        Me.CheckBox19.TabIndex = 35
        Me.CheckBox19.Text = "[a] a"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.SeaShell
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel36.Controls.Add(Me.CouleurDR)
        Me.Panel36.Controls.Add(Me.CheckBoxDR)
        Me.Panel36.Location = New System.Drawing.Point(342, 12)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(159, 36)
        Me.Panel36.TabIndex = 34
        '
        'CouleurDR
        '
        Me.CouleurDR.BackColor = System.Drawing.Color.Red
        Me.CouleurDR.Location = New System.Drawing.Point(132, 9)
        Me.CouleurDR.Name = "CouleurDR"
        Me.CouleurDR.Size = New System.Drawing.Size(20, 20)
        Me.CouleurDR.TabIndex = 1
        Me.CouleurDR.UseVisualStyleBackColor = False
        '
        'CheckBoxDR
        '
        Me.CheckBoxDR.AutoSize = True
        Me.CheckBoxDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDR.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxDR.Name = "CheckBoxDR"
        Me.CheckBoxDR.Size = New System.Drawing.Size(39, 20)
        Me.CheckBoxDR.TabIndex = 0
        Me.CheckBoxDR.Text = "dr"
        Me.CheckBoxDR.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SeaShell
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.CouleurCR)
        Me.Panel2.Controls.Add(Me.CheckBoxCR)
        Me.Panel2.Location = New System.Drawing.Point(177, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(159, 36)
        Me.Panel2.TabIndex = 31
        '
        'CouleurCR
        '
        Me.CouleurCR.BackColor = System.Drawing.Color.Red
        Me.CouleurCR.Location = New System.Drawing.Point(132, 8)
        Me.CouleurCR.Name = "CouleurCR"
        Me.CouleurCR.Size = New System.Drawing.Size(20, 20)
        Me.CouleurCR.TabIndex = 1
        Me.CouleurCR.UseVisualStyleBackColor = False
        '
        'CheckBoxCR
        '
        Me.CheckBoxCR.AutoSize = True
        Me.CheckBoxCR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCR.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxCR.Name = "CheckBoxCR"
        Me.CheckBoxCR.Size = New System.Drawing.Size(38, 20)
        Me.CheckBoxCR.TabIndex = 0
        Me.CheckBoxCR.Text = "cr"
        Me.CheckBoxCR.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.SeaShell
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.CouleurPR)
        Me.Panel11.Controls.Add(Me.CheckBoxPR)
        Me.Panel11.Location = New System.Drawing.Point(177, 54)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(159, 36)
        Me.Panel11.TabIndex = 33
        '
        'CouleurPR
        '
        Me.CouleurPR.BackColor = System.Drawing.Color.Red
        Me.CouleurPR.Location = New System.Drawing.Point(132, 9)
        Me.CouleurPR.Name = "CouleurPR"
        Me.CouleurPR.Size = New System.Drawing.Size(20, 20)
        Me.CouleurPR.TabIndex = 1
        Me.CouleurPR.UseVisualStyleBackColor = False
        '
        'CheckBoxPR
        '
        Me.CheckBoxPR.AutoSize = True
        Me.CheckBoxPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxPR.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxPR.Name = "CheckBoxPR"
        Me.CheckBoxPR.Size = New System.Drawing.Size(39, 20)
        Me.CheckBoxPR.TabIndex = 0
        Me.CheckBoxPR.Text = "pr"
        Me.CheckBoxPR.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SeaShell
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.CouleurGR)
        Me.Panel4.Controls.Add(Me.CheckBoxGR)
        Me.Panel4.Location = New System.Drawing.Point(12, 54)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(159, 36)
        Me.Panel4.TabIndex = 32
        '
        'CouleurGR
        '
        Me.CouleurGR.BackColor = System.Drawing.Color.Red
        Me.CouleurGR.Location = New System.Drawing.Point(132, 9)
        Me.CouleurGR.Name = "CouleurGR"
        Me.CouleurGR.Size = New System.Drawing.Size(20, 20)
        Me.CouleurGR.TabIndex = 1
        Me.CouleurGR.UseVisualStyleBackColor = False
        '
        'CheckBoxGR
        '
        Me.CheckBoxGR.AutoSize = True
        Me.CheckBoxGR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxGR.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxGR.Name = "CheckBoxGR"
        Me.CheckBoxGR.Size = New System.Drawing.Size(39, 20)
        Me.CheckBoxGR.TabIndex = 0
        Me.CheckBoxGR.Text = "gr"
        Me.CheckBoxGR.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(12, 65)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(54, 20)
        Me.CheckBox3.TabIndex = 29
        Me.CheckBox3.Text = "[a] a"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.CouleurBR)
        Me.Panel1.Controls.Add(Me.CheckBoxBR)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(159, 36)
        Me.Panel1.TabIndex = 30
        '
        'CouleurBR
        '
        Me.CouleurBR.BackColor = System.Drawing.Color.Red
        Me.CouleurBR.Location = New System.Drawing.Point(132, 9)
        Me.CouleurBR.Name = "CouleurBR"
        Me.CouleurBR.Size = New System.Drawing.Size(20, 20)
        Me.CouleurBR.TabIndex = 1
        Me.CouleurBR.UseVisualStyleBackColor = False
        '
        'CheckBoxBR
        '
        Me.CheckBoxBR.AutoSize = True
        Me.CheckBoxBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxBR.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxBR.Name = "CheckBoxBR"
        Me.CheckBoxBR.Size = New System.Drawing.Size(39, 20)
        Me.CheckBoxBR.TabIndex = 0
        Me.CheckBoxBR.Text = "br"
        Me.CheckBoxBR.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightCyan
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.CouleurGL)
        Me.Panel3.Controls.Add(Me.CheckBoxGL)
        Me.Panel3.Location = New System.Drawing.Point(507, 96)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(159, 36)
        Me.Panel3.TabIndex = 47
        '
        'CouleurGL
        '
        Me.CouleurGL.BackColor = System.Drawing.Color.Red
        Me.CouleurGL.Location = New System.Drawing.Point(132, 8)
        Me.CouleurGL.Name = "CouleurGL"
        Me.CouleurGL.Size = New System.Drawing.Size(20, 20)
        Me.CouleurGL.TabIndex = 1
        Me.CouleurGL.UseVisualStyleBackColor = False
        '
        'CheckBoxGL
        '
        Me.CheckBoxGL.AutoSize = True
        Me.CheckBoxGL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxGL.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxGL.Name = "CheckBoxGL"
        Me.CheckBoxGL.Size = New System.Drawing.Size(38, 20)
        Me.CheckBoxGL.TabIndex = 0
        Me.CheckBoxGL.Text = "gl"
        Me.CheckBoxGL.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Control
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.CouleurMuette)
        Me.Panel5.Controls.Add(Me.CheckBoxMuette)
        Me.Panel5.Location = New System.Drawing.Point(507, 138)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(159, 36)
        Me.Panel5.TabIndex = 48
        '
        'CouleurMuette
        '
        Me.CouleurMuette.BackColor = System.Drawing.Color.Red
        Me.CouleurMuette.Location = New System.Drawing.Point(132, 9)
        Me.CouleurMuette.Name = "CouleurMuette"
        Me.CouleurMuette.Size = New System.Drawing.Size(20, 20)
        Me.CouleurMuette.TabIndex = 1
        Me.CouleurMuette.UseVisualStyleBackColor = False
        '
        'CheckBoxMuette
        '
        Me.CheckBoxMuette.AutoSize = True
        Me.CheckBoxMuette.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMuette.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxMuette.Name = "CheckBoxMuette"
        Me.CheckBoxMuette.Size = New System.Drawing.Size(117, 20)
        Me.CheckBoxMuette.TabIndex = 0
        Me.CheckBoxMuette.Text = "Lettres muettes"
        Me.CheckBoxMuette.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightCyan
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Location = New System.Drawing.Point(342, 138)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(159, 36)
        Me.Panel6.TabIndex = 46
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(342, 149)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(54, 20)
        Me.CheckBox5.TabIndex = 45
        Me.CheckBox5.Text = "[a] a"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.LightCyan
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.CouleurFL)
        Me.Panel7.Controls.Add(Me.CheckBoxFL)
        Me.Panel7.Location = New System.Drawing.Point(342, 96)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(159, 36)
        Me.Panel7.TabIndex = 44
        '
        'CouleurFL
        '
        Me.CouleurFL.BackColor = System.Drawing.Color.Red
        Me.CouleurFL.Location = New System.Drawing.Point(132, 9)
        Me.CouleurFL.Name = "CouleurFL"
        Me.CouleurFL.Size = New System.Drawing.Size(20, 20)
        Me.CouleurFL.TabIndex = 1
        Me.CouleurFL.UseVisualStyleBackColor = False
        '
        'CheckBoxFL
        '
        Me.CheckBoxFL.AutoSize = True
        Me.CheckBoxFL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFL.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxFL.Name = "CheckBoxFL"
        Me.CheckBoxFL.Size = New System.Drawing.Size(33, 20)
        Me.CheckBoxFL.TabIndex = 0
        Me.CheckBoxFL.Text = "fl"
        Me.CheckBoxFL.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightCyan
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.CouleurCL)
        Me.Panel8.Controls.Add(Me.CheckBoxCL)
        Me.Panel8.Location = New System.Drawing.Point(177, 96)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(159, 36)
        Me.Panel8.TabIndex = 41
        '
        'CouleurCL
        '
        Me.CouleurCL.BackColor = System.Drawing.Color.Red
        Me.CouleurCL.Location = New System.Drawing.Point(132, 8)
        Me.CouleurCL.Name = "CouleurCL"
        Me.CouleurCL.Size = New System.Drawing.Size(20, 20)
        Me.CouleurCL.TabIndex = 1
        Me.CouleurCL.UseVisualStyleBackColor = False
        '
        'CheckBoxCL
        '
        Me.CheckBoxCL.AutoSize = True
        Me.CheckBoxCL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCL.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxCL.Name = "CheckBoxCL"
        Me.CheckBoxCL.Size = New System.Drawing.Size(37, 20)
        Me.CheckBoxCL.TabIndex = 0
        Me.CheckBoxCL.Text = "cl"
        Me.CheckBoxCL.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightCyan
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.CouleurTL)
        Me.Panel9.Controls.Add(Me.CheckBoxTL)
        Me.Panel9.Location = New System.Drawing.Point(177, 138)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(159, 36)
        Me.Panel9.TabIndex = 43
        '
        'CouleurTL
        '
        Me.CouleurTL.BackColor = System.Drawing.Color.Red
        Me.CouleurTL.Location = New System.Drawing.Point(132, 9)
        Me.CouleurTL.Name = "CouleurTL"
        Me.CouleurTL.Size = New System.Drawing.Size(20, 20)
        Me.CouleurTL.TabIndex = 1
        Me.CouleurTL.UseVisualStyleBackColor = False
        '
        'CheckBoxTL
        '
        Me.CheckBoxTL.AutoSize = True
        Me.CheckBoxTL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTL.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxTL.Name = "CheckBoxTL"
        Me.CheckBoxTL.Size = New System.Drawing.Size(33, 20)
        Me.CheckBoxTL.TabIndex = 0
        Me.CheckBoxTL.Text = "tl"
        Me.CheckBoxTL.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightCyan
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.CouleurPL)
        Me.Panel10.Controls.Add(Me.CheckBoxPL)
        Me.Panel10.Location = New System.Drawing.Point(12, 138)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(159, 36)
        Me.Panel10.TabIndex = 42
        '
        'CouleurPL
        '
        Me.CouleurPL.BackColor = System.Drawing.Color.Red
        Me.CouleurPL.Location = New System.Drawing.Point(132, 9)
        Me.CouleurPL.Name = "CouleurPL"
        Me.CouleurPL.Size = New System.Drawing.Size(20, 20)
        Me.CouleurPL.TabIndex = 1
        Me.CouleurPL.UseVisualStyleBackColor = False
        '
        'CheckBoxPL
        '
        Me.CheckBoxPL.AutoSize = True
        Me.CheckBoxPL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxPL.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxPL.Name = "CheckBoxPL"
        Me.CheckBoxPL.Size = New System.Drawing.Size(38, 20)
        Me.CheckBoxPL.TabIndex = 0
        Me.CheckBoxPL.Text = "pl"
        Me.CheckBoxPL.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.Location = New System.Drawing.Point(12, 149)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(54, 20)
        Me.CheckBox10.TabIndex = 39
        Me.CheckBox10.Text = "[a] a"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.LightCyan
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.CouleurBL)
        Me.Panel12.Controls.Add(Me.CheckBoxBL)
        Me.Panel12.Location = New System.Drawing.Point(12, 96)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(159, 36)
        Me.Panel12.TabIndex = 40
        '
        'CouleurBL
        '
        Me.CouleurBL.BackColor = System.Drawing.Color.Red
        Me.CouleurBL.Location = New System.Drawing.Point(132, 9)
        Me.CouleurBL.Name = "CouleurBL"
        Me.CouleurBL.Size = New System.Drawing.Size(20, 20)
        Me.CouleurBL.TabIndex = 1
        Me.CouleurBL.UseVisualStyleBackColor = False
        '
        'CheckBoxBL
        '
        Me.CheckBoxBL.AutoSize = True
        Me.CheckBoxBL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxBL.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxBL.Name = "CheckBoxBL"
        Me.CheckBoxBL.Size = New System.Drawing.Size(38, 20)
        Me.CheckBoxBL.TabIndex = 0
        Me.CheckBoxBL.Text = "bl"
        Me.CheckBoxBL.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnDeselectionner)
        Me.GroupBox3.Controls.Add(Me.BtnRAZ)
        Me.GroupBox3.Location = New System.Drawing.Point(507, 180)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(159, 89)
        Me.GroupBox3.TabIndex = 53
        Me.GroupBox3.TabStop = False
        '
        'BtnDeselectionner
        '
        Me.BtnDeselectionner.Location = New System.Drawing.Point(9, 52)
        Me.BtnDeselectionner.Name = "BtnDeselectionner"
        Me.BtnDeselectionner.Size = New System.Drawing.Size(144, 30)
        Me.BtnDeselectionner.TabIndex = 1
        Me.BtnDeselectionner.Text = "Désélectionner tout"
        Me.BtnDeselectionner.UseVisualStyleBackColor = True
        '
        'BtnRAZ
        '
        Me.BtnRAZ.Location = New System.Drawing.Point(8, 16)
        Me.BtnRAZ.Name = "BtnRAZ"
        Me.BtnRAZ.Size = New System.Drawing.Size(144, 30)
        Me.BtnRAZ.TabIndex = 0
        Me.BtnRAZ.Text = "Effacer la mise en forme"
        Me.BtnRAZ.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.EnregistrerSelection)
        Me.GroupBox2.Controls.Add(Me.ChargerSelection)
        Me.GroupBox2.Controls.Add(Me.ChargerCouleur)
        Me.GroupBox2.Controls.Add(Me.EnregistrerConfig)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 180)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(217, 124)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        '
        'EnregistrerSelection
        '
        Me.EnregistrerSelection.Location = New System.Drawing.Point(91, 72)
        Me.EnregistrerSelection.Name = "EnregistrerSelection"
        Me.EnregistrerSelection.Size = New System.Drawing.Size(120, 46)
        Me.EnregistrerSelection.TabIndex = 3
        Me.EnregistrerSelection.Text = "Enregistrer la sélection"
        Me.EnregistrerSelection.UseVisualStyleBackColor = True
        '
        'ChargerSelection
        '
        Me.ChargerSelection.Location = New System.Drawing.Point(91, 13)
        Me.ChargerSelection.Name = "ChargerSelection"
        Me.ChargerSelection.Size = New System.Drawing.Size(120, 46)
        Me.ChargerSelection.TabIndex = 2
        Me.ChargerSelection.Text = "Charger la sélection précédente"
        Me.ChargerSelection.UseVisualStyleBackColor = True
        '
        'ChargerCouleur
        '
        Me.ChargerCouleur.Location = New System.Drawing.Point(8, 13)
        Me.ChargerCouleur.Name = "ChargerCouleur"
        Me.ChargerCouleur.Size = New System.Drawing.Size(77, 46)
        Me.ChargerCouleur.TabIndex = 1
        Me.ChargerCouleur.Text = "Charger les couleurs"
        Me.ChargerCouleur.UseVisualStyleBackColor = True
        '
        'EnregistrerConfig
        '
        Me.EnregistrerConfig.Location = New System.Drawing.Point(6, 72)
        Me.EnregistrerConfig.Name = "EnregistrerConfig"
        Me.EnregistrerConfig.Size = New System.Drawing.Size(77, 46)
        Me.EnregistrerConfig.TabIndex = 0
        Me.EnregistrerConfig.Text = "Enregistrer les couleurs"
        Me.EnregistrerConfig.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(572, 288)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(94, 33)
        Me.Cancel.TabIndex = 51
        Me.Cancel.Text = "Annuler/Fermer"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(507, 288)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(59, 34)
        Me.OK.TabIndex = 50
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.Souligne)
        Me.GroupBox1.Controls.Add(Me.Gras)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(243, 209)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(251, 108)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Affichage des sons"
        '
        'Souligne
        '
        Me.Souligne.AutoSize = True
        Me.Souligne.Location = New System.Drawing.Point(131, 75)
        Me.Souligne.Name = "Souligne"
        Me.Souligne.Size = New System.Drawing.Size(80, 20)
        Me.Souligne.TabIndex = 2
        Me.Souligne.Text = "Souligné"
        Me.Souligne.UseVisualStyleBackColor = True
        '
        'Gras
        '
        Me.Gras.AutoSize = True
        Me.Gras.Location = New System.Drawing.Point(15, 75)
        Me.Gras.Name = "Gras"
        Me.Gras.Size = New System.Drawing.Size(56, 20)
        Me.Gras.TabIndex = 1
        Me.Gras.Text = "Gras"
        Me.Gras.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Surligne)
        Me.GroupBox4.Controls.Add(Me.Col)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(227, 48)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'Col
        '
        Me.Col.AutoSize = True
        Me.Col.Checked = True
        Me.Col.Location = New System.Drawing.Point(9, 18)
        Me.Col.Name = "Col"
        Me.Col.Size = New System.Drawing.Size(72, 20)
        Me.Col.TabIndex = 0
        Me.Col.TabStop = True
        Me.Col.Text = "Couleur"
        Me.Col.UseVisualStyleBackColor = True
        '
        'Surligne
        '
        Me.Surligne.AutoSize = True
        Me.Surligne.Location = New System.Drawing.Point(125, 20)
        Me.Surligne.Name = "Surligne"
        Me.Surligne.Size = New System.Drawing.Size(75, 20)
        Me.Surligne.TabIndex = 1
        Me.Surligne.TabStop = True
        Me.Surligne.Text = "Surligné"
        Me.Surligne.UseVisualStyleBackColor = True
        '
        'Phoneme2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(680, 329)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel35)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox19)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel36)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Phoneme2"
        Me.Text = "Autres sons"
        Me.TopMost = True
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents CouleurFR As System.Windows.Forms.Button
    Friend WithEvents CheckBoxFR As System.Windows.Forms.CheckBox
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents CouleurVR As System.Windows.Forms.Button
    Friend WithEvents CheckBoxVR As System.Windows.Forms.CheckBox
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents CouleurTR As System.Windows.Forms.Button
    Friend WithEvents CheckBoxTR As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents CouleurDR As System.Windows.Forms.Button
    Friend WithEvents CheckBoxDR As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CouleurCR As System.Windows.Forms.Button
    Friend WithEvents CheckBoxCR As System.Windows.Forms.CheckBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents CouleurPR As System.Windows.Forms.Button
    Friend WithEvents CheckBoxPR As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CouleurGR As System.Windows.Forms.Button
    Friend WithEvents CheckBoxGR As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CouleurBR As System.Windows.Forms.Button
    Friend WithEvents CheckBoxBR As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CouleurGL As System.Windows.Forms.Button
    Friend WithEvents CheckBoxGL As System.Windows.Forms.CheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CouleurMuette As System.Windows.Forms.Button
    Friend WithEvents CheckBoxMuette As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents CouleurFL As System.Windows.Forms.Button
    Friend WithEvents CheckBoxFL As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents CouleurCL As System.Windows.Forms.Button
    Friend WithEvents CheckBoxCL As System.Windows.Forms.CheckBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents CouleurTL As System.Windows.Forms.Button
    Friend WithEvents CheckBoxTL As System.Windows.Forms.CheckBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents CouleurPL As System.Windows.Forms.Button
    Friend WithEvents CheckBoxPL As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents CouleurBL As System.Windows.Forms.Button
    Friend WithEvents CheckBoxBL As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnDeselectionner As System.Windows.Forms.Button
    Friend WithEvents BtnRAZ As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EnregistrerSelection As System.Windows.Forms.Button
    Friend WithEvents ChargerSelection As System.Windows.Forms.Button
    Friend WithEvents ChargerCouleur As System.Windows.Forms.Button
    Friend WithEvents EnregistrerConfig As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Souligne As System.Windows.Forms.CheckBox
    Friend WithEvents Gras As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Surligne As System.Windows.Forms.RadioButton
    Friend WithEvents Col As System.Windows.Forms.RadioButton

End Class
