<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MFCompterCarre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MFCompterCarre))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tampon1 = New System.Windows.Forms.TextBox()
        Me.tampon2 = New System.Windows.Forms.TextBox()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ReponseOk1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.Enonce = New System.Windows.Forms.Label()
        Me.BtnQuitter = New System.Windows.Forms.Button()
        Me.NonMur = New System.Windows.Forms.PictureBox()
        Me.Mur = New System.Windows.Forms.PictureBox()
        Me.FruitTombe1 = New System.Windows.Forms.PictureBox()
        Me.FruitTombe2 = New System.Windows.Forms.PictureBox()
        Me.FruitTombe3 = New System.Windows.Forms.PictureBox()
        Me.Fruit1 = New System.Windows.Forms.PictureBox()
        Me.Fruit2 = New System.Windows.Forms.PictureBox()
        Me.Fruit3 = New System.Windows.Forms.PictureBox()
        Me.Fruit4 = New System.Windows.Forms.PictureBox()
        Me.Fruit5 = New System.Windows.Forms.PictureBox()
        Me.Fruit6 = New System.Windows.Forms.PictureBox()
        Me.Fruit9 = New System.Windows.Forms.PictureBox()
        Me.Fruit7 = New System.Windows.Forms.PictureBox()
        Me.Fruit10 = New System.Windows.Forms.PictureBox()
        Me.Fruit8 = New System.Windows.Forms.PictureBox()
        Me.Fruit11 = New System.Windows.Forms.PictureBox()
        Me.Fruit14 = New System.Windows.Forms.PictureBox()
        Me.Fruit16 = New System.Windows.Forms.PictureBox()
        Me.Fruit12 = New System.Windows.Forms.PictureBox()
        Me.Fruit19 = New System.Windows.Forms.PictureBox()
        Me.Fruit15 = New System.Windows.Forms.PictureBox()
        Me.Fruit17 = New System.Windows.Forms.PictureBox()
        Me.Fruit20 = New System.Windows.Forms.PictureBox()
        Me.Fruit13 = New System.Windows.Forms.PictureBox()
        Me.Fruit18 = New System.Windows.Forms.PictureBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NonMur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FruitTombe1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FruitTombe2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FruitTombe3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Fruit18, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tampon1.Visible = False
        '
        'tampon2
        '
        Me.tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon2.Enabled = False
        Me.tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon2.ForeColor = System.Drawing.Color.Teal
        Me.tampon2.Location = New System.Drawing.Point(738, 377)
        Me.tampon2.Name = "tampon2"
        Me.tampon2.ReadOnly = True
        Me.tampon2.Size = New System.Drawing.Size(56, 22)
        Me.tampon2.TabIndex = 1
        Me.tampon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tampon2.Visible = False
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
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Olive
        Me.Label3.Location = New System.Drawing.Point(327, 425)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 24)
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
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Olive
        Me.Label2.Location = New System.Drawing.Point(593, 424)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 24)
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
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(486, 9)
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
        Me.BtnSuivant.Location = New System.Drawing.Point(3, 419)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(95, 33)
        Me.BtnSuivant.TabIndex = 35
        Me.BtnSuivant.Text = "Suivant"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(95, 419)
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
        'BtnQuitter
        '
        Me.BtnQuitter.BackColor = System.Drawing.Color.Red
        Me.BtnQuitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuitter.ForeColor = System.Drawing.Color.White
        Me.BtnQuitter.Location = New System.Drawing.Point(208, 420)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(111, 33)
        Me.BtnQuitter.TabIndex = 36
        Me.BtnQuitter.Text = "Quitter"
        Me.BtnQuitter.UseVisualStyleBackColor = False
        '
        'NonMur
        '
        Me.NonMur.BackColor = System.Drawing.Color.LimeGreen
        Me.NonMur.Location = New System.Drawing.Point(398, 9)
        Me.NonMur.Name = "NonMur"
        Me.NonMur.Size = New System.Drawing.Size(29, 27)
        Me.NonMur.TabIndex = 37
        Me.NonMur.TabStop = False
        Me.NonMur.Visible = False
        '
        'Mur
        '
        Me.Mur.BackColor = System.Drawing.Color.Orange
        Me.Mur.Location = New System.Drawing.Point(433, 9)
        Me.Mur.Name = "Mur"
        Me.Mur.Size = New System.Drawing.Size(29, 27)
        Me.Mur.TabIndex = 37
        Me.Mur.TabStop = False
        Me.Mur.Visible = False
        '
        'FruitTombe1
        '
        Me.FruitTombe1.BackColor = System.Drawing.Color.White
        Me.FruitTombe1.Location = New System.Drawing.Point(511, 200)
        Me.FruitTombe1.Name = "FruitTombe1"
        Me.FruitTombe1.Size = New System.Drawing.Size(29, 27)
        Me.FruitTombe1.TabIndex = 37
        Me.FruitTombe1.TabStop = False
        '
        'FruitTombe2
        '
        Me.FruitTombe2.BackColor = System.Drawing.Color.White
        Me.FruitTombe2.Location = New System.Drawing.Point(198, 330)
        Me.FruitTombe2.Name = "FruitTombe2"
        Me.FruitTombe2.Size = New System.Drawing.Size(29, 27)
        Me.FruitTombe2.TabIndex = 37
        Me.FruitTombe2.TabStop = False
        '
        'FruitTombe3
        '
        Me.FruitTombe3.BackColor = System.Drawing.Color.White
        Me.FruitTombe3.Location = New System.Drawing.Point(290, 330)
        Me.FruitTombe3.Name = "FruitTombe3"
        Me.FruitTombe3.Size = New System.Drawing.Size(29, 27)
        Me.FruitTombe3.TabIndex = 37
        Me.FruitTombe3.TabStop = False
        '
        'Fruit1
        '
        Me.Fruit1.BackColor = System.Drawing.Color.White
        Me.Fruit1.Location = New System.Drawing.Point(393, 100)
        Me.Fruit1.Name = "Fruit1"
        Me.Fruit1.Size = New System.Drawing.Size(29, 27)
        Me.Fruit1.TabIndex = 37
        Me.Fruit1.TabStop = False
        '
        'Fruit2
        '
        Me.Fruit2.BackColor = System.Drawing.Color.White
        Me.Fruit2.Location = New System.Drawing.Point(490, 315)
        Me.Fruit2.Name = "Fruit2"
        Me.Fruit2.Size = New System.Drawing.Size(29, 27)
        Me.Fruit2.TabIndex = 37
        Me.Fruit2.TabStop = False
        '
        'Fruit3
        '
        Me.Fruit3.BackColor = System.Drawing.Color.White
        Me.Fruit3.Location = New System.Drawing.Point(273, 112)
        Me.Fruit3.Name = "Fruit3"
        Me.Fruit3.Size = New System.Drawing.Size(29, 27)
        Me.Fruit3.TabIndex = 37
        Me.Fruit3.TabStop = False
        '
        'Fruit4
        '
        Me.Fruit4.BackColor = System.Drawing.Color.White
        Me.Fruit4.Location = New System.Drawing.Point(333, 129)
        Me.Fruit4.Name = "Fruit4"
        Me.Fruit4.Size = New System.Drawing.Size(29, 27)
        Me.Fruit4.TabIndex = 37
        Me.Fruit4.TabStop = False
        '
        'Fruit5
        '
        Me.Fruit5.BackColor = System.Drawing.Color.White
        Me.Fruit5.Location = New System.Drawing.Point(490, 140)
        Me.Fruit5.Name = "Fruit5"
        Me.Fruit5.Size = New System.Drawing.Size(29, 27)
        Me.Fruit5.TabIndex = 37
        Me.Fruit5.TabStop = False
        '
        'Fruit6
        '
        Me.Fruit6.BackColor = System.Drawing.Color.White
        Me.Fruit6.Location = New System.Drawing.Point(218, 155)
        Me.Fruit6.Name = "Fruit6"
        Me.Fruit6.Size = New System.Drawing.Size(29, 27)
        Me.Fruit6.TabIndex = 37
        Me.Fruit6.TabStop = False
        '
        'Fruit9
        '
        Me.Fruit9.BackColor = System.Drawing.Color.White
        Me.Fruit9.Location = New System.Drawing.Point(383, 178)
        Me.Fruit9.Name = "Fruit9"
        Me.Fruit9.Size = New System.Drawing.Size(29, 27)
        Me.Fruit9.TabIndex = 37
        Me.Fruit9.TabStop = False
        '
        'Fruit7
        '
        Me.Fruit7.BackColor = System.Drawing.Color.White
        Me.Fruit7.Location = New System.Drawing.Point(290, 178)
        Me.Fruit7.Name = "Fruit7"
        Me.Fruit7.Size = New System.Drawing.Size(29, 27)
        Me.Fruit7.TabIndex = 37
        Me.Fruit7.TabStop = False
        '
        'Fruit10
        '
        Me.Fruit10.BackColor = System.Drawing.Color.White
        Me.Fruit10.Location = New System.Drawing.Point(448, 112)
        Me.Fruit10.Name = "Fruit10"
        Me.Fruit10.Size = New System.Drawing.Size(29, 27)
        Me.Fruit10.TabIndex = 37
        Me.Fruit10.TabStop = False
        '
        'Fruit8
        '
        Me.Fruit8.BackColor = System.Drawing.Color.White
        Me.Fruit8.Location = New System.Drawing.Point(165, 225)
        Me.Fruit8.Name = "Fruit8"
        Me.Fruit8.Size = New System.Drawing.Size(29, 27)
        Me.Fruit8.TabIndex = 37
        Me.Fruit8.TabStop = False
        '
        'Fruit11
        '
        Me.Fruit11.BackColor = System.Drawing.Color.White
        Me.Fruit11.Location = New System.Drawing.Point(419, 330)
        Me.Fruit11.Name = "Fruit11"
        Me.Fruit11.Size = New System.Drawing.Size(29, 27)
        Me.Fruit11.TabIndex = 37
        Me.Fruit11.TabStop = False
        '
        'Fruit14
        '
        Me.Fruit14.BackColor = System.Drawing.Color.White
        Me.Fruit14.Location = New System.Drawing.Point(433, 281)
        Me.Fruit14.Name = "Fruit14"
        Me.Fruit14.Size = New System.Drawing.Size(29, 27)
        Me.Fruit14.TabIndex = 37
        Me.Fruit14.TabStop = False
        '
        'Fruit16
        '
        Me.Fruit16.BackColor = System.Drawing.Color.White
        Me.Fruit16.Location = New System.Drawing.Point(179, 281)
        Me.Fruit16.Name = "Fruit16"
        Me.Fruit16.Size = New System.Drawing.Size(29, 27)
        Me.Fruit16.TabIndex = 37
        Me.Fruit16.TabStop = False
        '
        'Fruit12
        '
        Me.Fruit12.BackColor = System.Drawing.Color.White
        Me.Fruit12.Location = New System.Drawing.Point(251, 225)
        Me.Fruit12.Name = "Fruit12"
        Me.Fruit12.Size = New System.Drawing.Size(29, 27)
        Me.Fruit12.TabIndex = 37
        Me.Fruit12.TabStop = False
        '
        'Fruit19
        '
        Me.Fruit19.BackColor = System.Drawing.Color.White
        Me.Fruit19.Location = New System.Drawing.Point(383, 241)
        Me.Fruit19.Name = "Fruit19"
        Me.Fruit19.Size = New System.Drawing.Size(29, 27)
        Me.Fruit19.TabIndex = 37
        Me.Fruit19.TabStop = False
        '
        'Fruit15
        '
        Me.Fruit15.BackColor = System.Drawing.Color.White
        Me.Fruit15.Location = New System.Drawing.Point(490, 241)
        Me.Fruit15.Name = "Fruit15"
        Me.Fruit15.Size = New System.Drawing.Size(29, 27)
        Me.Fruit15.TabIndex = 37
        Me.Fruit15.TabStop = False
        '
        'Fruit17
        '
        Me.Fruit17.BackColor = System.Drawing.Color.White
        Me.Fruit17.Location = New System.Drawing.Point(251, 281)
        Me.Fruit17.Name = "Fruit17"
        Me.Fruit17.Size = New System.Drawing.Size(29, 27)
        Me.Fruit17.TabIndex = 37
        Me.Fruit17.TabStop = False
        '
        'Fruit20
        '
        Me.Fruit20.BackColor = System.Drawing.Color.White
        Me.Fruit20.Location = New System.Drawing.Point(359, 306)
        Me.Fruit20.Name = "Fruit20"
        Me.Fruit20.Size = New System.Drawing.Size(29, 27)
        Me.Fruit20.TabIndex = 37
        Me.Fruit20.TabStop = False
        '
        'Fruit13
        '
        Me.Fruit13.BackColor = System.Drawing.Color.White
        Me.Fruit13.Location = New System.Drawing.Point(448, 200)
        Me.Fruit13.Name = "Fruit13"
        Me.Fruit13.Size = New System.Drawing.Size(29, 27)
        Me.Fruit13.TabIndex = 37
        Me.Fruit13.TabStop = False
        '
        'Fruit18
        '
        Me.Fruit18.BackColor = System.Drawing.Color.White
        Me.Fruit18.Location = New System.Drawing.Point(304, 241)
        Me.Fruit18.Name = "Fruit18"
        Me.Fruit18.Size = New System.Drawing.Size(29, 27)
        Me.Fruit18.TabIndex = 37
        Me.Fruit18.TabStop = False
        '
        'MFCompterCarre
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 461)
        Me.ControlBox = False
        Me.Controls.Add(Me.Fruit18)
        Me.Controls.Add(Me.Fruit8)
        Me.Controls.Add(Me.Fruit13)
        Me.Controls.Add(Me.Fruit3)
        Me.Controls.Add(Me.Fruit20)
        Me.Controls.Add(Me.Fruit10)
        Me.Controls.Add(Me.FruitTombe3)
        Me.Controls.Add(Me.Fruit17)
        Me.Controls.Add(Me.Fruit7)
        Me.Controls.Add(Me.Fruit15)
        Me.Controls.Add(Me.Fruit5)
        Me.Controls.Add(Me.Fruit19)
        Me.Controls.Add(Me.Fruit9)
        Me.Controls.Add(Me.Fruit12)
        Me.Controls.Add(Me.Fruit2)
        Me.Controls.Add(Me.Fruit16)
        Me.Controls.Add(Me.Fruit6)
        Me.Controls.Add(Me.Fruit14)
        Me.Controls.Add(Me.Fruit11)
        Me.Controls.Add(Me.Fruit4)
        Me.Controls.Add(Me.Fruit1)
        Me.Controls.Add(Me.FruitTombe2)
        Me.Controls.Add(Me.FruitTombe1)
        Me.Controls.Add(Me.Mur)
        Me.Controls.Add(Me.NonMur)
        Me.Controls.Add(Me.BtnQuitter)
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
        Me.Name = "MFCompterCarre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compter les carrés"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NonMur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FruitTombe1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FruitTombe2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FruitTombe3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Fruit18, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BtnQuitter As System.Windows.Forms.Button
    Friend WithEvents NonMur As System.Windows.Forms.PictureBox
    Friend WithEvents Mur As System.Windows.Forms.PictureBox
    Friend WithEvents FruitTombe1 As System.Windows.Forms.PictureBox
    Friend WithEvents FruitTombe2 As System.Windows.Forms.PictureBox
    Friend WithEvents FruitTombe3 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit1 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit2 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit3 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit4 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit5 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit6 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit9 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit7 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit10 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit8 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit11 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit14 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit16 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit12 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit19 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit15 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit17 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit20 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit13 As System.Windows.Forms.PictureBox
    Friend WithEvents Fruit18 As System.Windows.Forms.PictureBox
End Class
