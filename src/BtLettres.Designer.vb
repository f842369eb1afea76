<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BtLettres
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CouleurLettres = New System.Windows.Forms.Button()
        Me.LettreET = New System.Windows.Forms.CheckBox()
        Me.LettreZ = New System.Windows.Forms.CheckBox()
        Me.LettreY = New System.Windows.Forms.CheckBox()
        Me.LettreX = New System.Windows.Forms.CheckBox()
        Me.LettreW = New System.Windows.Forms.CheckBox()
        Me.LettreV = New System.Windows.Forms.CheckBox()
        Me.LettreU = New System.Windows.Forms.CheckBox()
        Me.LettreT = New System.Windows.Forms.CheckBox()
        Me.LettreS = New System.Windows.Forms.CheckBox()
        Me.LettreR = New System.Windows.Forms.CheckBox()
        Me.LettreQ = New System.Windows.Forms.CheckBox()
        Me.LettreP = New System.Windows.Forms.CheckBox()
        Me.LettreO = New System.Windows.Forms.CheckBox()
        Me.LettreN = New System.Windows.Forms.CheckBox()
        Me.LettreM = New System.Windows.Forms.CheckBox()
        Me.LettreL = New System.Windows.Forms.CheckBox()
        Me.LettreK = New System.Windows.Forms.CheckBox()
        Me.LettreJ = New System.Windows.Forms.CheckBox()
        Me.LettreI = New System.Windows.Forms.CheckBox()
        Me.LettreH = New System.Windows.Forms.CheckBox()
        Me.LettreG = New System.Windows.Forms.CheckBox()
        Me.LettreF = New System.Windows.Forms.CheckBox()
        Me.LettreE = New System.Windows.Forms.CheckBox()
        Me.LettreD = New System.Windows.Forms.CheckBox()
        Me.LettreC = New System.Windows.Forms.CheckBox()
        Me.LettreB = New System.Windows.Forms.CheckBox()
        Me.LettreA = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CouleurConsonnes = New System.Windows.Forms.Button()
        Me.Consonnes = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CouleurVoyelles = New System.Windows.Forms.Button()
        Me.Voyelles = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.souligne = New System.Windows.Forms.CheckBox()
        Me.gras = New System.Windows.Forms.CheckBox()
        Me.col = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnDeselectionner = New System.Windows.Forms.Button()
        Me.BtnRAZ = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CouleurLettres)
        Me.GroupBox1.Controls.Add(Me.LettreET)
        Me.GroupBox1.Controls.Add(Me.LettreZ)
        Me.GroupBox1.Controls.Add(Me.LettreY)
        Me.GroupBox1.Controls.Add(Me.LettreX)
        Me.GroupBox1.Controls.Add(Me.LettreW)
        Me.GroupBox1.Controls.Add(Me.LettreV)
        Me.GroupBox1.Controls.Add(Me.LettreU)
        Me.GroupBox1.Controls.Add(Me.LettreT)
        Me.GroupBox1.Controls.Add(Me.LettreS)
        Me.GroupBox1.Controls.Add(Me.LettreR)
        Me.GroupBox1.Controls.Add(Me.LettreQ)
        Me.GroupBox1.Controls.Add(Me.LettreP)
        Me.GroupBox1.Controls.Add(Me.LettreO)
        Me.GroupBox1.Controls.Add(Me.LettreN)
        Me.GroupBox1.Controls.Add(Me.LettreM)
        Me.GroupBox1.Controls.Add(Me.LettreL)
        Me.GroupBox1.Controls.Add(Me.LettreK)
        Me.GroupBox1.Controls.Add(Me.LettreJ)
        Me.GroupBox1.Controls.Add(Me.LettreI)
        Me.GroupBox1.Controls.Add(Me.LettreH)
        Me.GroupBox1.Controls.Add(Me.LettreG)
        Me.GroupBox1.Controls.Add(Me.LettreF)
        Me.GroupBox1.Controls.Add(Me.LettreE)
        Me.GroupBox1.Controls.Add(Me.LettreD)
        Me.GroupBox1.Controls.Add(Me.LettreC)
        Me.GroupBox1.Controls.Add(Me.LettreB)
        Me.GroupBox1.Controls.Add(Me.LettreA)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(599, 214)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lettres individuelles"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 19)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Couleur des lettres"
        '
        'CouleurLettres
        '
        Me.CouleurLettres.BackColor = System.Drawing.Color.Red
        Me.CouleurLettres.Location = New System.Drawing.Point(185, 158)
        Me.CouleurLettres.Name = "CouleurLettres"
        Me.CouleurLettres.Size = New System.Drawing.Size(50, 38)
        Me.CouleurLettres.TabIndex = 27
        Me.CouleurLettres.UseVisualStyleBackColor = False
        '
        'LettreET
        '
        Me.LettreET.AutoSize = True
        Me.LettreET.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreET.Location = New System.Drawing.Point(498, 114)
        Me.LettreET.Name = "LettreET"
        Me.LettreET.Size = New System.Drawing.Size(72, 23)
        Me.LettreET.TabIndex = 26
        Me.LettreET.Text = "ÉÈÊË"
        Me.LettreET.UseVisualStyleBackColor = True
        '
        'LettreZ
        '
        Me.LettreZ.AutoSize = True
        Me.LettreZ.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreZ.Location = New System.Drawing.Point(437, 114)
        Me.LettreZ.Name = "LettreZ"
        Me.LettreZ.Size = New System.Drawing.Size(37, 23)
        Me.LettreZ.TabIndex = 25
        Me.LettreZ.Text = "Z"
        Me.LettreZ.UseVisualStyleBackColor = True
        '
        'LettreY
        '
        Me.LettreY.AutoSize = True
        Me.LettreY.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreY.Location = New System.Drawing.Point(376, 114)
        Me.LettreY.Name = "LettreY"
        Me.LettreY.Size = New System.Drawing.Size(38, 23)
        Me.LettreY.TabIndex = 24
        Me.LettreY.Text = "Y"
        Me.LettreY.UseVisualStyleBackColor = True
        '
        'LettreX
        '
        Me.LettreX.AutoSize = True
        Me.LettreX.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreX.Location = New System.Drawing.Point(317, 114)
        Me.LettreX.Name = "LettreX"
        Me.LettreX.Size = New System.Drawing.Size(39, 23)
        Me.LettreX.TabIndex = 23
        Me.LettreX.Text = "X"
        Me.LettreX.UseVisualStyleBackColor = True
        '
        'LettreW
        '
        Me.LettreW.AutoSize = True
        Me.LettreW.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreW.Location = New System.Drawing.Point(257, 114)
        Me.LettreW.Name = "LettreW"
        Me.LettreW.Size = New System.Drawing.Size(43, 23)
        Me.LettreW.TabIndex = 22
        Me.LettreW.Text = "W"
        Me.LettreW.UseVisualStyleBackColor = True
        '
        'LettreV
        '
        Me.LettreV.AutoSize = True
        Me.LettreV.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreV.Location = New System.Drawing.Point(196, 114)
        Me.LettreV.Name = "LettreV"
        Me.LettreV.Size = New System.Drawing.Size(39, 23)
        Me.LettreV.TabIndex = 21
        Me.LettreV.Text = "V"
        Me.LettreV.UseVisualStyleBackColor = True
        '
        'LettreU
        '
        Me.LettreU.AutoSize = True
        Me.LettreU.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreU.Location = New System.Drawing.Point(135, 114)
        Me.LettreU.Name = "LettreU"
        Me.LettreU.Size = New System.Drawing.Size(40, 23)
        Me.LettreU.TabIndex = 20
        Me.LettreU.Text = "U"
        Me.LettreU.UseVisualStyleBackColor = True
        '
        'LettreT
        '
        Me.LettreT.AutoSize = True
        Me.LettreT.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreT.Location = New System.Drawing.Point(74, 114)
        Me.LettreT.Name = "LettreT"
        Me.LettreT.Size = New System.Drawing.Size(38, 23)
        Me.LettreT.TabIndex = 19
        Me.LettreT.Text = "T"
        Me.LettreT.UseVisualStyleBackColor = True
        '
        'LettreS
        '
        Me.LettreS.AutoSize = True
        Me.LettreS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreS.Location = New System.Drawing.Point(14, 114)
        Me.LettreS.Name = "LettreS"
        Me.LettreS.Size = New System.Drawing.Size(39, 23)
        Me.LettreS.TabIndex = 18
        Me.LettreS.Text = "S"
        Me.LettreS.UseVisualStyleBackColor = True
        '
        'LettreR
        '
        Me.LettreR.AutoSize = True
        Me.LettreR.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreR.Location = New System.Drawing.Point(499, 68)
        Me.LettreR.Name = "LettreR"
        Me.LettreR.Size = New System.Drawing.Size(40, 23)
        Me.LettreR.TabIndex = 17
        Me.LettreR.Text = "R"
        Me.LettreR.UseVisualStyleBackColor = True
        '
        'LettreQ
        '
        Me.LettreQ.AutoSize = True
        Me.LettreQ.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreQ.Location = New System.Drawing.Point(438, 68)
        Me.LettreQ.Name = "LettreQ"
        Me.LettreQ.Size = New System.Drawing.Size(40, 23)
        Me.LettreQ.TabIndex = 16
        Me.LettreQ.Text = "Q"
        Me.LettreQ.UseVisualStyleBackColor = True
        '
        'LettreP
        '
        Me.LettreP.AutoSize = True
        Me.LettreP.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreP.Location = New System.Drawing.Point(377, 68)
        Me.LettreP.Name = "LettreP"
        Me.LettreP.Size = New System.Drawing.Size(39, 23)
        Me.LettreP.TabIndex = 15
        Me.LettreP.Text = "P"
        Me.LettreP.UseVisualStyleBackColor = True
        '
        'LettreO
        '
        Me.LettreO.AutoSize = True
        Me.LettreO.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreO.Location = New System.Drawing.Point(318, 68)
        Me.LettreO.Name = "LettreO"
        Me.LettreO.Size = New System.Drawing.Size(40, 23)
        Me.LettreO.TabIndex = 14
        Me.LettreO.Text = "O"
        Me.LettreO.UseVisualStyleBackColor = True
        '
        'LettreN
        '
        Me.LettreN.AutoSize = True
        Me.LettreN.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreN.Location = New System.Drawing.Point(258, 68)
        Me.LettreN.Name = "LettreN"
        Me.LettreN.Size = New System.Drawing.Size(40, 23)
        Me.LettreN.TabIndex = 13
        Me.LettreN.Text = "N"
        Me.LettreN.UseVisualStyleBackColor = True
        '
        'LettreM
        '
        Me.LettreM.AutoSize = True
        Me.LettreM.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreM.Location = New System.Drawing.Point(197, 68)
        Me.LettreM.Name = "LettreM"
        Me.LettreM.Size = New System.Drawing.Size(41, 23)
        Me.LettreM.TabIndex = 12
        Me.LettreM.Text = "M"
        Me.LettreM.UseVisualStyleBackColor = True
        '
        'LettreL
        '
        Me.LettreL.AutoSize = True
        Me.LettreL.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreL.Location = New System.Drawing.Point(136, 68)
        Me.LettreL.Name = "LettreL"
        Me.LettreL.Size = New System.Drawing.Size(38, 23)
        Me.LettreL.TabIndex = 11
        Me.LettreL.Text = "L"
        Me.LettreL.UseVisualStyleBackColor = True
        '
        'LettreK
        '
        Me.LettreK.AutoSize = True
        Me.LettreK.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreK.Location = New System.Drawing.Point(75, 68)
        Me.LettreK.Name = "LettreK"
        Me.LettreK.Size = New System.Drawing.Size(40, 23)
        Me.LettreK.TabIndex = 10
        Me.LettreK.Text = "K"
        Me.LettreK.UseVisualStyleBackColor = True
        '
        'LettreJ
        '
        Me.LettreJ.AutoSize = True
        Me.LettreJ.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreJ.Location = New System.Drawing.Point(15, 68)
        Me.LettreJ.Name = "LettreJ"
        Me.LettreJ.Size = New System.Drawing.Size(37, 23)
        Me.LettreJ.TabIndex = 9
        Me.LettreJ.Text = "J"
        Me.LettreJ.UseVisualStyleBackColor = True
        '
        'LettreI
        '
        Me.LettreI.AutoSize = True
        Me.LettreI.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreI.Location = New System.Drawing.Point(499, 22)
        Me.LettreI.Name = "LettreI"
        Me.LettreI.Size = New System.Drawing.Size(32, 23)
        Me.LettreI.TabIndex = 8
        Me.LettreI.Text = "I"
        Me.LettreI.UseVisualStyleBackColor = True
        '
        'LettreH
        '
        Me.LettreH.AutoSize = True
        Me.LettreH.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreH.Location = New System.Drawing.Point(438, 22)
        Me.LettreH.Name = "LettreH"
        Me.LettreH.Size = New System.Drawing.Size(40, 23)
        Me.LettreH.TabIndex = 7
        Me.LettreH.Text = "H"
        Me.LettreH.UseVisualStyleBackColor = True
        '
        'LettreG
        '
        Me.LettreG.AutoSize = True
        Me.LettreG.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreG.Location = New System.Drawing.Point(377, 22)
        Me.LettreG.Name = "LettreG"
        Me.LettreG.Size = New System.Drawing.Size(40, 23)
        Me.LettreG.TabIndex = 6
        Me.LettreG.Text = "G"
        Me.LettreG.UseVisualStyleBackColor = True
        '
        'LettreF
        '
        Me.LettreF.AutoSize = True
        Me.LettreF.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreF.Location = New System.Drawing.Point(318, 22)
        Me.LettreF.Name = "LettreF"
        Me.LettreF.Size = New System.Drawing.Size(38, 23)
        Me.LettreF.TabIndex = 5
        Me.LettreF.Text = "F"
        Me.LettreF.UseVisualStyleBackColor = True
        '
        'LettreE
        '
        Me.LettreE.AutoSize = True
        Me.LettreE.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreE.Location = New System.Drawing.Point(258, 22)
        Me.LettreE.Name = "LettreE"
        Me.LettreE.Size = New System.Drawing.Size(39, 23)
        Me.LettreE.TabIndex = 4
        Me.LettreE.Text = "E"
        Me.LettreE.UseVisualStyleBackColor = True
        '
        'LettreD
        '
        Me.LettreD.AutoSize = True
        Me.LettreD.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreD.Location = New System.Drawing.Point(197, 22)
        Me.LettreD.Name = "LettreD"
        Me.LettreD.Size = New System.Drawing.Size(40, 23)
        Me.LettreD.TabIndex = 3
        Me.LettreD.Text = "D"
        Me.LettreD.UseVisualStyleBackColor = True
        '
        'LettreC
        '
        Me.LettreC.AutoSize = True
        Me.LettreC.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreC.Location = New System.Drawing.Point(136, 22)
        Me.LettreC.Name = "LettreC"
        Me.LettreC.Size = New System.Drawing.Size(40, 23)
        Me.LettreC.TabIndex = 2
        Me.LettreC.Text = "C"
        Me.LettreC.UseVisualStyleBackColor = True
        '
        'LettreB
        '
        Me.LettreB.AutoSize = True
        Me.LettreB.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreB.Location = New System.Drawing.Point(75, 22)
        Me.LettreB.Name = "LettreB"
        Me.LettreB.Size = New System.Drawing.Size(40, 23)
        Me.LettreB.TabIndex = 1
        Me.LettreB.Text = "B"
        Me.LettreB.UseVisualStyleBackColor = True
        '
        'LettreA
        '
        Me.LettreA.AutoSize = True
        Me.LettreA.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreA.Location = New System.Drawing.Point(15, 22)
        Me.LettreA.Name = "LettreA"
        Me.LettreA.Size = New System.Drawing.Size(39, 23)
        Me.LettreA.TabIndex = 0
        Me.LettreA.Text = "A"
        Me.LettreA.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.CouleurConsonnes)
        Me.GroupBox2.Controls.Add(Me.Consonnes)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.CouleurVoyelles)
        Me.GroupBox2.Controls.Add(Me.Voyelles)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 247)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(595, 127)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Voyelles - Consonnes"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(328, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 19)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Couleur des consonnes"
        '
        'CouleurConsonnes
        '
        Me.CouleurConsonnes.BackColor = System.Drawing.Color.Red
        Me.CouleurConsonnes.Location = New System.Drawing.Point(526, 61)
        Me.CouleurConsonnes.Name = "CouleurConsonnes"
        Me.CouleurConsonnes.Size = New System.Drawing.Size(50, 38)
        Me.CouleurConsonnes.TabIndex = 32
        Me.CouleurConsonnes.UseVisualStyleBackColor = False
        '
        'Consonnes
        '
        Me.Consonnes.AutoSize = True
        Me.Consonnes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Consonnes.Location = New System.Drawing.Point(332, 31)
        Me.Consonnes.Name = "Consonnes"
        Me.Consonnes.Size = New System.Drawing.Size(117, 23)
        Me.Consonnes.TabIndex = 31
        Me.Consonnes.Text = "Consonnes"
        Me.Consonnes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 19)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Couleur des voyelles"
        '
        'CouleurVoyelles
        '
        Me.CouleurVoyelles.BackColor = System.Drawing.Color.Blue
        Me.CouleurVoyelles.Location = New System.Drawing.Point(183, 61)
        Me.CouleurVoyelles.Name = "CouleurVoyelles"
        Me.CouleurVoyelles.Size = New System.Drawing.Size(50, 38)
        Me.CouleurVoyelles.TabIndex = 29
        Me.CouleurVoyelles.UseVisualStyleBackColor = False
        '
        'Voyelles
        '
        Me.Voyelles.AutoSize = True
        Me.Voyelles.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Voyelles.Location = New System.Drawing.Point(12, 31)
        Me.Voyelles.Name = "Voyelles"
        Me.Voyelles.Size = New System.Drawing.Size(92, 23)
        Me.Voyelles.TabIndex = 19
        Me.Voyelles.Text = "Voyelles"
        Me.Voyelles.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.souligne)
        Me.GroupBox3.Controls.Add(Me.gras)
        Me.GroupBox3.Controls.Add(Me.col)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(15, 393)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(356, 55)
        Me.GroupBox3.TabIndex = 37
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Affichage des lettres"
        '
        'souligne
        '
        Me.souligne.AutoSize = True
        Me.souligne.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.souligne.Location = New System.Drawing.Point(203, 24)
        Me.souligne.Name = "souligne"
        Me.souligne.Size = New System.Drawing.Size(96, 23)
        Me.souligne.TabIndex = 2
        Me.souligne.Text = "Souligné"
        Me.souligne.UseVisualStyleBackColor = True
        '
        'gras
        '
        Me.gras.AutoSize = True
        Me.gras.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gras.Location = New System.Drawing.Point(121, 24)
        Me.gras.Name = "gras"
        Me.gras.Size = New System.Drawing.Size(64, 23)
        Me.gras.TabIndex = 1
        Me.gras.Text = "Gras"
        Me.gras.UseVisualStyleBackColor = True
        '
        'col
        '
        Me.col.AutoSize = True
        Me.col.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.col.Location = New System.Drawing.Point(14, 24)
        Me.col.Name = "col"
        Me.col.Size = New System.Drawing.Size(89, 23)
        Me.col.TabIndex = 0
        Me.col.Text = "Couleur"
        Me.col.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnDeselectionner)
        Me.GroupBox4.Controls.Add(Me.BtnRAZ)
        Me.GroupBox4.Location = New System.Drawing.Point(451, 393)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(159, 89)
        Me.GroupBox4.TabIndex = 43
        Me.GroupBox4.TabStop = False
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
        'Cancel
        '
        Me.Cancel.Location = New System.Drawing.Point(517, 488)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(96, 33)
        Me.Cancel.TabIndex = 42
        Me.Cancel.Text = "Annuler/Fermer"
        Me.Cancel.UseVisualStyleBackColor = True
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(451, 488)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(59, 34)
        Me.OK.TabIndex = 41
        Me.OK.Text = "OK"
        Me.OK.UseVisualStyleBackColor = True
        '
        'BtLettres
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(629, 528)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "BtLettres"
        Me.Text = "Colorier les lettres"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LettreB As System.Windows.Forms.CheckBox
    Friend WithEvents LettreA As System.Windows.Forms.CheckBox
    Friend WithEvents LettreD As System.Windows.Forms.CheckBox
    Friend WithEvents LettreC As System.Windows.Forms.CheckBox
    Friend WithEvents LettreET As System.Windows.Forms.CheckBox
    Friend WithEvents LettreZ As System.Windows.Forms.CheckBox
    Friend WithEvents LettreY As System.Windows.Forms.CheckBox
    Friend WithEvents LettreX As System.Windows.Forms.CheckBox
    Friend WithEvents LettreW As System.Windows.Forms.CheckBox
    Friend WithEvents LettreV As System.Windows.Forms.CheckBox
    Friend WithEvents LettreU As System.Windows.Forms.CheckBox
    Friend WithEvents LettreT As System.Windows.Forms.CheckBox
    Friend WithEvents LettreS As System.Windows.Forms.CheckBox
    Friend WithEvents LettreR As System.Windows.Forms.CheckBox
    Friend WithEvents LettreQ As System.Windows.Forms.CheckBox
    Friend WithEvents LettreP As System.Windows.Forms.CheckBox
    Friend WithEvents LettreO As System.Windows.Forms.CheckBox
    Friend WithEvents LettreN As System.Windows.Forms.CheckBox
    Friend WithEvents LettreM As System.Windows.Forms.CheckBox
    Friend WithEvents LettreL As System.Windows.Forms.CheckBox
    Friend WithEvents LettreK As System.Windows.Forms.CheckBox
    Friend WithEvents LettreJ As System.Windows.Forms.CheckBox
    Friend WithEvents LettreI As System.Windows.Forms.CheckBox
    Friend WithEvents LettreH As System.Windows.Forms.CheckBox
    Friend WithEvents LettreG As System.Windows.Forms.CheckBox
    Friend WithEvents LettreF As System.Windows.Forms.CheckBox
    Friend WithEvents LettreE As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CouleurLettres As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CouleurConsonnes As System.Windows.Forms.Button
    Friend WithEvents Consonnes As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CouleurVoyelles As System.Windows.Forms.Button
    Friend WithEvents Voyelles As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents souligne As System.Windows.Forms.CheckBox
    Friend WithEvents gras As System.Windows.Forms.CheckBox
    Friend WithEvents col As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnDeselectionner As System.Windows.Forms.Button
    Friend WithEvents BtnRAZ As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
End Class
