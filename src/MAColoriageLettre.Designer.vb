<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MAColoriageLettre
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
        Me.components = New System.ComponentModel.Container()
        Me.Enonce = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tampon = New System.Windows.Forms.TextBox()
        Me.BtnLecture1 = New System.Windows.Forms.Button()
        Me.tampon2 = New System.Windows.Forms.TextBox()
        Me.CouleurOrange = New System.Windows.Forms.RadioButton()
        Me.CouleurRouge = New System.Windows.Forms.RadioButton()
        Me.CouleurVerte = New System.Windows.Forms.RadioButton()
        Me.CouleurNoire = New System.Windows.Forms.RadioButton()
        Me.CouleurJaune = New System.Windows.Forms.RadioButton()
        Me.CouleurRose = New System.Windows.Forms.RadioButton()
        Me.CouleurBleue = New System.Windows.Forms.RadioButton()
        Me.CouleurViolette = New System.Windows.Forms.RadioButton()
        Me.CouleurMarron = New System.Windows.Forms.RadioButton()
        Me.CouleurVertCiel = New System.Windows.Forms.RadioButton()
        Me.CouleurBlanche = New System.Windows.Forms.RadioButton()
        Me.LettreT = New System.Windows.Forms.TextBox()
        Me.LettreS = New System.Windows.Forms.TextBox()
        Me.LettreR = New System.Windows.Forms.TextBox()
        Me.LettreQ = New System.Windows.Forms.TextBox()
        Me.LettreJ = New System.Windows.Forms.TextBox()
        Me.LettreG = New System.Windows.Forms.TextBox()
        Me.LettreP = New System.Windows.Forms.TextBox()
        Me.LettreI = New System.Windows.Forms.TextBox()
        Me.LettreO = New System.Windows.Forms.TextBox()
        Me.LettreH = New System.Windows.Forms.TextBox()
        Me.LettreF = New System.Windows.Forms.TextBox()
        Me.LettreE = New System.Windows.Forms.TextBox()
        Me.LettreD = New System.Windows.Forms.TextBox()
        Me.LettreZ = New System.Windows.Forms.TextBox()
        Me.LettreM = New System.Windows.Forms.TextBox()
        Me.LettreW = New System.Windows.Forms.TextBox()
        Me.LettreC = New System.Windows.Forms.TextBox()
        Me.LettreX = New System.Windows.Forms.TextBox()
        Me.LettreK = New System.Windows.Forms.TextBox()
        Me.LettreY = New System.Windows.Forms.TextBox()
        Me.LettreN = New System.Windows.Forms.TextBox()
        Me.LettreV = New System.Windows.Forms.TextBox()
        Me.LettreL = New System.Windows.Forms.TextBox()
        Me.LettreU = New System.Windows.Forms.TextBox()
        Me.LettreB = New System.Windows.Forms.TextBox()
        Me.LettreA = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Enonce
        '
        Me.Enonce.AutoSize = True
        Me.Enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.Olive
        Me.Enonce.Location = New System.Drawing.Point(127, 383)
        Me.Enonce.Name = "Enonce"
        Me.Enonce.Size = New System.Drawing.Size(515, 31)
        Me.Enonce.TabIndex = 8
        Me.Enonce.Text = "Selected a color and colors the letters."
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'tampon
        '
        Me.tampon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon.Enabled = False
        Me.tampon.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon.ForeColor = System.Drawing.Color.Teal
        Me.tampon.Location = New System.Drawing.Point(732, 410)
        Me.tampon.Name = "tampon"
        Me.tampon.ReadOnly = True
        Me.tampon.Size = New System.Drawing.Size(56, 23)
        Me.tampon.TabIndex = 1
        Me.tampon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnLecture1
        '
        Me.BtnLecture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnLecture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLecture1.ForeColor = System.Drawing.Color.White
        Me.BtnLecture1.Location = New System.Drawing.Point(12, 426)
        Me.BtnLecture1.Name = "BtnLecture1"
        Me.BtnLecture1.Size = New System.Drawing.Size(309, 33)
        Me.BtnLecture1.TabIndex = 6
        Me.BtnLecture1.Text = "Here various colors:"
        Me.BtnLecture1.UseVisualStyleBackColor = False
        '
        'tampon2
        '
        Me.tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon2.Enabled = False
        Me.tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon2.ForeColor = System.Drawing.Color.Teal
        Me.tampon2.Location = New System.Drawing.Point(730, 428)
        Me.tampon2.Name = "tampon2"
        Me.tampon2.ReadOnly = True
        Me.tampon2.Size = New System.Drawing.Size(56, 23)
        Me.tampon2.TabIndex = 1
        Me.tampon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CouleurOrange
        '
        Me.CouleurOrange.AutoSize = True
        Me.CouleurOrange.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CouleurOrange.Location = New System.Drawing.Point(427, 435)
        Me.CouleurOrange.Name = "CouleurOrange"
        Me.CouleurOrange.Size = New System.Drawing.Size(34, 17)
        Me.CouleurOrange.TabIndex = 20
        Me.CouleurOrange.TabStop = True
        Me.CouleurOrange.Text = "   "
        Me.CouleurOrange.UseVisualStyleBackColor = False
        '
        'CouleurRouge
        '
        Me.CouleurRouge.AutoSize = True
        Me.CouleurRouge.BackColor = System.Drawing.Color.Red
        Me.CouleurRouge.Location = New System.Drawing.Point(387, 435)
        Me.CouleurRouge.Name = "CouleurRouge"
        Me.CouleurRouge.Size = New System.Drawing.Size(34, 17)
        Me.CouleurRouge.TabIndex = 18
        Me.CouleurRouge.TabStop = True
        Me.CouleurRouge.Text = "   "
        Me.CouleurRouge.UseVisualStyleBackColor = False
        '
        'CouleurVerte
        '
        Me.CouleurVerte.AutoSize = True
        Me.CouleurVerte.BackColor = System.Drawing.Color.Lime
        Me.CouleurVerte.ForeColor = System.Drawing.Color.Lime
        Me.CouleurVerte.Location = New System.Drawing.Point(347, 434)
        Me.CouleurVerte.Name = "CouleurVerte"
        Me.CouleurVerte.Size = New System.Drawing.Size(34, 17)
        Me.CouleurVerte.TabIndex = 19
        Me.CouleurVerte.TabStop = True
        Me.CouleurVerte.Text = "   "
        Me.CouleurVerte.UseVisualStyleBackColor = False
        '
        'CouleurNoire
        '
        Me.CouleurNoire.AutoSize = True
        Me.CouleurNoire.BackColor = System.Drawing.Color.Black
        Me.CouleurNoire.Location = New System.Drawing.Point(505, 435)
        Me.CouleurNoire.Name = "CouleurNoire"
        Me.CouleurNoire.Size = New System.Drawing.Size(34, 17)
        Me.CouleurNoire.TabIndex = 20
        Me.CouleurNoire.TabStop = True
        Me.CouleurNoire.Text = "   "
        Me.CouleurNoire.UseVisualStyleBackColor = False
        '
        'CouleurJaune
        '
        Me.CouleurJaune.AutoSize = True
        Me.CouleurJaune.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CouleurJaune.Location = New System.Drawing.Point(548, 434)
        Me.CouleurJaune.Name = "CouleurJaune"
        Me.CouleurJaune.Size = New System.Drawing.Size(34, 17)
        Me.CouleurJaune.TabIndex = 20
        Me.CouleurJaune.TabStop = True
        Me.CouleurJaune.Text = "   "
        Me.CouleurJaune.UseVisualStyleBackColor = False
        '
        'CouleurRose
        '
        Me.CouleurRose.AutoSize = True
        Me.CouleurRose.BackColor = System.Drawing.Color.Magenta
        Me.CouleurRose.Location = New System.Drawing.Point(591, 434)
        Me.CouleurRose.Name = "CouleurRose"
        Me.CouleurRose.Size = New System.Drawing.Size(34, 17)
        Me.CouleurRose.TabIndex = 20
        Me.CouleurRose.TabStop = True
        Me.CouleurRose.Text = "   "
        Me.CouleurRose.UseVisualStyleBackColor = False
        '
        'CouleurBleue
        '
        Me.CouleurBleue.AutoSize = True
        Me.CouleurBleue.BackColor = System.Drawing.Color.Blue
        Me.CouleurBleue.Location = New System.Drawing.Point(631, 434)
        Me.CouleurBleue.Name = "CouleurBleue"
        Me.CouleurBleue.Size = New System.Drawing.Size(34, 17)
        Me.CouleurBleue.TabIndex = 20
        Me.CouleurBleue.TabStop = True
        Me.CouleurBleue.Text = "   "
        Me.CouleurBleue.UseVisualStyleBackColor = False
        '
        'CouleurViolette
        '
        Me.CouleurViolette.AutoSize = True
        Me.CouleurViolette.BackColor = System.Drawing.Color.DarkViolet
        Me.CouleurViolette.Location = New System.Drawing.Point(671, 434)
        Me.CouleurViolette.Name = "CouleurViolette"
        Me.CouleurViolette.Size = New System.Drawing.Size(34, 17)
        Me.CouleurViolette.TabIndex = 20
        Me.CouleurViolette.TabStop = True
        Me.CouleurViolette.Text = "   "
        Me.CouleurViolette.UseVisualStyleBackColor = False
        '
        'CouleurMarron
        '
        Me.CouleurMarron.AutoSize = True
        Me.CouleurMarron.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CouleurMarron.Location = New System.Drawing.Point(711, 434)
        Me.CouleurMarron.Name = "CouleurMarron"
        Me.CouleurMarron.Size = New System.Drawing.Size(34, 17)
        Me.CouleurMarron.TabIndex = 20
        Me.CouleurMarron.TabStop = True
        Me.CouleurMarron.Text = "   "
        Me.CouleurMarron.UseVisualStyleBackColor = False
        '
        'CouleurVertCiel
        '
        Me.CouleurVertCiel.AutoSize = True
        Me.CouleurVertCiel.BackColor = System.Drawing.Color.Teal
        Me.CouleurVertCiel.Location = New System.Drawing.Point(751, 434)
        Me.CouleurVertCiel.Name = "CouleurVertCiel"
        Me.CouleurVertCiel.Size = New System.Drawing.Size(34, 17)
        Me.CouleurVertCiel.TabIndex = 20
        Me.CouleurVertCiel.TabStop = True
        Me.CouleurVertCiel.Text = "   "
        Me.CouleurVertCiel.UseVisualStyleBackColor = False
        '
        'CouleurBlanche
        '
        Me.CouleurBlanche.AutoSize = True
        Me.CouleurBlanche.BackColor = System.Drawing.Color.White
        Me.CouleurBlanche.ForeColor = System.Drawing.Color.Lime
        Me.CouleurBlanche.Location = New System.Drawing.Point(467, 434)
        Me.CouleurBlanche.Name = "CouleurBlanche"
        Me.CouleurBlanche.Size = New System.Drawing.Size(34, 17)
        Me.CouleurBlanche.TabIndex = 19
        Me.CouleurBlanche.TabStop = True
        Me.CouleurBlanche.Text = "   "
        Me.CouleurBlanche.UseVisualStyleBackColor = False
        '
        'LettreT
        '
        Me.LettreT.BackColor = System.Drawing.Color.White
        Me.LettreT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreT.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreT.ForeColor = System.Drawing.Color.Silver
        Me.LettreT.Location = New System.Drawing.Point(117, 260)
        Me.LettreT.Multiline = True
        Me.LettreT.Name = "LettreT"
        Me.LettreT.ReadOnly = True
        Me.LettreT.Size = New System.Drawing.Size(38, 110)
        Me.LettreT.TabIndex = 37
        Me.LettreT.Text = "t"
        '
        'LettreS
        '
        Me.LettreS.BackColor = System.Drawing.Color.White
        Me.LettreS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreS.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreS.ForeColor = System.Drawing.Color.Silver
        Me.LettreS.Location = New System.Drawing.Point(17, 260)
        Me.LettreS.Multiline = True
        Me.LettreS.Name = "LettreS"
        Me.LettreS.ReadOnly = True
        Me.LettreS.Size = New System.Drawing.Size(59, 110)
        Me.LettreS.TabIndex = 38
        Me.LettreS.Text = "s"
        Me.LettreS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreR
        '
        Me.LettreR.BackColor = System.Drawing.Color.White
        Me.LettreR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreR.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreR.ForeColor = System.Drawing.Color.Silver
        Me.LettreR.Location = New System.Drawing.Point(745, 142)
        Me.LettreR.Multiline = True
        Me.LettreR.Name = "LettreR"
        Me.LettreR.ReadOnly = True
        Me.LettreR.Size = New System.Drawing.Size(47, 110)
        Me.LettreR.TabIndex = 39
        Me.LettreR.Text = "r"
        '
        'LettreQ
        '
        Me.LettreQ.BackColor = System.Drawing.Color.White
        Me.LettreQ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreQ.ForeColor = System.Drawing.Color.Silver
        Me.LettreQ.Location = New System.Drawing.Point(658, 142)
        Me.LettreQ.Multiline = True
        Me.LettreQ.Name = "LettreQ"
        Me.LettreQ.ReadOnly = True
        Me.LettreQ.Size = New System.Drawing.Size(60, 131)
        Me.LettreQ.TabIndex = 34
        Me.LettreQ.Text = "q"
        '
        'LettreJ
        '
        Me.LettreJ.BackColor = System.Drawing.Color.White
        Me.LettreJ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreJ.ForeColor = System.Drawing.Color.Silver
        Me.LettreJ.Location = New System.Drawing.Point(36, 142)
        Me.LettreJ.Multiline = True
        Me.LettreJ.Name = "LettreJ"
        Me.LettreJ.ReadOnly = True
        Me.LettreJ.Size = New System.Drawing.Size(29, 131)
        Me.LettreJ.TabIndex = 35
        Me.LettreJ.Text = "j"
        '
        'LettreG
        '
        Me.LettreG.BackColor = System.Drawing.Color.White
        Me.LettreG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreG.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreG.ForeColor = System.Drawing.Color.Silver
        Me.LettreG.Location = New System.Drawing.Point(565, 18)
        Me.LettreG.Multiline = True
        Me.LettreG.Name = "LettreG"
        Me.LettreG.ReadOnly = True
        Me.LettreG.Size = New System.Drawing.Size(59, 131)
        Me.LettreG.TabIndex = 36
        Me.LettreG.Text = "g"
        '
        'LettreP
        '
        Me.LettreP.BackColor = System.Drawing.Color.White
        Me.LettreP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreP.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreP.ForeColor = System.Drawing.Color.Silver
        Me.LettreP.Location = New System.Drawing.Point(578, 142)
        Me.LettreP.Multiline = True
        Me.LettreP.Name = "LettreP"
        Me.LettreP.ReadOnly = True
        Me.LettreP.Size = New System.Drawing.Size(60, 131)
        Me.LettreP.TabIndex = 40
        Me.LettreP.Text = "p"
        '
        'LettreI
        '
        Me.LettreI.BackColor = System.Drawing.Color.White
        Me.LettreI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreI.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreI.ForeColor = System.Drawing.Color.Silver
        Me.LettreI.Location = New System.Drawing.Point(748, 18)
        Me.LettreI.Multiline = True
        Me.LettreI.Name = "LettreI"
        Me.LettreI.ReadOnly = True
        Me.LettreI.Size = New System.Drawing.Size(34, 110)
        Me.LettreI.TabIndex = 44
        Me.LettreI.Text = "i"
        '
        'LettreO
        '
        Me.LettreO.BackColor = System.Drawing.Color.White
        Me.LettreO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreO.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreO.ForeColor = System.Drawing.Color.Silver
        Me.LettreO.Location = New System.Drawing.Point(491, 142)
        Me.LettreO.Multiline = True
        Me.LettreO.Name = "LettreO"
        Me.LettreO.ReadOnly = True
        Me.LettreO.Size = New System.Drawing.Size(61, 110)
        Me.LettreO.TabIndex = 45
        Me.LettreO.Text = "o"
        Me.LettreO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreH
        '
        Me.LettreH.BackColor = System.Drawing.Color.White
        Me.LettreH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreH.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreH.ForeColor = System.Drawing.Color.Silver
        Me.LettreH.Location = New System.Drawing.Point(658, 18)
        Me.LettreH.Multiline = True
        Me.LettreH.Name = "LettreH"
        Me.LettreH.ReadOnly = True
        Me.LettreH.Size = New System.Drawing.Size(60, 110)
        Me.LettreH.TabIndex = 46
        Me.LettreH.Text = "h"
        Me.LettreH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreF
        '
        Me.LettreF.BackColor = System.Drawing.Color.White
        Me.LettreF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreF.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreF.ForeColor = System.Drawing.Color.Silver
        Me.LettreF.Location = New System.Drawing.Point(480, 18)
        Me.LettreF.Multiline = True
        Me.LettreF.Name = "LettreF"
        Me.LettreF.ReadOnly = True
        Me.LettreF.Size = New System.Drawing.Size(61, 110)
        Me.LettreF.TabIndex = 41
        Me.LettreF.Text = "f"
        Me.LettreF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreE
        '
        Me.LettreE.BackColor = System.Drawing.Color.White
        Me.LettreE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreE.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreE.ForeColor = System.Drawing.Color.Silver
        Me.LettreE.Location = New System.Drawing.Point(396, 18)
        Me.LettreE.Multiline = True
        Me.LettreE.Name = "LettreE"
        Me.LettreE.ReadOnly = True
        Me.LettreE.Size = New System.Drawing.Size(62, 110)
        Me.LettreE.TabIndex = 42
        Me.LettreE.Text = "e"
        Me.LettreE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreD
        '
        Me.LettreD.BackColor = System.Drawing.Color.White
        Me.LettreD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreD.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreD.ForeColor = System.Drawing.Color.Silver
        Me.LettreD.Location = New System.Drawing.Point(294, 18)
        Me.LettreD.Multiline = True
        Me.LettreD.Name = "LettreD"
        Me.LettreD.ReadOnly = True
        Me.LettreD.Size = New System.Drawing.Size(60, 110)
        Me.LettreD.TabIndex = 43
        Me.LettreD.Text = "d"
        Me.LettreD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreZ
        '
        Me.LettreZ.BackColor = System.Drawing.Color.White
        Me.LettreZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreZ.ForeColor = System.Drawing.Color.Silver
        Me.LettreZ.Location = New System.Drawing.Point(663, 260)
        Me.LettreZ.Multiline = True
        Me.LettreZ.Name = "LettreZ"
        Me.LettreZ.ReadOnly = True
        Me.LettreZ.Size = New System.Drawing.Size(55, 110)
        Me.LettreZ.TabIndex = 24
        Me.LettreZ.Text = "z"
        Me.LettreZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreM
        '
        Me.LettreM.BackColor = System.Drawing.Color.White
        Me.LettreM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreM.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreM.ForeColor = System.Drawing.Color.Silver
        Me.LettreM.Location = New System.Drawing.Point(294, 142)
        Me.LettreM.Multiline = True
        Me.LettreM.Name = "LettreM"
        Me.LettreM.ReadOnly = True
        Me.LettreM.Size = New System.Drawing.Size(79, 110)
        Me.LettreM.TabIndex = 25
        Me.LettreM.Text = "m"
        '
        'LettreW
        '
        Me.LettreW.BackColor = System.Drawing.Color.White
        Me.LettreW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreW.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreW.ForeColor = System.Drawing.Color.Silver
        Me.LettreW.Location = New System.Drawing.Point(396, 260)
        Me.LettreW.Multiline = True
        Me.LettreW.Name = "LettreW"
        Me.LettreW.ReadOnly = True
        Me.LettreW.Size = New System.Drawing.Size(74, 110)
        Me.LettreW.TabIndex = 26
        Me.LettreW.Text = "w"
        '
        'LettreC
        '
        Me.LettreC.BackColor = System.Drawing.Color.White
        Me.LettreC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreC.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreC.ForeColor = System.Drawing.Color.Silver
        Me.LettreC.Location = New System.Drawing.Point(203, 18)
        Me.LettreC.Multiline = True
        Me.LettreC.Name = "LettreC"
        Me.LettreC.ReadOnly = True
        Me.LettreC.Size = New System.Drawing.Size(60, 110)
        Me.LettreC.TabIndex = 21
        Me.LettreC.Text = "c"
        Me.LettreC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreX
        '
        Me.LettreX.BackColor = System.Drawing.Color.White
        Me.LettreX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreX.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreX.ForeColor = System.Drawing.Color.Silver
        Me.LettreX.Location = New System.Drawing.Point(494, 260)
        Me.LettreX.Multiline = True
        Me.LettreX.Name = "LettreX"
        Me.LettreX.ReadOnly = True
        Me.LettreX.Size = New System.Drawing.Size(58, 110)
        Me.LettreX.TabIndex = 22
        Me.LettreX.Text = "x"
        Me.LettreX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreK
        '
        Me.LettreK.BackColor = System.Drawing.Color.White
        Me.LettreK.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreK.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreK.ForeColor = System.Drawing.Color.Silver
        Me.LettreK.Location = New System.Drawing.Point(117, 142)
        Me.LettreK.Multiline = True
        Me.LettreK.Name = "LettreK"
        Me.LettreK.ReadOnly = True
        Me.LettreK.Size = New System.Drawing.Size(53, 110)
        Me.LettreK.TabIndex = 23
        Me.LettreK.Text = "k"
        Me.LettreK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreY
        '
        Me.LettreY.BackColor = System.Drawing.Color.White
        Me.LettreY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreY.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreY.ForeColor = System.Drawing.Color.Silver
        Me.LettreY.Location = New System.Drawing.Point(584, 260)
        Me.LettreY.Multiline = True
        Me.LettreY.Name = "LettreY"
        Me.LettreY.ReadOnly = True
        Me.LettreY.Size = New System.Drawing.Size(54, 128)
        Me.LettreY.TabIndex = 27
        Me.LettreY.Text = "y"
        '
        'LettreN
        '
        Me.LettreN.BackColor = System.Drawing.Color.White
        Me.LettreN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreN.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreN.ForeColor = System.Drawing.Color.Silver
        Me.LettreN.Location = New System.Drawing.Point(400, 142)
        Me.LettreN.Multiline = True
        Me.LettreN.Name = "LettreN"
        Me.LettreN.ReadOnly = True
        Me.LettreN.Size = New System.Drawing.Size(62, 110)
        Me.LettreN.TabIndex = 31
        Me.LettreN.Text = "n"
        Me.LettreN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreV
        '
        Me.LettreV.BackColor = System.Drawing.Color.White
        Me.LettreV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreV.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreV.ForeColor = System.Drawing.Color.Silver
        Me.LettreV.Location = New System.Drawing.Point(294, 260)
        Me.LettreV.Multiline = True
        Me.LettreV.Name = "LettreV"
        Me.LettreV.ReadOnly = True
        Me.LettreV.Size = New System.Drawing.Size(63, 110)
        Me.LettreV.TabIndex = 32
        Me.LettreV.Text = "v"
        Me.LettreV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreL
        '
        Me.LettreL.BackColor = System.Drawing.Color.White
        Me.LettreL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreL.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreL.ForeColor = System.Drawing.Color.Silver
        Me.LettreL.Location = New System.Drawing.Point(219, 142)
        Me.LettreL.Multiline = True
        Me.LettreL.Name = "LettreL"
        Me.LettreL.ReadOnly = True
        Me.LettreL.Size = New System.Drawing.Size(30, 110)
        Me.LettreL.TabIndex = 33
        Me.LettreL.Text = "l"
        '
        'LettreU
        '
        Me.LettreU.BackColor = System.Drawing.Color.White
        Me.LettreU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreU.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreU.ForeColor = System.Drawing.Color.Silver
        Me.LettreU.Location = New System.Drawing.Point(201, 260)
        Me.LettreU.Multiline = True
        Me.LettreU.Name = "LettreU"
        Me.LettreU.ReadOnly = True
        Me.LettreU.Size = New System.Drawing.Size(62, 110)
        Me.LettreU.TabIndex = 28
        Me.LettreU.Text = "u"
        Me.LettreU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreB
        '
        Me.LettreB.BackColor = System.Drawing.Color.White
        Me.LettreB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreB.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreB.ForeColor = System.Drawing.Color.Silver
        Me.LettreB.Location = New System.Drawing.Point(117, 18)
        Me.LettreB.Multiline = True
        Me.LettreB.Name = "LettreB"
        Me.LettreB.ReadOnly = True
        Me.LettreB.Size = New System.Drawing.Size(63, 110)
        Me.LettreB.TabIndex = 29
        Me.LettreB.Text = "b"
        Me.LettreB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreA
        '
        Me.LettreA.BackColor = System.Drawing.Color.White
        Me.LettreA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreA.Font = New System.Drawing.Font("Microsoft Sans Serif", 75.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreA.ForeColor = System.Drawing.Color.Silver
        Me.LettreA.Location = New System.Drawing.Point(8, 18)
        Me.LettreA.Multiline = True
        Me.LettreA.Name = "LettreA"
        Me.LettreA.ReadOnly = True
        Me.LettreA.Size = New System.Drawing.Size(79, 105)
        Me.LettreA.TabIndex = 30
        Me.LettreA.Text = "a"
        Me.LettreA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MAColoriageLettre
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 461)
        Me.Controls.Add(Me.LettreT)
        Me.Controls.Add(Me.LettreS)
        Me.Controls.Add(Me.LettreR)
        Me.Controls.Add(Me.LettreQ)
        Me.Controls.Add(Me.LettreJ)
        Me.Controls.Add(Me.LettreG)
        Me.Controls.Add(Me.LettreP)
        Me.Controls.Add(Me.LettreI)
        Me.Controls.Add(Me.LettreO)
        Me.Controls.Add(Me.LettreH)
        Me.Controls.Add(Me.LettreF)
        Me.Controls.Add(Me.LettreE)
        Me.Controls.Add(Me.LettreD)
        Me.Controls.Add(Me.LettreZ)
        Me.Controls.Add(Me.LettreM)
        Me.Controls.Add(Me.LettreW)
        Me.Controls.Add(Me.LettreC)
        Me.Controls.Add(Me.LettreX)
        Me.Controls.Add(Me.LettreK)
        Me.Controls.Add(Me.LettreY)
        Me.Controls.Add(Me.LettreN)
        Me.Controls.Add(Me.LettreV)
        Me.Controls.Add(Me.LettreL)
        Me.Controls.Add(Me.LettreU)
        Me.Controls.Add(Me.LettreB)
        Me.Controls.Add(Me.LettreA)
        Me.Controls.Add(Me.CouleurBlanche)
        Me.Controls.Add(Me.CouleurVertCiel)
        Me.Controls.Add(Me.CouleurMarron)
        Me.Controls.Add(Me.CouleurViolette)
        Me.Controls.Add(Me.CouleurBleue)
        Me.Controls.Add(Me.CouleurRose)
        Me.Controls.Add(Me.CouleurJaune)
        Me.Controls.Add(Me.CouleurNoire)
        Me.Controls.Add(Me.CouleurOrange)
        Me.Controls.Add(Me.CouleurRouge)
        Me.Controls.Add(Me.CouleurVerte)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.BtnLecture1)
        Me.Controls.Add(Me.tampon2)
        Me.Controls.Add(Me.tampon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(810, 500)
        Me.MinimumSize = New System.Drawing.Size(810, 500)
        Me.Name = "MAColoriageLettre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "To color the letters"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Enonce As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tampon As System.Windows.Forms.TextBox
    Friend WithEvents BtnLecture1 As System.Windows.Forms.Button
    Friend WithEvents tampon2 As System.Windows.Forms.TextBox
    Friend WithEvents CouleurOrange As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurRouge As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurVerte As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurNoire As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurJaune As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurRose As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurBleue As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurViolette As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurMarron As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurVertCiel As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurBlanche As System.Windows.Forms.RadioButton
    Friend WithEvents LettreT As System.Windows.Forms.TextBox
    Friend WithEvents LettreS As System.Windows.Forms.TextBox
    Friend WithEvents LettreR As System.Windows.Forms.TextBox
    Friend WithEvents LettreQ As System.Windows.Forms.TextBox
    Friend WithEvents LettreJ As System.Windows.Forms.TextBox
    Friend WithEvents LettreG As System.Windows.Forms.TextBox
    Friend WithEvents LettreP As System.Windows.Forms.TextBox
    Friend WithEvents LettreI As System.Windows.Forms.TextBox
    Friend WithEvents LettreO As System.Windows.Forms.TextBox
    Friend WithEvents LettreH As System.Windows.Forms.TextBox
    Friend WithEvents LettreF As System.Windows.Forms.TextBox
    Friend WithEvents LettreE As System.Windows.Forms.TextBox
    Friend WithEvents LettreD As System.Windows.Forms.TextBox
    Friend WithEvents LettreZ As System.Windows.Forms.TextBox
    Friend WithEvents LettreM As System.Windows.Forms.TextBox
    Friend WithEvents LettreW As System.Windows.Forms.TextBox
    Friend WithEvents LettreC As System.Windows.Forms.TextBox
    Friend WithEvents LettreX As System.Windows.Forms.TextBox
    Friend WithEvents LettreK As System.Windows.Forms.TextBox
    Friend WithEvents LettreY As System.Windows.Forms.TextBox
    Friend WithEvents LettreN As System.Windows.Forms.TextBox
    Friend WithEvents LettreV As System.Windows.Forms.TextBox
    Friend WithEvents LettreL As System.Windows.Forms.TextBox
    Friend WithEvents LettreU As System.Windows.Forms.TextBox
    Friend WithEvents LettreB As System.Windows.Forms.TextBox
    Friend WithEvents LettreA As System.Windows.Forms.TextBox
End Class
