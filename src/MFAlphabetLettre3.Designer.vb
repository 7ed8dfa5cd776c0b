<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MFAlphabetLettre3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MFAlphabetLettre3))
        Me.BtnLecture2 = New System.Windows.Forms.Button()
        Me.Lettre = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.tampon = New System.Windows.Forms.TextBox()
        Me.tampon2 = New System.Windows.Forms.TextBox()
        Me.LettreS = New System.Windows.Forms.TextBox()
        Me.LettreR = New System.Windows.Forms.TextBox()
        Me.LettreQ = New System.Windows.Forms.TextBox()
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
        Me.LettreJ = New System.Windows.Forms.TextBox()
        Me.LettreT = New System.Windows.Forms.TextBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnLecture2
        '
        Me.BtnLecture2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnLecture2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLecture2.ForeColor = System.Drawing.Color.White
        Me.BtnLecture2.Location = New System.Drawing.Point(21, 2)
        Me.BtnLecture2.Name = "BtnLecture2"
        Me.BtnLecture2.Size = New System.Drawing.Size(282, 33)
        Me.BtnLecture2.TabIndex = 6
        Me.BtnLecture2.Text = "Apprendre à lire l'alphabet"
        Me.BtnLecture2.UseVisualStyleBackColor = False
        '
        'Lettre
        '
        Me.Lettre.AutoSize = True
        Me.Lettre.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lettre.ForeColor = System.Drawing.Color.Olive
        Me.Lettre.Location = New System.Drawing.Point(369, 2)
        Me.Lettre.Name = "Lettre"
        Me.Lettre.Size = New System.Drawing.Size(258, 33)
        Me.Lettre.TabIndex = 8
        Me.Lettre.Text = "Touche la lettre a"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(457, 377)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(191, 24)
        Me.TexteRater.TabIndex = 8
        Me.TexteRater.Text = "Nina, tu as fait fort !!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(457, 377)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
        Me.TexteTrouver.TabIndex = 8
        Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(685, 12)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 1
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(457, 377)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(261, 331)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(261, 331)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
        '
        'tampon
        '
        Me.tampon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon.Enabled = False
        Me.tampon.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon.ForeColor = System.Drawing.Color.Teal
        Me.tampon.Location = New System.Drawing.Point(726, 321)
        Me.tampon.Name = "tampon"
        Me.tampon.ReadOnly = True
        Me.tampon.Size = New System.Drawing.Size(56, 23)
        Me.tampon.TabIndex = 1
        Me.tampon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tampon2
        '
        Me.tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon2.Enabled = False
        Me.tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon2.ForeColor = System.Drawing.Color.Teal
        Me.tampon2.Location = New System.Drawing.Point(726, 344)
        Me.tampon2.Name = "tampon2"
        Me.tampon2.ReadOnly = True
        Me.tampon2.Size = New System.Drawing.Size(56, 23)
        Me.tampon2.TabIndex = 1
        Me.tampon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreS
        '
        Me.LettreS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LettreS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreS.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreS.ForeColor = System.Drawing.Color.Fuchsia
        Me.LettreS.Location = New System.Drawing.Point(14, 224)
        Me.LettreS.Multiline = True
        Me.LettreS.Name = "LettreS"
        Me.LettreS.ReadOnly = True
        Me.LettreS.Size = New System.Drawing.Size(59, 110)
        Me.LettreS.TabIndex = 116
        Me.LettreS.Text = "s"
        Me.LettreS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreR
        '
        Me.LettreR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreR.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LettreR.Location = New System.Drawing.Point(742, 127)
        Me.LettreR.Multiline = True
        Me.LettreR.Name = "LettreR"
        Me.LettreR.ReadOnly = True
        Me.LettreR.Size = New System.Drawing.Size(47, 91)
        Me.LettreR.TabIndex = 117
        Me.LettreR.Text = "r"
        '
        'LettreQ
        '
        Me.LettreQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreQ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreQ.Location = New System.Drawing.Point(655, 127)
        Me.LettreQ.Multiline = True
        Me.LettreQ.Name = "LettreQ"
        Me.LettreQ.ReadOnly = True
        Me.LettreQ.Size = New System.Drawing.Size(60, 110)
        Me.LettreQ.TabIndex = 112
        Me.LettreQ.Text = "q"
        '
        'LettreG
        '
        Me.LettreG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreG.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreG.ForeColor = System.Drawing.Color.Blue
        Me.LettreG.Location = New System.Drawing.Point(562, 37)
        Me.LettreG.Multiline = True
        Me.LettreG.Name = "LettreG"
        Me.LettreG.ReadOnly = True
        Me.LettreG.Size = New System.Drawing.Size(59, 110)
        Me.LettreG.TabIndex = 114
        Me.LettreG.Text = "g"
        '
        'LettreP
        '
        Me.LettreP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreP.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreP.ForeColor = System.Drawing.Color.Blue
        Me.LettreP.Location = New System.Drawing.Point(575, 127)
        Me.LettreP.Multiline = True
        Me.LettreP.Name = "LettreP"
        Me.LettreP.ReadOnly = True
        Me.LettreP.Size = New System.Drawing.Size(60, 110)
        Me.LettreP.TabIndex = 118
        Me.LettreP.Text = "p"
        '
        'LettreI
        '
        Me.LettreI.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreI.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LettreI.Location = New System.Drawing.Point(745, 37)
        Me.LettreI.Multiline = True
        Me.LettreI.Name = "LettreI"
        Me.LettreI.ReadOnly = True
        Me.LettreI.Size = New System.Drawing.Size(34, 95)
        Me.LettreI.TabIndex = 122
        Me.LettreI.Text = "i"
        '
        'LettreO
        '
        Me.LettreO.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreO.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreO.Location = New System.Drawing.Point(488, 127)
        Me.LettreO.Multiline = True
        Me.LettreO.Name = "LettreO"
        Me.LettreO.ReadOnly = True
        Me.LettreO.Size = New System.Drawing.Size(61, 96)
        Me.LettreO.TabIndex = 123
        Me.LettreO.Text = "o"
        Me.LettreO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreH
        '
        Me.LettreH.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreH.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreH.Location = New System.Drawing.Point(655, 37)
        Me.LettreH.Multiline = True
        Me.LettreH.Name = "LettreH"
        Me.LettreH.ReadOnly = True
        Me.LettreH.Size = New System.Drawing.Size(60, 95)
        Me.LettreH.TabIndex = 124
        Me.LettreH.Text = "h"
        Me.LettreH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreF
        '
        Me.LettreF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreF.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreF.Location = New System.Drawing.Point(477, 37)
        Me.LettreF.Multiline = True
        Me.LettreF.Name = "LettreF"
        Me.LettreF.ReadOnly = True
        Me.LettreF.Size = New System.Drawing.Size(61, 95)
        Me.LettreF.TabIndex = 119
        Me.LettreF.Text = "f"
        Me.LettreF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreE
        '
        Me.LettreE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreE.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreE.Location = New System.Drawing.Point(393, 37)
        Me.LettreE.Multiline = True
        Me.LettreE.Name = "LettreE"
        Me.LettreE.ReadOnly = True
        Me.LettreE.Size = New System.Drawing.Size(62, 95)
        Me.LettreE.TabIndex = 120
        Me.LettreE.Text = "e"
        Me.LettreE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreD
        '
        Me.LettreD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreD.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreD.ForeColor = System.Drawing.Color.Black
        Me.LettreD.Location = New System.Drawing.Point(291, 37)
        Me.LettreD.Multiline = True
        Me.LettreD.Name = "LettreD"
        Me.LettreD.ReadOnly = True
        Me.LettreD.Size = New System.Drawing.Size(60, 95)
        Me.LettreD.TabIndex = 121
        Me.LettreD.Text = "d"
        Me.LettreD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreZ
        '
        Me.LettreZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreZ.Location = New System.Drawing.Point(660, 224)
        Me.LettreZ.Multiline = True
        Me.LettreZ.Name = "LettreZ"
        Me.LettreZ.ReadOnly = True
        Me.LettreZ.Size = New System.Drawing.Size(55, 94)
        Me.LettreZ.TabIndex = 102
        Me.LettreZ.Text = "z"
        Me.LettreZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreM
        '
        Me.LettreM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreM.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreM.ForeColor = System.Drawing.Color.Black
        Me.LettreM.Location = New System.Drawing.Point(291, 127)
        Me.LettreM.Multiline = True
        Me.LettreM.Name = "LettreM"
        Me.LettreM.ReadOnly = True
        Me.LettreM.Size = New System.Drawing.Size(79, 96)
        Me.LettreM.TabIndex = 103
        Me.LettreM.Text = "m"
        '
        'LettreW
        '
        Me.LettreW.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreW.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreW.Location = New System.Drawing.Point(393, 224)
        Me.LettreW.Multiline = True
        Me.LettreW.Name = "LettreW"
        Me.LettreW.ReadOnly = True
        Me.LettreW.Size = New System.Drawing.Size(74, 94)
        Me.LettreW.TabIndex = 104
        Me.LettreW.Text = "w"
        '
        'LettreC
        '
        Me.LettreC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreC.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreC.ForeColor = System.Drawing.Color.Red
        Me.LettreC.Location = New System.Drawing.Point(200, 37)
        Me.LettreC.Multiline = True
        Me.LettreC.Name = "LettreC"
        Me.LettreC.ReadOnly = True
        Me.LettreC.Size = New System.Drawing.Size(60, 95)
        Me.LettreC.TabIndex = 99
        Me.LettreC.Text = "c"
        Me.LettreC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreX
        '
        Me.LettreX.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreX.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreX.Location = New System.Drawing.Point(491, 224)
        Me.LettreX.Multiline = True
        Me.LettreX.Name = "LettreX"
        Me.LettreX.ReadOnly = True
        Me.LettreX.Size = New System.Drawing.Size(58, 94)
        Me.LettreX.TabIndex = 100
        Me.LettreX.Text = "x"
        Me.LettreX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreK
        '
        Me.LettreK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreK.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreK.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreK.Location = New System.Drawing.Point(114, 127)
        Me.LettreK.Multiline = True
        Me.LettreK.Name = "LettreK"
        Me.LettreK.ReadOnly = True
        Me.LettreK.Size = New System.Drawing.Size(53, 91)
        Me.LettreK.TabIndex = 101
        Me.LettreK.Text = "k"
        Me.LettreK.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreY
        '
        Me.LettreY.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreY.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreY.ForeColor = System.Drawing.Color.Blue
        Me.LettreY.Location = New System.Drawing.Point(581, 224)
        Me.LettreY.Multiline = True
        Me.LettreY.Name = "LettreY"
        Me.LettreY.ReadOnly = True
        Me.LettreY.Size = New System.Drawing.Size(54, 110)
        Me.LettreY.TabIndex = 105
        Me.LettreY.Text = "y"
        '
        'LettreN
        '
        Me.LettreN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreN.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreN.Location = New System.Drawing.Point(397, 127)
        Me.LettreN.Multiline = True
        Me.LettreN.Name = "LettreN"
        Me.LettreN.ReadOnly = True
        Me.LettreN.Size = New System.Drawing.Size(62, 96)
        Me.LettreN.TabIndex = 109
        Me.LettreN.Text = "n"
        Me.LettreN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreV
        '
        Me.LettreV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreV.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreV.ForeColor = System.Drawing.Color.Black
        Me.LettreV.Location = New System.Drawing.Point(291, 224)
        Me.LettreV.Multiline = True
        Me.LettreV.Name = "LettreV"
        Me.LettreV.ReadOnly = True
        Me.LettreV.Size = New System.Drawing.Size(63, 94)
        Me.LettreV.TabIndex = 110
        Me.LettreV.Text = "v"
        Me.LettreV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreL
        '
        Me.LettreL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreL.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreL.ForeColor = System.Drawing.Color.Red
        Me.LettreL.Location = New System.Drawing.Point(216, 127)
        Me.LettreL.Multiline = True
        Me.LettreL.Name = "LettreL"
        Me.LettreL.ReadOnly = True
        Me.LettreL.Size = New System.Drawing.Size(30, 96)
        Me.LettreL.TabIndex = 111
        Me.LettreL.Text = "l"
        '
        'LettreU
        '
        Me.LettreU.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreU.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreU.ForeColor = System.Drawing.Color.Red
        Me.LettreU.Location = New System.Drawing.Point(198, 224)
        Me.LettreU.Multiline = True
        Me.LettreU.Name = "LettreU"
        Me.LettreU.ReadOnly = True
        Me.LettreU.Size = New System.Drawing.Size(62, 94)
        Me.LettreU.TabIndex = 106
        Me.LettreU.Text = "u"
        Me.LettreU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreB
        '
        Me.LettreB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreB.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreB.Location = New System.Drawing.Point(114, 37)
        Me.LettreB.Multiline = True
        Me.LettreB.Name = "LettreB"
        Me.LettreB.ReadOnly = True
        Me.LettreB.Size = New System.Drawing.Size(63, 95)
        Me.LettreB.TabIndex = 107
        Me.LettreB.Text = "b"
        Me.LettreB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreA
        '
        Me.LettreA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.LettreA.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreA.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreA.ForeColor = System.Drawing.Color.Fuchsia
        Me.LettreA.Location = New System.Drawing.Point(5, 37)
        Me.LettreA.Multiline = True
        Me.LettreA.Name = "LettreA"
        Me.LettreA.ReadOnly = True
        Me.LettreA.Size = New System.Drawing.Size(79, 126)
        Me.LettreA.TabIndex = 108
        Me.LettreA.Text = "a"
        Me.LettreA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LettreJ
        '
        Me.LettreJ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreJ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreJ.ForeColor = System.Drawing.Color.Fuchsia
        Me.LettreJ.Location = New System.Drawing.Point(34, 127)
        Me.LettreJ.Multiline = True
        Me.LettreJ.Name = "LettreJ"
        Me.LettreJ.ReadOnly = True
        Me.LettreJ.Size = New System.Drawing.Size(29, 131)
        Me.LettreJ.TabIndex = 125
        Me.LettreJ.Text = "j"
        '
        'LettreT
        '
        Me.LettreT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreT.Font = New System.Drawing.Font("Microsoft Sans Serif", 69.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreT.Location = New System.Drawing.Point(114, 224)
        Me.LettreT.Multiline = True
        Me.LettreT.Name = "LettreT"
        Me.LettreT.ReadOnly = True
        Me.LettreT.Size = New System.Drawing.Size(38, 110)
        Me.LettreT.TabIndex = 126
        Me.LettreT.Text = "t"
        '
        'MFAlphabetLettre3
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 461)
        Me.Controls.Add(Me.LettreT)
        Me.Controls.Add(Me.LettreJ)
        Me.Controls.Add(Me.LettreS)
        Me.Controls.Add(Me.LettreR)
        Me.Controls.Add(Me.LettreQ)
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
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Lettre)
        Me.Controls.Add(Me.BtnLecture2)
        Me.Controls.Add(Me.tampon2)
        Me.Controls.Add(Me.tampon)
        Me.Controls.Add(Me.Chrono)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(810, 500)
        Me.MinimumSize = New System.Drawing.Size(810, 500)
        Me.Name = "MFAlphabetLettre3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aphabet"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnLecture2 As System.Windows.Forms.Button
    Friend WithEvents Lettre As System.Windows.Forms.Label
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents tampon As System.Windows.Forms.TextBox
    Friend WithEvents tampon2 As System.Windows.Forms.TextBox
    Friend WithEvents LettreS As System.Windows.Forms.TextBox
    Friend WithEvents LettreR As System.Windows.Forms.TextBox
    Friend WithEvents LettreQ As System.Windows.Forms.TextBox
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
    Friend WithEvents LettreJ As System.Windows.Forms.TextBox
    Friend WithEvents LettreT As System.Windows.Forms.TextBox
End Class
