<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MFCompterLettre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MFCompterLettre))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tampon1 = New System.Windows.Forms.TextBox()
        Me.tampon2 = New System.Windows.Forms.TextBox()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ReponseOk1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.Enonce = New System.Windows.Forms.Label()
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
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Voyelle = New System.Windows.Forms.TextBox()
        Me.Consonne = New System.Windows.Forms.TextBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'tampon1
        '
        Me.tampon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon1.Enabled = False
        Me.tampon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon1.ForeColor = System.Drawing.Color.Teal
        Me.tampon1.Location = New System.Drawing.Point(738, 348)
        Me.tampon1.Name = "tampon1"
        Me.tampon1.ReadOnly = True
        Me.tampon1.Size = New System.Drawing.Size(56, 23)
        Me.tampon1.TabIndex = 1
        Me.tampon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tampon2
        '
        Me.tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon2.Enabled = False
        Me.tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon2.ForeColor = System.Drawing.Color.Teal
        Me.tampon2.Location = New System.Drawing.Point(738, 377)
        Me.tampon2.Name = "tampon2"
        Me.tampon2.ReadOnly = True
        Me.tampon2.Size = New System.Drawing.Size(56, 23)
        Me.tampon2.TabIndex = 1
        Me.tampon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse
        '
        Me.Reponse.BackColor = System.Drawing.Color.White
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(475, 424)
        Me.Reponse.Multiline = True
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(106, 28)
        Me.Reponse.TabIndex = 25
        Me.Reponse.Text = "0"
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Olive
        Me.Label3.Location = New System.Drawing.Point(311, 422)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(161, 29)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Ta réponse :"
        '
        'ReponseOk1
        '
        Me.ReponseOk1.AutoSize = True
        Me.ReponseOk1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk1.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk1.Location = New System.Drawing.Point(717, 423)
        Me.ReponseOk1.Name = "ReponseOk1"
        Me.ReponseOk1.Size = New System.Drawing.Size(21, 24)
        Me.ReponseOk1.TabIndex = 27
        Me.ReponseOk1.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Olive
        Me.Label2.Location = New System.Drawing.Point(585, 422)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 29)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Réponse :"
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(727, 12)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 28
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(555, 267)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 31
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(567, 267)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
        Me.TexteTrouver.TabIndex = 30
        Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(567, 267)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(191, 24)
        Me.TexteRater.TabIndex = 29
        Me.TexteRater.Text = "Maasa, tu as fait fort !!!"
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(17, 419)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(134, 33)
        Me.BtnSuivant.TabIndex = 35
        Me.BtnSuivant.Text = "Suivant"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(175, 419)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 34
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'Enonce
        '
        Me.Enonce.AutoSize = True
        Me.Enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.Olive
        Me.Enonce.Location = New System.Drawing.Point(11, 9)
        Me.Enonce.Name = "Enonce"
        Me.Enonce.Size = New System.Drawing.Size(112, 31)
        Me.Enonce.TabIndex = 24
        Me.Enonce.Text = "Enoncé"
        '
        'LettreT
        '
        Me.LettreT.BackColor = System.Drawing.Color.White
        Me.LettreT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreT.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreT.Location = New System.Drawing.Point(72, 224)
        Me.LettreT.Multiline = True
        Me.LettreT.Name = "LettreT"
        Me.LettreT.ReadOnly = True
        Me.LettreT.Size = New System.Drawing.Size(26, 67)
        Me.LettreT.TabIndex = 52
        Me.LettreT.Text = "t"
        '
        'LettreS
        '
        Me.LettreS.BackColor = System.Drawing.Color.White
        Me.LettreS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreS.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreS.ForeColor = System.Drawing.Color.Fuchsia
        Me.LettreS.Location = New System.Drawing.Point(311, 206)
        Me.LettreS.Multiline = True
        Me.LettreS.Name = "LettreS"
        Me.LettreS.ReadOnly = True
        Me.LettreS.Size = New System.Drawing.Size(36, 67)
        Me.LettreS.TabIndex = 53
        Me.LettreS.Text = "s"
        '
        'LettreR
        '
        Me.LettreR.BackColor = System.Drawing.Color.White
        Me.LettreR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreR.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LettreR.Location = New System.Drawing.Point(280, 297)
        Me.LettreR.Multiline = True
        Me.LettreR.Name = "LettreR"
        Me.LettreR.ReadOnly = True
        Me.LettreR.Size = New System.Drawing.Size(27, 67)
        Me.LettreR.TabIndex = 54
        Me.LettreR.Text = "r"
        '
        'LettreQ
        '
        Me.LettreQ.BackColor = System.Drawing.Color.White
        Me.LettreQ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreQ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreQ.Location = New System.Drawing.Point(445, 128)
        Me.LettreQ.Multiline = True
        Me.LettreQ.Name = "LettreQ"
        Me.LettreQ.ReadOnly = True
        Me.LettreQ.Size = New System.Drawing.Size(32, 88)
        Me.LettreQ.TabIndex = 49
        Me.LettreQ.Text = "q"
        '
        'LettreJ
        '
        Me.LettreJ.BackColor = System.Drawing.Color.White
        Me.LettreJ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreJ.ForeColor = System.Drawing.Color.Fuchsia
        Me.LettreJ.Location = New System.Drawing.Point(21, 217)
        Me.LettreJ.Multiline = True
        Me.LettreJ.Name = "LettreJ"
        Me.LettreJ.ReadOnly = True
        Me.LettreJ.Size = New System.Drawing.Size(22, 85)
        Me.LettreJ.TabIndex = 50
        Me.LettreJ.Text = "j"
        '
        'LettreG
        '
        Me.LettreG.BackColor = System.Drawing.Color.White
        Me.LettreG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreG.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreG.ForeColor = System.Drawing.Color.Blue
        Me.LettreG.Location = New System.Drawing.Point(461, 53)
        Me.LettreG.Multiline = True
        Me.LettreG.Name = "LettreG"
        Me.LettreG.ReadOnly = True
        Me.LettreG.Size = New System.Drawing.Size(32, 88)
        Me.LettreG.TabIndex = 51
        Me.LettreG.Text = "g"
        '
        'LettreP
        '
        Me.LettreP.BackColor = System.Drawing.Color.White
        Me.LettreP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreP.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreP.ForeColor = System.Drawing.Color.Blue
        Me.LettreP.Location = New System.Drawing.Point(363, 283)
        Me.LettreP.Multiline = True
        Me.LettreP.Name = "LettreP"
        Me.LettreP.ReadOnly = True
        Me.LettreP.Size = New System.Drawing.Size(47, 88)
        Me.LettreP.TabIndex = 55
        Me.LettreP.Text = "p"
        '
        'LettreI
        '
        Me.LettreI.BackColor = System.Drawing.Color.White
        Me.LettreI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreI.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LettreI.Location = New System.Drawing.Point(518, 112)
        Me.LettreI.Multiline = True
        Me.LettreI.Name = "LettreI"
        Me.LettreI.ReadOnly = True
        Me.LettreI.Size = New System.Drawing.Size(27, 67)
        Me.LettreI.TabIndex = 59
        Me.LettreI.Text = "i"
        '
        'LettreO
        '
        Me.LettreO.BackColor = System.Drawing.Color.White
        Me.LettreO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreO.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreO.Location = New System.Drawing.Point(373, 64)
        Me.LettreO.Multiline = True
        Me.LettreO.Name = "LettreO"
        Me.LettreO.ReadOnly = True
        Me.LettreO.Size = New System.Drawing.Size(37, 67)
        Me.LettreO.TabIndex = 60
        Me.LettreO.Text = "o"
        '
        'LettreH
        '
        Me.LettreH.BackColor = System.Drawing.Color.White
        Me.LettreH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreH.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreH.Location = New System.Drawing.Point(445, 286)
        Me.LettreH.Multiline = True
        Me.LettreH.Name = "LettreH"
        Me.LettreH.ReadOnly = True
        Me.LettreH.Size = New System.Drawing.Size(32, 67)
        Me.LettreH.TabIndex = 61
        Me.LettreH.Text = "h"
        '
        'LettreF
        '
        Me.LettreF.BackColor = System.Drawing.Color.White
        Me.LettreF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreF.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreF.Location = New System.Drawing.Point(175, 144)
        Me.LettreF.Multiline = True
        Me.LettreF.Name = "LettreF"
        Me.LettreF.ReadOnly = True
        Me.LettreF.Size = New System.Drawing.Size(36, 67)
        Me.LettreF.TabIndex = 56
        Me.LettreF.Text = "f"
        '
        'LettreE
        '
        Me.LettreE.BackColor = System.Drawing.Color.White
        Me.LettreE.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreE.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreE.Location = New System.Drawing.Point(256, 144)
        Me.LettreE.Multiline = True
        Me.LettreE.Name = "LettreE"
        Me.LettreE.ReadOnly = True
        Me.LettreE.Size = New System.Drawing.Size(32, 67)
        Me.LettreE.TabIndex = 57
        Me.LettreE.Text = "e"
        '
        'LettreD
        '
        Me.LettreD.BackColor = System.Drawing.Color.White
        Me.LettreD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreD.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreD.ForeColor = System.Drawing.Color.Black
        Me.LettreD.Location = New System.Drawing.Point(483, 216)
        Me.LettreD.Multiline = True
        Me.LettreD.Name = "LettreD"
        Me.LettreD.ReadOnly = True
        Me.LettreD.Size = New System.Drawing.Size(34, 67)
        Me.LettreD.TabIndex = 58
        Me.LettreD.Text = "d"
        '
        'LettreZ
        '
        Me.LettreZ.BackColor = System.Drawing.Color.White
        Me.LettreZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreZ.Location = New System.Drawing.Point(275, 74)
        Me.LettreZ.Multiline = True
        Me.LettreZ.Name = "LettreZ"
        Me.LettreZ.ReadOnly = True
        Me.LettreZ.Size = New System.Drawing.Size(32, 67)
        Me.LettreZ.TabIndex = 39
        Me.LettreZ.Text = "z"
        '
        'LettreM
        '
        Me.LettreM.BackColor = System.Drawing.Color.White
        Me.LettreM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreM.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreM.ForeColor = System.Drawing.Color.Black
        Me.LettreM.Location = New System.Drawing.Point(21, 297)
        Me.LettreM.Multiline = True
        Me.LettreM.Name = "LettreM"
        Me.LettreM.ReadOnly = True
        Me.LettreM.Size = New System.Drawing.Size(46, 67)
        Me.LettreM.TabIndex = 40
        Me.LettreM.Text = "m"
        '
        'LettreW
        '
        Me.LettreW.BackColor = System.Drawing.Color.White
        Me.LettreW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreW.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreW.Location = New System.Drawing.Point(393, 206)
        Me.LettreW.Multiline = True
        Me.LettreW.Name = "LettreW"
        Me.LettreW.ReadOnly = True
        Me.LettreW.Size = New System.Drawing.Size(46, 67)
        Me.LettreW.TabIndex = 41
        Me.LettreW.Text = "w"
        '
        'LettreC
        '
        Me.LettreC.BackColor = System.Drawing.Color.White
        Me.LettreC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreC.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreC.ForeColor = System.Drawing.Color.Red
        Me.LettreC.Location = New System.Drawing.Point(175, 64)
        Me.LettreC.Multiline = True
        Me.LettreC.Name = "LettreC"
        Me.LettreC.ReadOnly = True
        Me.LettreC.Size = New System.Drawing.Size(34, 67)
        Me.LettreC.TabIndex = 36
        Me.LettreC.Text = "c"
        '
        'LettreX
        '
        Me.LettreX.BackColor = System.Drawing.Color.White
        Me.LettreX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreX.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreX.Location = New System.Drawing.Point(102, 297)
        Me.LettreX.Multiline = True
        Me.LettreX.Name = "LettreX"
        Me.LettreX.ReadOnly = True
        Me.LettreX.Size = New System.Drawing.Size(34, 67)
        Me.LettreX.TabIndex = 37
        Me.LettreX.Text = "x"
        '
        'LettreK
        '
        Me.LettreK.BackColor = System.Drawing.Color.White
        Me.LettreK.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreK.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreK.Location = New System.Drawing.Point(94, 74)
        Me.LettreK.Multiline = True
        Me.LettreK.Name = "LettreK"
        Me.LettreK.ReadOnly = True
        Me.LettreK.Size = New System.Drawing.Size(34, 67)
        Me.LettreK.TabIndex = 38
        Me.LettreK.Text = "k"
        '
        'LettreY
        '
        Me.LettreY.BackColor = System.Drawing.Color.White
        Me.LettreY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreY.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreY.ForeColor = System.Drawing.Color.Blue
        Me.LettreY.Location = New System.Drawing.Point(195, 286)
        Me.LettreY.Multiline = True
        Me.LettreY.Name = "LettreY"
        Me.LettreY.ReadOnly = True
        Me.LettreY.Size = New System.Drawing.Size(46, 85)
        Me.LettreY.TabIndex = 42
        Me.LettreY.Text = "y"
        '
        'LettreN
        '
        Me.LettreN.BackColor = System.Drawing.Color.White
        Me.LettreN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreN.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LettreN.Location = New System.Drawing.Point(220, 216)
        Me.LettreN.Multiline = True
        Me.LettreN.Name = "LettreN"
        Me.LettreN.ReadOnly = True
        Me.LettreN.Size = New System.Drawing.Size(32, 67)
        Me.LettreN.TabIndex = 46
        Me.LettreN.Text = "n"
        '
        'LettreV
        '
        Me.LettreV.BackColor = System.Drawing.Color.White
        Me.LettreV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreV.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreV.ForeColor = System.Drawing.Color.Black
        Me.LettreV.Location = New System.Drawing.Point(350, 129)
        Me.LettreV.Multiline = True
        Me.LettreV.Name = "LettreV"
        Me.LettreV.ReadOnly = True
        Me.LettreV.Size = New System.Drawing.Size(30, 67)
        Me.LettreV.TabIndex = 47
        Me.LettreV.Text = "v"
        '
        'LettreL
        '
        Me.LettreL.BackColor = System.Drawing.Color.White
        Me.LettreL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreL.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreL.ForeColor = System.Drawing.Color.Red
        Me.LettreL.Location = New System.Drawing.Point(102, 151)
        Me.LettreL.Multiline = True
        Me.LettreL.Name = "LettreL"
        Me.LettreL.ReadOnly = True
        Me.LettreL.Size = New System.Drawing.Size(18, 67)
        Me.LettreL.TabIndex = 48
        Me.LettreL.Text = "l"
        '
        'LettreU
        '
        Me.LettreU.BackColor = System.Drawing.Color.White
        Me.LettreU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreU.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreU.ForeColor = System.Drawing.Color.Red
        Me.LettreU.Location = New System.Drawing.Point(142, 216)
        Me.LettreU.Multiline = True
        Me.LettreU.Name = "LettreU"
        Me.LettreU.ReadOnly = True
        Me.LettreU.Size = New System.Drawing.Size(34, 67)
        Me.LettreU.TabIndex = 43
        Me.LettreU.Text = "u"
        '
        'LettreB
        '
        Me.LettreB.BackColor = System.Drawing.Color.White
        Me.LettreB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreB.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LettreB.Location = New System.Drawing.Point(17, 144)
        Me.LettreB.Multiline = True
        Me.LettreB.Name = "LettreB"
        Me.LettreB.ReadOnly = True
        Me.LettreB.Size = New System.Drawing.Size(34, 67)
        Me.LettreB.TabIndex = 44
        Me.LettreB.Text = "b"
        '
        'LettreA
        '
        Me.LettreA.BackColor = System.Drawing.Color.White
        Me.LettreA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LettreA.Font = New System.Drawing.Font("Microsoft Sans Serif", 42.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LettreA.ForeColor = System.Drawing.Color.Fuchsia
        Me.LettreA.Location = New System.Drawing.Point(17, 64)
        Me.LettreA.Multiline = True
        Me.LettreA.Name = "LettreA"
        Me.LettreA.ReadOnly = True
        Me.LettreA.Size = New System.Drawing.Size(36, 67)
        Me.LettreA.TabIndex = 45
        Me.LettreA.Text = "a"
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(591, 64)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(147, 129)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 32
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(591, 64)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(147, 129)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 33
        Me.ImageTrouver.TabStop = False
        '
        'Voyelle
        '
        Me.Voyelle.BackColor = System.Drawing.Color.White
        Me.Voyelle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Voyelle.Font = New System.Drawing.Font("Arial Narrow", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Voyelle.ForeColor = System.Drawing.Color.Fuchsia
        Me.Voyelle.Location = New System.Drawing.Point(610, -14)
        Me.Voyelle.Multiline = True
        Me.Voyelle.Name = "Voyelle"
        Me.Voyelle.ReadOnly = True
        Me.Voyelle.Size = New System.Drawing.Size(36, 67)
        Me.Voyelle.TabIndex = 62
        Me.Voyelle.Text = "a"
        '
        'Consonne
        '
        Me.Consonne.BackColor = System.Drawing.Color.White
        Me.Consonne.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Consonne.Font = New System.Drawing.Font("Arial Narrow", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Consonne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Consonne.Location = New System.Drawing.Point(653, -11)
        Me.Consonne.Multiline = True
        Me.Consonne.Name = "Consonne"
        Me.Consonne.ReadOnly = True
        Me.Consonne.Size = New System.Drawing.Size(48, 67)
        Me.Consonne.TabIndex = 44
        Me.Consonne.Text = "b"
        '
        'MFCompterLettre
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 461)
        Me.Controls.Add(Me.Voyelle)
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
        Me.Controls.Add(Me.Consonne)
        Me.Controls.Add(Me.LettreB)
        Me.Controls.Add(Me.LettreA)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.ReponseOk1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tampon2)
        Me.Controls.Add(Me.tampon1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(810, 500)
        Me.MinimumSize = New System.Drawing.Size(810, 500)
        Me.Name = "MFCompterLettre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compter les lettres"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tampon1 As System.Windows.Forms.TextBox
    Friend WithEvents tampon2 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ReponseOk1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents Enonce As System.Windows.Forms.Label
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
    Friend WithEvents Voyelle As System.Windows.Forms.TextBox
    Friend WithEvents Consonne As System.Windows.Forms.TextBox
End Class
