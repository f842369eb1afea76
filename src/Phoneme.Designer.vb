Partial Class Phoneme
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CouleurA = New System.Windows.Forms.Button()
        Me.CheckBoxA = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CouleurEU = New System.Windows.Forms.Button()
        Me.CheckBoxEU = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CouleurO = New System.Windows.Forms.Button()
        Me.CheckBoxO = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CouleurUN = New System.Windows.Forms.Button()
        Me.CheckBoxUN = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CouleurB = New System.Windows.Forms.Button()
        Me.CheckBoxB = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CouleurF = New System.Windows.Forms.Button()
        Me.CheckBoxF = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CouleurM = New System.Windows.Forms.Button()
        Me.CheckBoxM = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CouleurR = New System.Windows.Forms.Button()
        Me.CheckBoxR = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.CouleurCH = New System.Windows.Forms.Button()
        Me.CheckBoxCH = New System.Windows.Forms.CheckBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.CouleurOI = New System.Windows.Forms.Button()
        Me.CheckBoxOI = New System.Windows.Forms.CheckBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.CouleurI = New System.Windows.Forms.Button()
        Me.CheckBoxI = New System.Windows.Forms.CheckBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.CouleurS = New System.Windows.Forms.Button()
        Me.CheckBoxS = New System.Windows.Forms.CheckBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.CouleurG = New System.Windows.Forms.Button()
        Me.CheckBoxG = New System.Windows.Forms.CheckBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.CouleurN = New System.Windows.Forms.Button()
        Me.CheckBoxN = New System.Windows.Forms.CheckBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.CouleurT = New System.Windows.Forms.Button()
        Me.CheckBoxT = New System.Windows.Forms.CheckBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.CouleurING = New System.Windows.Forms.Button()
        Me.CheckBoxING = New System.Windows.Forms.CheckBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.CouleurOIN = New System.Windows.Forms.Button()
        Me.CheckBoxOIN = New System.Windows.Forms.CheckBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.CouleurIEN = New System.Windows.Forms.Button()
        Me.CheckBoxIEN = New System.Windows.Forms.CheckBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.CouleurMuette = New System.Windows.Forms.Button()
        Me.CheckBoxMuette = New System.Windows.Forms.CheckBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.CouleurIN = New System.Windows.Forms.Button()
        Me.CheckBoxIN = New System.Windows.Forms.CheckBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.CouleurION = New System.Windows.Forms.Button()
        Me.CheckBoxion = New System.Windows.Forms.CheckBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.CouleurZ = New System.Windows.Forms.Button()
        Me.CheckBoxZ = New System.Windows.Forms.CheckBox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.CouleurP = New System.Windows.Forms.Button()
        Me.CheckBoxP = New System.Windows.Forms.CheckBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.CouleurL = New System.Windows.Forms.Button()
        Me.CheckBoxL = New System.Windows.Forms.CheckBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.CouleurD = New System.Windows.Forms.Button()
        Me.CheckBoxD = New System.Windows.Forms.CheckBox()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.CouleurAI = New System.Windows.Forms.Button()
        Me.CheckBoxAI = New System.Windows.Forms.CheckBox()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.CouleurIl = New System.Windows.Forms.Button()
        Me.CheckBoxIl = New System.Windows.Forms.CheckBox()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.CouleurU = New System.Windows.Forms.Button()
        Me.CheckBoxU = New System.Windows.Forms.CheckBox()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.CouleurAN = New System.Windows.Forms.Button()
        Me.CheckBoxAN = New System.Windows.Forms.CheckBox()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.CouleurON = New System.Windows.Forms.Button()
        Me.CheckBoxON = New System.Windows.Forms.CheckBox()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.CouleurV = New System.Windows.Forms.Button()
        Me.CheckBoxV = New System.Windows.Forms.CheckBox()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.CouleurGN = New System.Windows.Forms.Button()
        Me.CheckBoxGN = New System.Windows.Forms.CheckBox()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.CouleurJ = New System.Windows.Forms.Button()
        Me.CheckBoxJ = New System.Windows.Forms.CheckBox()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.CouleurK = New System.Windows.Forms.Button()
        Me.CheckBoxK = New System.Windows.Forms.CheckBox()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.CouleurOU = New System.Windows.Forms.Button()
        Me.CheckBoxOU = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.CouleurEZ = New System.Windows.Forms.Button()
        Me.CheckBoxEZ = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.souligne = New System.Windows.Forms.CheckBox()
        Me.gras = New System.Windows.Forms.CheckBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.EnregistrerSelection = New System.Windows.Forms.Button()
        Me.ChargerSelection = New System.Windows.Forms.Button()
        Me.ChargerCouleur = New System.Windows.Forms.Button()
        Me.EnregistrerConfig = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnDeselectionner = New System.Windows.Forms.Button()
        Me.BtnRAZ = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.col = New System.Windows.Forms.RadioButton()
        Me.Surligne = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.CouleurA)
        Me.Panel1.Controls.Add(Me.CheckBoxA)
        Me.Panel1.Location = New System.Drawing.Point(10, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(159, 36)
        Me.Panel1.TabIndex = 0
        '
        'CouleurA
        '
        Me.CouleurA.BackColor = System.Drawing.Color.Red
        Me.CouleurA.Location = New System.Drawing.Point(132, 9)
        Me.CouleurA.Name = "CouleurA"
        Me.CouleurA.Size = New System.Drawing.Size(20, 20)
        Me.CouleurA.TabIndex = 1
        Me.CouleurA.UseVisualStyleBackColor = False
        '
        'CheckBoxA
        '
        Me.CheckBoxA.AutoSize = True
        Me.CheckBoxA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxA.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxA.Name = "CheckBoxA"
        Me.CheckBoxA.Size = New System.Drawing.Size(60, 20)
        Me.CheckBoxA.TabIndex = 0
        Me.CheckBoxA.Text = "[ a ] a"
        Me.CheckBoxA.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.CouleurEU)
        Me.Panel2.Controls.Add(Me.CheckBoxEU)
        Me.Panel2.Location = New System.Drawing.Point(175, 14)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(159, 36)
        Me.Panel2.TabIndex = 2
        '
        'CouleurEU
        '
        Me.CouleurEU.BackColor = System.Drawing.Color.Red
        Me.CouleurEU.Location = New System.Drawing.Point(132, 8)
        Me.CouleurEU.Name = "CouleurEU"
        Me.CouleurEU.Size = New System.Drawing.Size(20, 20)
        Me.CouleurEU.TabIndex = 1
        Me.CouleurEU.UseVisualStyleBackColor = False
        '
        'CheckBoxEU
        '
        Me.CheckBoxEU.AutoSize = True
        Me.CheckBoxEU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxEU.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxEU.Name = "CheckBoxEU"
        Me.CheckBoxEU.Size = New System.Drawing.Size(126, 20)
        Me.CheckBoxEU.TabIndex = 0
        Me.CheckBoxEU.Text = "[ œ ] [ ø ] eu, oeu"
        Me.CheckBoxEU.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.CouleurO)
        Me.Panel4.Controls.Add(Me.CheckBoxO)
        Me.Panel4.Location = New System.Drawing.Point(10, 56)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(159, 36)
        Me.Panel4.TabIndex = 2
        '
        'CouleurO
        '
        Me.CouleurO.BackColor = System.Drawing.Color.Red
        Me.CouleurO.Location = New System.Drawing.Point(132, 9)
        Me.CouleurO.Name = "CouleurO"
        Me.CouleurO.Size = New System.Drawing.Size(20, 20)
        Me.CouleurO.TabIndex = 1
        Me.CouleurO.UseVisualStyleBackColor = False
        '
        'CheckBoxO
        '
        Me.CheckBoxO.AutoSize = True
        Me.CheckBoxO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxO.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxO.Name = "CheckBoxO"
        Me.CheckBoxO.Size = New System.Drawing.Size(134, 20)
        Me.CheckBoxO.TabIndex = 0
        Me.CheckBoxO.Text = "[ o ] [ ɔ ] o, au, eau"
        Me.CheckBoxO.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(10, 67)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(54, 20)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.Text = "[a] a"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.CouleurUN)
        Me.Panel3.Controls.Add(Me.CheckBoxUN)
        Me.Panel3.Location = New System.Drawing.Point(10, 350)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(159, 36)
        Me.Panel3.TabIndex = 3
        '
        'CouleurUN
        '
        Me.CouleurUN.BackColor = System.Drawing.Color.Red
        Me.CouleurUN.Location = New System.Drawing.Point(132, 9)
        Me.CouleurUN.Name = "CouleurUN"
        Me.CouleurUN.Size = New System.Drawing.Size(20, 20)
        Me.CouleurUN.TabIndex = 1
        Me.CouleurUN.UseVisualStyleBackColor = False
        '
        'CheckBoxUN
        '
        Me.CheckBoxUN.AutoSize = True
        Me.CheckBoxUN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxUN.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxUN.Name = "CheckBoxUN"
        Me.CheckBoxUN.Size = New System.Drawing.Size(95, 20)
        Me.CheckBoxUN.TabIndex = 0
        Me.CheckBoxUN.Text = "[ œ̃ ] un, um"
        Me.CheckBoxUN.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.CouleurB)
        Me.Panel5.Controls.Add(Me.CheckBoxB)
        Me.Panel5.Location = New System.Drawing.Point(10, 98)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(159, 36)
        Me.Panel5.TabIndex = 3
        '
        'CouleurB
        '
        Me.CouleurB.BackColor = System.Drawing.Color.Red
        Me.CouleurB.Location = New System.Drawing.Point(132, 9)
        Me.CouleurB.Name = "CouleurB"
        Me.CouleurB.Size = New System.Drawing.Size(20, 20)
        Me.CouleurB.TabIndex = 1
        Me.CouleurB.UseVisualStyleBackColor = False
        '
        'CheckBoxB
        '
        Me.CheckBoxB.AutoSize = True
        Me.CheckBoxB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxB.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxB.Name = "CheckBoxB"
        Me.CheckBoxB.Size = New System.Drawing.Size(82, 20)
        Me.CheckBoxB.TabIndex = 0
        Me.CheckBoxB.Text = "[ b ] b, bb"
        Me.CheckBoxB.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.CouleurF)
        Me.Panel6.Controls.Add(Me.CheckBoxF)
        Me.Panel6.Location = New System.Drawing.Point(10, 140)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(159, 36)
        Me.Panel6.TabIndex = 4
        '
        'CouleurF
        '
        Me.CouleurF.BackColor = System.Drawing.Color.Red
        Me.CouleurF.Location = New System.Drawing.Point(132, 9)
        Me.CouleurF.Name = "CouleurF"
        Me.CouleurF.Size = New System.Drawing.Size(20, 20)
        Me.CouleurF.TabIndex = 1
        Me.CouleurF.UseVisualStyleBackColor = False
        '
        'CheckBoxF
        '
        Me.CheckBoxF.AutoSize = True
        Me.CheckBoxF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxF.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxF.Name = "CheckBoxF"
        Me.CheckBoxF.Size = New System.Drawing.Size(83, 20)
        Me.CheckBoxF.TabIndex = 0
        Me.CheckBoxF.Text = "[ f ] f, ff, ph"
        Me.CheckBoxF.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.CouleurM)
        Me.Panel7.Controls.Add(Me.CheckBoxM)
        Me.Panel7.Location = New System.Drawing.Point(10, 182)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(159, 36)
        Me.Panel7.TabIndex = 5
        '
        'CouleurM
        '
        Me.CouleurM.BackColor = System.Drawing.Color.Red
        Me.CouleurM.Location = New System.Drawing.Point(132, 9)
        Me.CouleurM.Name = "CouleurM"
        Me.CouleurM.Size = New System.Drawing.Size(20, 20)
        Me.CouleurM.TabIndex = 1
        Me.CouleurM.UseVisualStyleBackColor = False
        '
        'CheckBoxM
        '
        Me.CheckBoxM.AutoSize = True
        Me.CheckBoxM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxM.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxM.Name = "CheckBoxM"
        Me.CheckBoxM.Size = New System.Drawing.Size(94, 20)
        Me.CheckBoxM.TabIndex = 0
        Me.CheckBoxM.Text = "[ m ] m, mm"
        Me.CheckBoxM.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.CouleurR)
        Me.Panel8.Controls.Add(Me.CheckBoxR)
        Me.Panel8.Location = New System.Drawing.Point(10, 224)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(159, 36)
        Me.Panel8.TabIndex = 6
        '
        'CouleurR
        '
        Me.CouleurR.BackColor = System.Drawing.Color.Red
        Me.CouleurR.Location = New System.Drawing.Point(132, 9)
        Me.CouleurR.Name = "CouleurR"
        Me.CouleurR.Size = New System.Drawing.Size(20, 20)
        Me.CouleurR.TabIndex = 1
        Me.CouleurR.UseVisualStyleBackColor = False
        '
        'CheckBoxR
        '
        Me.CheckBoxR.AutoSize = True
        Me.CheckBoxR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxR.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxR.Name = "CheckBoxR"
        Me.CheckBoxR.Size = New System.Drawing.Size(66, 20)
        Me.CheckBoxR.TabIndex = 0
        Me.CheckBoxR.Text = "[ r ] r, rr"
        Me.CheckBoxR.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.CouleurCH)
        Me.Panel9.Controls.Add(Me.CheckBoxCH)
        Me.Panel9.Location = New System.Drawing.Point(10, 266)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(159, 36)
        Me.Panel9.TabIndex = 7
        '
        'CouleurCH
        '
        Me.CouleurCH.BackColor = System.Drawing.Color.Red
        Me.CouleurCH.Location = New System.Drawing.Point(132, 9)
        Me.CouleurCH.Name = "CouleurCH"
        Me.CouleurCH.Size = New System.Drawing.Size(20, 20)
        Me.CouleurCH.TabIndex = 1
        Me.CouleurCH.UseVisualStyleBackColor = False
        '
        'CheckBoxCH
        '
        Me.CheckBoxCH.AutoSize = True
        Me.CheckBoxCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCH.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxCH.Name = "CheckBoxCH"
        Me.CheckBoxCH.Size = New System.Drawing.Size(83, 20)
        Me.CheckBoxCH.TabIndex = 0
        Me.CheckBoxCH.Text = "[ ʃ ] ch, sh"
        Me.CheckBoxCH.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.CouleurOI)
        Me.Panel10.Controls.Add(Me.CheckBoxOI)
        Me.Panel10.Location = New System.Drawing.Point(10, 308)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(159, 36)
        Me.Panel10.TabIndex = 8
        '
        'CouleurOI
        '
        Me.CouleurOI.BackColor = System.Drawing.Color.Red
        Me.CouleurOI.Location = New System.Drawing.Point(132, 9)
        Me.CouleurOI.Name = "CouleurOI"
        Me.CouleurOI.Size = New System.Drawing.Size(20, 20)
        Me.CouleurOI.TabIndex = 1
        Me.CouleurOI.UseVisualStyleBackColor = False
        '
        'CheckBoxOI
        '
        Me.CheckBoxOI.AutoSize = True
        Me.CheckBoxOI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxOI.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxOI.Name = "CheckBoxOI"
        Me.CheckBoxOI.Size = New System.Drawing.Size(72, 20)
        Me.CheckBoxOI.TabIndex = 0
        Me.CheckBoxOI.Text = "[ wa ] oi"
        Me.CheckBoxOI.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.CouleurI)
        Me.Panel11.Controls.Add(Me.CheckBoxI)
        Me.Panel11.Location = New System.Drawing.Point(175, 56)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(159, 36)
        Me.Panel11.TabIndex = 9
        '
        'CouleurI
        '
        Me.CouleurI.BackColor = System.Drawing.Color.Red
        Me.CouleurI.Location = New System.Drawing.Point(132, 9)
        Me.CouleurI.Name = "CouleurI"
        Me.CouleurI.Size = New System.Drawing.Size(20, 20)
        Me.CouleurI.TabIndex = 1
        Me.CouleurI.UseVisualStyleBackColor = False
        '
        'CheckBoxI
        '
        Me.CheckBoxI.AutoSize = True
        Me.CheckBoxI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxI.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxI.Name = "CheckBoxI"
        Me.CheckBoxI.Size = New System.Drawing.Size(50, 20)
        Me.CheckBoxI.TabIndex = 0
        Me.CheckBoxI.Text = "[ i ] i"
        Me.CheckBoxI.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.CouleurS)
        Me.Panel12.Controls.Add(Me.CheckBoxS)
        Me.Panel12.Location = New System.Drawing.Point(175, 98)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(159, 36)
        Me.Panel12.TabIndex = 10
        '
        'CouleurS
        '
        Me.CouleurS.BackColor = System.Drawing.Color.Red
        Me.CouleurS.Location = New System.Drawing.Point(132, 9)
        Me.CouleurS.Name = "CouleurS"
        Me.CouleurS.Size = New System.Drawing.Size(20, 20)
        Me.CouleurS.TabIndex = 1
        Me.CouleurS.UseVisualStyleBackColor = False
        '
        'CheckBoxS
        '
        Me.CheckBoxS.AutoSize = True
        Me.CheckBoxS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxS.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxS.Name = "CheckBoxS"
        Me.CheckBoxS.Size = New System.Drawing.Size(104, 20)
        Me.CheckBoxS.TabIndex = 0
        Me.CheckBoxS.Text = "[ s ] c, ç, s, ss"
        Me.CheckBoxS.UseVisualStyleBackColor = True
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.CouleurG)
        Me.Panel13.Controls.Add(Me.CheckBoxG)
        Me.Panel13.Location = New System.Drawing.Point(175, 140)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(159, 36)
        Me.Panel13.TabIndex = 11
        '
        'CouleurG
        '
        Me.CouleurG.BackColor = System.Drawing.Color.Red
        Me.CouleurG.Location = New System.Drawing.Point(132, 9)
        Me.CouleurG.Name = "CouleurG"
        Me.CouleurG.Size = New System.Drawing.Size(20, 20)
        Me.CouleurG.TabIndex = 1
        Me.CouleurG.UseVisualStyleBackColor = False
        '
        'CheckBoxG
        '
        Me.CheckBoxG.AutoSize = True
        Me.CheckBoxG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxG.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxG.Name = "CheckBoxG"
        Me.CheckBoxG.Size = New System.Drawing.Size(94, 20)
        Me.CheckBoxG.TabIndex = 0
        Me.CheckBoxG.Text = "[ g ] c, g, gu"
        Me.CheckBoxG.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.CouleurN)
        Me.Panel14.Controls.Add(Me.CheckBoxN)
        Me.Panel14.Location = New System.Drawing.Point(175, 182)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(159, 36)
        Me.Panel14.TabIndex = 12
        '
        'CouleurN
        '
        Me.CouleurN.BackColor = System.Drawing.Color.Red
        Me.CouleurN.Location = New System.Drawing.Point(132, 9)
        Me.CouleurN.Name = "CouleurN"
        Me.CouleurN.Size = New System.Drawing.Size(20, 20)
        Me.CouleurN.TabIndex = 1
        Me.CouleurN.UseVisualStyleBackColor = False
        '
        'CheckBoxN
        '
        Me.CheckBoxN.AutoSize = True
        Me.CheckBoxN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxN.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxN.Name = "CheckBoxN"
        Me.CheckBoxN.Size = New System.Drawing.Size(78, 20)
        Me.CheckBoxN.TabIndex = 0
        Me.CheckBoxN.Text = "[ n ] n, nn"
        Me.CheckBoxN.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.CouleurT)
        Me.Panel15.Controls.Add(Me.CheckBoxT)
        Me.Panel15.Location = New System.Drawing.Point(175, 224)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(159, 36)
        Me.Panel15.TabIndex = 13
        '
        'CouleurT
        '
        Me.CouleurT.BackColor = System.Drawing.Color.Red
        Me.CouleurT.Location = New System.Drawing.Point(132, 9)
        Me.CouleurT.Name = "CouleurT"
        Me.CouleurT.Size = New System.Drawing.Size(20, 20)
        Me.CouleurT.TabIndex = 1
        Me.CouleurT.UseVisualStyleBackColor = False
        '
        'CheckBoxT
        '
        Me.CheckBoxT.AutoSize = True
        Me.CheckBoxT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxT.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxT.Name = "CheckBoxT"
        Me.CheckBoxT.Size = New System.Drawing.Size(78, 20)
        Me.CheckBoxT.TabIndex = 0
        Me.CheckBoxT.Text = "[ t ] t, th, tt"
        Me.CheckBoxT.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.CouleurING)
        Me.Panel16.Controls.Add(Me.CheckBoxING)
        Me.Panel16.Location = New System.Drawing.Point(175, 266)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(159, 36)
        Me.Panel16.TabIndex = 14
        '
        'CouleurING
        '
        Me.CouleurING.BackColor = System.Drawing.Color.Red
        Me.CouleurING.Location = New System.Drawing.Point(132, 9)
        Me.CouleurING.Name = "CouleurING"
        Me.CouleurING.Size = New System.Drawing.Size(20, 20)
        Me.CouleurING.TabIndex = 1
        Me.CouleurING.UseVisualStyleBackColor = False
        '
        'CheckBoxING
        '
        Me.CheckBoxING.AutoSize = True
        Me.CheckBoxING.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxING.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxING.Name = "CheckBoxING"
        Me.CheckBoxING.Size = New System.Drawing.Size(69, 20)
        Me.CheckBoxING.TabIndex = 0
        Me.CheckBoxING.Text = "[ ŋ ] ing"
        Me.CheckBoxING.UseVisualStyleBackColor = True
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.CouleurOIN)
        Me.Panel17.Controls.Add(Me.CheckBoxOIN)
        Me.Panel17.Location = New System.Drawing.Point(175, 308)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(159, 36)
        Me.Panel17.TabIndex = 15
        '
        'CouleurOIN
        '
        Me.CouleurOIN.BackColor = System.Drawing.Color.Red
        Me.CouleurOIN.Location = New System.Drawing.Point(132, 9)
        Me.CouleurOIN.Name = "CouleurOIN"
        Me.CouleurOIN.Size = New System.Drawing.Size(20, 20)
        Me.CouleurOIN.TabIndex = 1
        Me.CouleurOIN.UseVisualStyleBackColor = False
        '
        'CheckBoxOIN
        '
        Me.CheckBoxOIN.AutoSize = True
        Me.CheckBoxOIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxOIN.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxOIN.Name = "CheckBoxOIN"
        Me.CheckBoxOIN.Size = New System.Drawing.Size(76, 20)
        Me.CheckBoxOIN.TabIndex = 0
        Me.CheckBoxOIN.Text = "oin, ouin"
        Me.CheckBoxOIN.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.CouleurIEN)
        Me.Panel18.Controls.Add(Me.CheckBoxIEN)
        Me.Panel18.Location = New System.Drawing.Point(175, 350)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(159, 36)
        Me.Panel18.TabIndex = 16
        '
        'CouleurIEN
        '
        Me.CouleurIEN.BackColor = System.Drawing.Color.Red
        Me.CouleurIEN.Location = New System.Drawing.Point(132, 9)
        Me.CouleurIEN.Name = "CouleurIEN"
        Me.CouleurIEN.Size = New System.Drawing.Size(20, 20)
        Me.CouleurIEN.TabIndex = 1
        Me.CouleurIEN.UseVisualStyleBackColor = False
        '
        'CheckBoxIEN
        '
        Me.CheckBoxIEN.AutoSize = True
        Me.CheckBoxIEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxIEN.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxIEN.Name = "CheckBoxIEN"
        Me.CheckBoxIEN.Size = New System.Drawing.Size(45, 20)
        Me.CheckBoxIEN.TabIndex = 0
        Me.CheckBoxIEN.Text = "ien"
        Me.CheckBoxIEN.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel19.Controls.Add(Me.CouleurMuette)
        Me.Panel19.Controls.Add(Me.CheckBoxMuette)
        Me.Panel19.Location = New System.Drawing.Point(505, 361)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(159, 36)
        Me.Panel19.TabIndex = 35
        '
        'CouleurMuette
        '
        Me.CouleurMuette.Location = New System.Drawing.Point(132, 9)
        Me.CouleurMuette.Name = "CouleurMuette"
        Me.CouleurMuette.Size = New System.Drawing.Size(20, 20)
        Me.CouleurMuette.TabIndex = 1
        Me.CouleurMuette.UseVisualStyleBackColor = True
        '
        'CheckBoxMuette
        '
        Me.CheckBoxMuette.AutoSize = True
        Me.CheckBoxMuette.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMuette.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxMuette.Name = "CheckBoxMuette"
        Me.CheckBoxMuette.Size = New System.Drawing.Size(113, 20)
        Me.CheckBoxMuette.TabIndex = 0
        Me.CheckBoxMuette.Text = "lettres muettes"
        Me.CheckBoxMuette.UseVisualStyleBackColor = True
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel20.Controls.Add(Me.CouleurIN)
        Me.Panel20.Controls.Add(Me.CheckBoxIN)
        Me.Panel20.Location = New System.Drawing.Point(505, 308)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(159, 47)
        Me.Panel20.TabIndex = 34
        '
        'CouleurIN
        '
        Me.CouleurIN.BackColor = System.Drawing.Color.Red
        Me.CouleurIN.Location = New System.Drawing.Point(132, 9)
        Me.CouleurIN.Name = "CouleurIN"
        Me.CouleurIN.Size = New System.Drawing.Size(20, 20)
        Me.CouleurIN.TabIndex = 1
        Me.CouleurIN.UseVisualStyleBackColor = False
        '
        'CheckBoxIN
        '
        Me.CheckBoxIN.AutoSize = True
        Me.CheckBoxIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxIN.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxIN.Name = "CheckBoxIN"
        Me.CheckBoxIN.Size = New System.Drawing.Size(111, 36)
        Me.CheckBoxIN.TabIndex = 0
        Me.CheckBoxIN.Text = "[ ɛ̃ ] in/m, yn/m" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ein, ain/m"
        Me.CheckBoxIN.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel21.Controls.Add(Me.CouleurION)
        Me.Panel21.Controls.Add(Me.CheckBoxion)
        Me.Panel21.Location = New System.Drawing.Point(505, 266)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(159, 36)
        Me.Panel21.TabIndex = 33
        '
        'CouleurION
        '
        Me.CouleurION.BackColor = System.Drawing.Color.Red
        Me.CouleurION.Location = New System.Drawing.Point(132, 9)
        Me.CouleurION.Name = "CouleurION"
        Me.CouleurION.Size = New System.Drawing.Size(20, 20)
        Me.CouleurION.TabIndex = 1
        Me.CouleurION.UseVisualStyleBackColor = False
        '
        'CheckBoxion
        '
        Me.CheckBoxion.AutoSize = True
        Me.CheckBoxion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxion.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxion.Name = "CheckBoxion"
        Me.CheckBoxion.Size = New System.Drawing.Size(45, 20)
        Me.CheckBoxion.TabIndex = 0
        Me.CheckBoxion.Text = "ion"
        Me.CheckBoxion.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel22.Controls.Add(Me.CouleurZ)
        Me.Panel22.Controls.Add(Me.CheckBoxZ)
        Me.Panel22.Location = New System.Drawing.Point(505, 224)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(159, 36)
        Me.Panel22.TabIndex = 32
        '
        'CouleurZ
        '
        Me.CouleurZ.BackColor = System.Drawing.Color.Red
        Me.CouleurZ.Location = New System.Drawing.Point(132, 9)
        Me.CouleurZ.Name = "CouleurZ"
        Me.CouleurZ.Size = New System.Drawing.Size(20, 20)
        Me.CouleurZ.TabIndex = 1
        Me.CouleurZ.UseVisualStyleBackColor = False
        '
        'CheckBoxZ
        '
        Me.CheckBoxZ.AutoSize = True
        Me.CheckBoxZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxZ.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxZ.Name = "CheckBoxZ"
        Me.CheckBoxZ.Size = New System.Drawing.Size(69, 20)
        Me.CheckBoxZ.TabIndex = 0
        Me.CheckBoxZ.Text = "[ z ] s, z"
        Me.CheckBoxZ.UseVisualStyleBackColor = True
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel23.Controls.Add(Me.CouleurP)
        Me.Panel23.Controls.Add(Me.CheckBoxP)
        Me.Panel23.Location = New System.Drawing.Point(505, 182)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(159, 36)
        Me.Panel23.TabIndex = 31
        '
        'CouleurP
        '
        Me.CouleurP.BackColor = System.Drawing.Color.Red
        Me.CouleurP.Location = New System.Drawing.Point(132, 9)
        Me.CouleurP.Name = "CouleurP"
        Me.CouleurP.Size = New System.Drawing.Size(20, 20)
        Me.CouleurP.TabIndex = 1
        Me.CouleurP.UseVisualStyleBackColor = False
        '
        'CheckBoxP
        '
        Me.CheckBoxP.AutoSize = True
        Me.CheckBoxP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxP.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxP.Name = "CheckBoxP"
        Me.CheckBoxP.Size = New System.Drawing.Size(82, 20)
        Me.CheckBoxP.TabIndex = 0
        Me.CheckBoxP.Text = "[ p ] p, pp"
        Me.CheckBoxP.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel24.Controls.Add(Me.CouleurL)
        Me.Panel24.Controls.Add(Me.CheckBoxL)
        Me.Panel24.Location = New System.Drawing.Point(505, 140)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(159, 36)
        Me.Panel24.TabIndex = 30
        '
        'CouleurL
        '
        Me.CouleurL.BackColor = System.Drawing.Color.Red
        Me.CouleurL.Location = New System.Drawing.Point(132, 9)
        Me.CouleurL.Name = "CouleurL"
        Me.CouleurL.Size = New System.Drawing.Size(20, 20)
        Me.CouleurL.TabIndex = 1
        Me.CouleurL.UseVisualStyleBackColor = False
        '
        'CheckBoxL
        '
        Me.CheckBoxL.AutoSize = True
        Me.CheckBoxL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxL.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxL.Name = "CheckBoxL"
        Me.CheckBoxL.Size = New System.Drawing.Size(62, 20)
        Me.CheckBoxL.TabIndex = 0
        Me.CheckBoxL.Text = "[ l ] l, ll"
        Me.CheckBoxL.UseVisualStyleBackColor = True
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Controls.Add(Me.CouleurD)
        Me.Panel25.Controls.Add(Me.CheckBoxD)
        Me.Panel25.Location = New System.Drawing.Point(505, 98)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(159, 36)
        Me.Panel25.TabIndex = 29
        '
        'CouleurD
        '
        Me.CouleurD.BackColor = System.Drawing.Color.Red
        Me.CouleurD.Location = New System.Drawing.Point(132, 9)
        Me.CouleurD.Name = "CouleurD"
        Me.CouleurD.Size = New System.Drawing.Size(20, 20)
        Me.CouleurD.TabIndex = 1
        Me.CouleurD.UseVisualStyleBackColor = False
        '
        'CheckBoxD
        '
        Me.CheckBoxD.AutoSize = True
        Me.CheckBoxD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxD.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxD.Name = "CheckBoxD"
        Me.CheckBoxD.Size = New System.Drawing.Size(82, 20)
        Me.CheckBoxD.TabIndex = 0
        Me.CheckBoxD.Text = "[ d ] d, dd"
        Me.CheckBoxD.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel26.Controls.Add(Me.CouleurAI)
        Me.Panel26.Controls.Add(Me.CheckBoxAI)
        Me.Panel26.Location = New System.Drawing.Point(505, 14)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(159, 36)
        Me.Panel26.TabIndex = 20
        '
        'CouleurAI
        '
        Me.CouleurAI.BackColor = System.Drawing.Color.Red
        Me.CouleurAI.Location = New System.Drawing.Point(132, 8)
        Me.CouleurAI.Name = "CouleurAI"
        Me.CouleurAI.Size = New System.Drawing.Size(20, 20)
        Me.CouleurAI.TabIndex = 1
        Me.CouleurAI.UseVisualStyleBackColor = False
        '
        'CheckBoxAI
        '
        Me.CheckBoxAI.AutoSize = True
        Me.CheckBoxAI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAI.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxAI.Name = "CheckBoxAI"
        Me.CheckBoxAI.Size = New System.Drawing.Size(107, 20)
        Me.CheckBoxAI.TabIndex = 0
        Me.CheckBoxAI.Text = "[ ɛ ] è, ê, ai, ei"
        Me.CheckBoxAI.UseVisualStyleBackColor = True
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel27.Controls.Add(Me.CouleurIl)
        Me.Panel27.Controls.Add(Me.CheckBoxIl)
        Me.Panel27.Location = New System.Drawing.Point(340, 350)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(159, 36)
        Me.Panel27.TabIndex = 22
        '
        'CouleurIl
        '
        Me.CouleurIl.BackColor = System.Drawing.Color.Red
        Me.CouleurIl.Location = New System.Drawing.Point(132, 9)
        Me.CouleurIl.Name = "CouleurIl"
        Me.CouleurIl.Size = New System.Drawing.Size(20, 20)
        Me.CouleurIl.TabIndex = 1
        Me.CouleurIl.UseVisualStyleBackColor = False
        '
        'CheckBoxIl
        '
        Me.CheckBoxIl.AutoSize = True
        Me.CheckBoxIl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxIl.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxIl.Name = "CheckBoxIl"
        Me.CheckBoxIl.Size = New System.Drawing.Size(129, 20)
        Me.CheckBoxIl.TabIndex = 0
        Me.CheckBoxIl.Text = "[ j ] ail/eil/euil/ouil"
        Me.CheckBoxIl.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.CouleurU)
        Me.Panel28.Controls.Add(Me.CheckBoxU)
        Me.Panel28.Location = New System.Drawing.Point(505, 56)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(159, 36)
        Me.Panel28.TabIndex = 28
        '
        'CouleurU
        '
        Me.CouleurU.BackColor = System.Drawing.Color.Red
        Me.CouleurU.Location = New System.Drawing.Point(132, 9)
        Me.CouleurU.Name = "CouleurU"
        Me.CouleurU.Size = New System.Drawing.Size(20, 20)
        Me.CouleurU.TabIndex = 1
        Me.CouleurU.UseVisualStyleBackColor = False
        '
        'CheckBoxU
        '
        Me.CheckBoxU.AutoSize = True
        Me.CheckBoxU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxU.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxU.Name = "CheckBoxU"
        Me.CheckBoxU.Size = New System.Drawing.Size(58, 20)
        Me.CheckBoxU.TabIndex = 0
        Me.CheckBoxU.Text = "[ y ] u"
        Me.CheckBoxU.UseVisualStyleBackColor = True
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel29.Controls.Add(Me.CouleurAN)
        Me.Panel29.Controls.Add(Me.CheckBoxAN)
        Me.Panel29.Location = New System.Drawing.Point(340, 308)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(159, 36)
        Me.Panel29.TabIndex = 27
        '
        'CouleurAN
        '
        Me.CouleurAN.BackColor = System.Drawing.Color.Red
        Me.CouleurAN.Location = New System.Drawing.Point(132, 9)
        Me.CouleurAN.Name = "CouleurAN"
        Me.CouleurAN.Size = New System.Drawing.Size(20, 20)
        Me.CouleurAN.TabIndex = 1
        Me.CouleurAN.UseVisualStyleBackColor = False
        '
        'CheckBoxAN
        '
        Me.CheckBoxAN.AutoSize = True
        Me.CheckBoxAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAN.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxAN.Name = "CheckBoxAN"
        Me.CheckBoxAN.Size = New System.Drawing.Size(117, 20)
        Me.CheckBoxAN.TabIndex = 0
        Me.CheckBoxAN.Text = "[ ɑ̃ ] an/m, en/m"
        Me.CheckBoxAN.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel30.Controls.Add(Me.CouleurON)
        Me.Panel30.Controls.Add(Me.CheckBoxON)
        Me.Panel30.Location = New System.Drawing.Point(340, 266)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(159, 36)
        Me.Panel30.TabIndex = 26
        '
        'CouleurON
        '
        Me.CouleurON.BackColor = System.Drawing.Color.Red
        Me.CouleurON.Location = New System.Drawing.Point(132, 9)
        Me.CouleurON.Name = "CouleurON"
        Me.CouleurON.Size = New System.Drawing.Size(20, 20)
        Me.CouleurON.TabIndex = 1
        Me.CouleurON.UseVisualStyleBackColor = False
        '
        'CheckBoxON
        '
        Me.CheckBoxON.AutoSize = True
        Me.CheckBoxON.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxON.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxON.Name = "CheckBoxON"
        Me.CheckBoxON.Size = New System.Drawing.Size(91, 20)
        Me.CheckBoxON.TabIndex = 0
        Me.CheckBoxON.Text = "[ ɔ̃ ] on, om"
        Me.CheckBoxON.UseVisualStyleBackColor = True
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel31.Controls.Add(Me.CouleurV)
        Me.Panel31.Controls.Add(Me.CheckBoxV)
        Me.Panel31.Location = New System.Drawing.Point(340, 224)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(159, 36)
        Me.Panel31.TabIndex = 25
        '
        'CouleurV
        '
        Me.CouleurV.BackColor = System.Drawing.Color.Red
        Me.CouleurV.Location = New System.Drawing.Point(132, 9)
        Me.CouleurV.Name = "CouleurV"
        Me.CouleurV.Size = New System.Drawing.Size(20, 20)
        Me.CouleurV.TabIndex = 1
        Me.CouleurV.UseVisualStyleBackColor = False
        '
        'CheckBoxV
        '
        Me.CheckBoxV.AutoSize = True
        Me.CheckBoxV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxV.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxV.Name = "CheckBoxV"
        Me.CheckBoxV.Size = New System.Drawing.Size(73, 20)
        Me.CheckBoxV.TabIndex = 0
        Me.CheckBoxV.Text = "[ v ] v, w"
        Me.CheckBoxV.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel32.Controls.Add(Me.CouleurGN)
        Me.Panel32.Controls.Add(Me.CheckBoxGN)
        Me.Panel32.Location = New System.Drawing.Point(340, 182)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(159, 36)
        Me.Panel32.TabIndex = 24
        '
        'CouleurGN
        '
        Me.CouleurGN.BackColor = System.Drawing.Color.Red
        Me.CouleurGN.Location = New System.Drawing.Point(132, 9)
        Me.CouleurGN.Name = "CouleurGN"
        Me.CouleurGN.Size = New System.Drawing.Size(20, 20)
        Me.CouleurGN.TabIndex = 1
        Me.CouleurGN.UseVisualStyleBackColor = False
        '
        'CheckBoxGN
        '
        Me.CheckBoxGN.AutoSize = True
        Me.CheckBoxGN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxGN.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxGN.Name = "CheckBoxGN"
        Me.CheckBoxGN.Size = New System.Drawing.Size(66, 20)
        Me.CheckBoxGN.TabIndex = 0
        Me.CheckBoxGN.Text = "[ ɲ ] gn"
        Me.CheckBoxGN.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel33.Controls.Add(Me.CouleurJ)
        Me.Panel33.Controls.Add(Me.CheckBoxJ)
        Me.Panel33.Location = New System.Drawing.Point(340, 140)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(159, 36)
        Me.Panel33.TabIndex = 23
        '
        'CouleurJ
        '
        Me.CouleurJ.BackColor = System.Drawing.Color.Red
        Me.CouleurJ.Location = New System.Drawing.Point(132, 9)
        Me.CouleurJ.Name = "CouleurJ"
        Me.CouleurJ.Size = New System.Drawing.Size(20, 20)
        Me.CouleurJ.TabIndex = 1
        Me.CouleurJ.UseVisualStyleBackColor = False
        '
        'CheckBoxJ
        '
        Me.CheckBoxJ.AutoSize = True
        Me.CheckBoxJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxJ.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxJ.Name = "CheckBoxJ"
        Me.CheckBoxJ.Size = New System.Drawing.Size(89, 20)
        Me.CheckBoxJ.TabIndex = 0
        Me.CheckBoxJ.Text = "[ ʒ ] j, g, ge"
        Me.CheckBoxJ.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel34.Controls.Add(Me.CouleurK)
        Me.Panel34.Controls.Add(Me.CheckBoxK)
        Me.Panel34.Location = New System.Drawing.Point(340, 98)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(159, 36)
        Me.Panel34.TabIndex = 21
        '
        'CouleurK
        '
        Me.CouleurK.BackColor = System.Drawing.Color.Red
        Me.CouleurK.Location = New System.Drawing.Point(132, 9)
        Me.CouleurK.Name = "CouleurK"
        Me.CouleurK.Size = New System.Drawing.Size(20, 20)
        Me.CouleurK.TabIndex = 1
        Me.CouleurK.UseVisualStyleBackColor = False
        '
        'CheckBoxK
        '
        Me.CheckBoxK.AutoSize = True
        Me.CheckBoxK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxK.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxK.Name = "CheckBoxK"
        Me.CheckBoxK.Size = New System.Drawing.Size(85, 20)
        Me.CheckBoxK.TabIndex = 0
        Me.CheckBoxK.Text = "[ k ] c, k, q"
        Me.CheckBoxK.UseVisualStyleBackColor = True
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel35.Controls.Add(Me.CouleurOU)
        Me.Panel35.Controls.Add(Me.CheckBoxOU)
        Me.Panel35.Location = New System.Drawing.Point(340, 56)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(159, 36)
        Me.Panel35.TabIndex = 19
        '
        'CouleurOU
        '
        Me.CouleurOU.BackColor = System.Drawing.Color.Red
        Me.CouleurOU.Location = New System.Drawing.Point(132, 9)
        Me.CouleurOU.Name = "CouleurOU"
        Me.CouleurOU.Size = New System.Drawing.Size(20, 20)
        Me.CouleurOU.TabIndex = 1
        Me.CouleurOU.UseVisualStyleBackColor = False
        '
        'CheckBoxOU
        '
        Me.CheckBoxOU.AutoSize = True
        Me.CheckBoxOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxOU.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxOU.Name = "CheckBoxOU"
        Me.CheckBoxOU.Size = New System.Drawing.Size(111, 20)
        Me.CheckBoxOU.TabIndex = 0
        Me.CheckBoxOU.Text = "[ u ] ou, ow, oo"
        Me.CheckBoxOU.UseVisualStyleBackColor = True
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox19.Location = New System.Drawing.Point(340, 67)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(54, 20)
        Me.CheckBox19.TabIndex = 18
        Me.CheckBox19.Text = "[a] a"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel36.Controls.Add(Me.CouleurEZ)
        Me.Panel36.Controls.Add(Me.CheckBoxEZ)
        Me.Panel36.Location = New System.Drawing.Point(340, 14)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(159, 36)
        Me.Panel36.TabIndex = 17
        '
        'CouleurEZ
        '
        Me.CouleurEZ.BackColor = System.Drawing.Color.Red
        Me.CouleurEZ.Location = New System.Drawing.Point(132, 9)
        Me.CouleurEZ.Name = "CouleurEZ"
        Me.CouleurEZ.Size = New System.Drawing.Size(20, 20)
        Me.CouleurEZ.TabIndex = 1
        Me.CouleurEZ.UseVisualStyleBackColor = False
        '
        'CheckBoxEZ
        '
        Me.CheckBoxEZ.AutoSize = True
        Me.CheckBoxEZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxEZ.Location = New System.Drawing.Point(8, 9)
        Me.CheckBoxEZ.Name = "CheckBoxEZ"
        Me.CheckBoxEZ.Size = New System.Drawing.Size(132, 20)
        Me.CheckBoxEZ.TabIndex = 0
        Me.CheckBoxEZ.Text = "[ e ] é, et, ez, er, ai"
        Me.CheckBoxEZ.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.souligne)
        Me.GroupBox1.Controls.Add(Me.gras)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(243, 421)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(251, 108)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Affichage des sons"
        '
        'souligne
        '
        Me.souligne.AutoSize = True
        Me.souligne.Location = New System.Drawing.Point(143, 69)
        Me.souligne.Name = "souligne"
        Me.souligne.Size = New System.Drawing.Size(80, 20)
        Me.souligne.TabIndex = 2
        Me.souligne.Text = "Souligné"
        Me.souligne.UseVisualStyleBackColor = True
        '
        'gras
        '
        Me.gras.AutoSize = True
        Me.gras.Location = New System.Drawing.Point(12, 69)
        Me.gras.Name = "gras"
        Me.gras.Size = New System.Drawing.Size(56, 20)
        Me.gras.TabIndex = 1
        Me.gras.Text = "Gras"
        Me.gras.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(505, 499)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(59, 34)
        Me.OK.TabIndex = 37
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(570, 500)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(92, 33)
        Me.Cancel.TabIndex = 38
        Me.Cancel.Text = "Annuler/Fermer"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.EnregistrerSelection)
        Me.GroupBox2.Controls.Add(Me.ChargerSelection)
        Me.GroupBox2.Controls.Add(Me.ChargerCouleur)
        Me.GroupBox2.Controls.Add(Me.EnregistrerConfig)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 392)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(217, 124)
        Me.GroupBox2.TabIndex = 39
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
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnDeselectionner)
        Me.GroupBox3.Controls.Add(Me.BtnRAZ)
        Me.GroupBox3.Location = New System.Drawing.Point(505, 405)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(159, 89)
        Me.GroupBox3.TabIndex = 40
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
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Surligne)
        Me.GroupBox4.Controls.Add(Me.col)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(232, 44)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'col
        '
        Me.col.AutoSize = True
        Me.col.Checked = True
        Me.col.Location = New System.Drawing.Point(8, 15)
        Me.col.Name = "col"
        Me.col.Size = New System.Drawing.Size(72, 20)
        Me.col.TabIndex = 0
        Me.col.TabStop = True
        Me.col.Text = "Couleur"
        Me.col.UseVisualStyleBackColor = True
        '
        'Surligne
        '
        Me.Surligne.AutoSize = True
        Me.Surligne.Location = New System.Drawing.Point(137, 15)
        Me.Surligne.Name = "Surligne"
        Me.Surligne.Size = New System.Drawing.Size(75, 20)
        Me.Surligne.TabIndex = 1
        Me.Surligne.Text = "Surligné"
        Me.Surligne.UseVisualStyleBackColor = True
        '
        'Phoneme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(674, 541)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Panel29)
        Me.Controls.Add(Me.Panel30)
        Me.Controls.Add(Me.Panel31)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.Panel33)
        Me.Controls.Add(Me.Panel34)
        Me.Controls.Add(Me.Panel35)
        Me.Controls.Add(Me.CheckBox19)
        Me.Controls.Add(Me.Panel36)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Phoneme"
        Me.Text = "Phoneme"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
