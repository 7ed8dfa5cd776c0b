<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoEcoleDeplacement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AutoEcoleDeplacement))
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Enoncer = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ReponseOk = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Tampon = New System.Windows.Forms.TextBox()
        Me.Tampon2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk2 = New System.Windows.Forms.TextBox()
        Me.Enonce1 = New System.Windows.Forms.Button()
        Me.Enonce2 = New System.Windows.Forms.Button()
        Me.Enonce3 = New System.Windows.Forms.Button()
        Me.Enonce4 = New System.Windows.Forms.Button()
        Me.Voiture3 = New System.Windows.Forms.PictureBox()
        Me.Voiture2 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.Voiture1 = New System.Windows.Forms.PictureBox()
        Me.VoiturePrincipale1 = New System.Windows.Forms.PictureBox()
        Me.BtnRejouer = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.Chrono = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.RouteDeplacee = New System.Windows.Forms.PictureBox()
        Me.RouteDeplacee2 = New System.Windows.Forms.PictureBox()
        Me.Embrayage = New System.Windows.Forms.Label()
        Me.Frein = New System.Windows.Forms.Label()
        Me.Patinage = New System.Windows.Forms.Label()
        Me.Vitesse = New System.Windows.Forms.Label()
        Me.Acceleration = New System.Windows.Forms.Label()
        Me.Clignotant = New System.Windows.Forms.Label()
        Me.ClignotantD = New System.Windows.Forms.PictureBox()
        Me.Ceinture = New System.Windows.Forms.Label()
        Me.Retroviseur = New System.Windows.Forms.Label()
        Me.VoiturePrincipale2 = New System.Windows.Forms.PictureBox()
        Me.Embrayer = New System.Windows.Forms.Label()
        Me.Freiner = New System.Windows.Forms.Label()
        Me.Ceinturer = New System.Windows.Forms.Label()
        Me.Retroviser = New System.Windows.Forms.Label()
        Me.Patiner = New System.Windows.Forms.Label()
        Me.Vitesser = New System.Windows.Forms.Label()
        Me.Accelerer = New System.Windows.Forms.Label()
        Me.MarcheA = New System.Windows.Forms.Label()
        Me.MarcherA = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Contacter = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.AC = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Demarrer = New System.Windows.Forms.Label()
        Me.ClignotantG = New System.Windows.Forms.PictureBox()
        Me.ClignoterD = New System.Windows.Forms.Label()
        Me.ClignoterG = New System.Windows.Forms.Label()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.FreinParking = New System.Windows.Forms.Label()
        Me.FreinerParking = New System.Windows.Forms.Label()
        CType(Me.Voiture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Voiture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Voiture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoiturePrincipale1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RouteDeplacee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RouteDeplacee2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClignotantD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoiturePrincipale2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClignotantG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(514, 685)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 5
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        Me.BtnReponse.Visible = False
        '
        'Reponse
        '
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(377, 679)
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(135, 28)
        Me.Reponse.TabIndex = 7
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Reponse.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Olive
        Me.Label3.Location = New System.Drawing.Point(115, 677)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(252, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Quelle est ta réponse :"
        Me.Label3.Visible = False
        '
        'Enoncer
        '
        Me.Enoncer.AutoSize = True
        Me.Enoncer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enoncer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Enoncer.Location = New System.Drawing.Point(7, 2)
        Me.Enoncer.Name = "Enoncer"
        Me.Enoncer.Size = New System.Drawing.Size(761, 25)
        Me.Enoncer.TabIndex = 8
        Me.Enoncer.Text = "Le déplacement consiste à faire avancer ou à faire reculer un véhicule."
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ReponseOk
        '
        Me.ReponseOk.BackColor = System.Drawing.Color.White
        Me.ReponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseOk.Location = New System.Drawing.Point(412, 687)
        Me.ReponseOk.Multiline = True
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.ReadOnly = True
        Me.ReponseOk.Size = New System.Drawing.Size(67, 34)
        Me.ReponseOk.TabIndex = 7
        Me.ReponseOk.Text = "le"
        Me.ReponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReponseOk.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(844, 623)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(78, 26)
        Me.ListView1.TabIndex = 11
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'Tampon
        '
        Me.Tampon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon.Location = New System.Drawing.Point(408, 685)
        Me.Tampon.Name = "Tampon"
        Me.Tampon.Size = New System.Drawing.Size(135, 28)
        Me.Tampon.TabIndex = 7
        Me.Tampon.Text = "le"
        Me.Tampon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon.Visible = False
        '
        'Tampon2
        '
        Me.Tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon2.Location = New System.Drawing.Point(549, 685)
        Me.Tampon2.Name = "Tampon2"
        Me.Tampon2.Size = New System.Drawing.Size(135, 28)
        Me.Tampon2.TabIndex = 7
        Me.Tampon2.Text = "le"
        Me.Tampon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon2.Visible = False
        '
        'ReponseOk2
        '
        Me.ReponseOk2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseOk2.Location = New System.Drawing.Point(135, 674)
        Me.ReponseOk2.Name = "ReponseOk2"
        Me.ReponseOk2.Size = New System.Drawing.Size(135, 28)
        Me.ReponseOk2.TabIndex = 7
        Me.ReponseOk2.Text = "le"
        Me.ReponseOk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ReponseOk2.Visible = False
        '
        'Enonce1
        '
        Me.Enonce1.BackColor = System.Drawing.Color.White
        Me.Enonce1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Enonce1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Enonce1.Location = New System.Drawing.Point(248, 672)
        Me.Enonce1.Name = "Enonce1"
        Me.Enonce1.Size = New System.Drawing.Size(66, 43)
        Me.Enonce1.TabIndex = 5
        Me.Enonce1.Text = "Réponse"
        Me.Enonce1.UseVisualStyleBackColor = False
        Me.Enonce1.Visible = False
        '
        'Enonce2
        '
        Me.Enonce2.BackColor = System.Drawing.Color.White
        Me.Enonce2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Enonce2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Enonce2.Location = New System.Drawing.Point(276, 665)
        Me.Enonce2.Name = "Enonce2"
        Me.Enonce2.Size = New System.Drawing.Size(66, 43)
        Me.Enonce2.TabIndex = 5
        Me.Enonce2.Text = "Réponse"
        Me.Enonce2.UseVisualStyleBackColor = False
        Me.Enonce2.Visible = False
        '
        'Enonce3
        '
        Me.Enonce3.BackColor = System.Drawing.Color.White
        Me.Enonce3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Enonce3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce3.ForeColor = System.Drawing.Color.Magenta
        Me.Enonce3.Location = New System.Drawing.Point(415, 672)
        Me.Enonce3.Name = "Enonce3"
        Me.Enonce3.Size = New System.Drawing.Size(66, 43)
        Me.Enonce3.TabIndex = 5
        Me.Enonce3.Text = "Réponse"
        Me.Enonce3.UseVisualStyleBackColor = False
        Me.Enonce3.Visible = False
        '
        'Enonce4
        '
        Me.Enonce4.BackColor = System.Drawing.Color.White
        Me.Enonce4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Enonce4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce4.ForeColor = System.Drawing.Color.Teal
        Me.Enonce4.Location = New System.Drawing.Point(560, 676)
        Me.Enonce4.Name = "Enonce4"
        Me.Enonce4.Size = New System.Drawing.Size(66, 43)
        Me.Enonce4.TabIndex = 5
        Me.Enonce4.Text = "Réponse"
        Me.Enonce4.UseVisualStyleBackColor = False
        Me.Enonce4.Visible = False
        '
        'Voiture3
        '
        Me.Voiture3.Image = CType(resources.GetObject("Voiture3.Image"), System.Drawing.Image)
        Me.Voiture3.Location = New System.Drawing.Point(915, 450)
        Me.Voiture3.Name = "Voiture3"
        Me.Voiture3.Size = New System.Drawing.Size(120, 90)
        Me.Voiture3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Voiture3.TabIndex = 10
        Me.Voiture3.TabStop = False
        Me.Voiture3.Visible = False
        '
        'Voiture2
        '
        Me.Voiture2.Image = CType(resources.GetObject("Voiture2.Image"), System.Drawing.Image)
        Me.Voiture2.Location = New System.Drawing.Point(915, 340)
        Me.Voiture2.Name = "Voiture2"
        Me.Voiture2.Size = New System.Drawing.Size(120, 90)
        Me.Voiture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Voiture2.TabIndex = 10
        Me.Voiture2.TabStop = False
        Me.Voiture2.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(465, 694)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(204, 24)
        Me.TempsFini.TabIndex = 22
        Me.TempsFini.Text = "Oups, time is finished!!!"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(212, 684)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(213, 24)
        Me.TexteRater.TabIndex = 20
        Me.TexteRater.Text = "Nooo, make the efforts!!!"
        '
        'Voiture1
        '
        Me.Voiture1.Image = CType(resources.GetObject("Voiture1.Image"), System.Drawing.Image)
        Me.Voiture1.Location = New System.Drawing.Point(915, 230)
        Me.Voiture1.Name = "Voiture1"
        Me.Voiture1.Size = New System.Drawing.Size(120, 90)
        Me.Voiture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Voiture1.TabIndex = 10
        Me.Voiture1.TabStop = False
        Me.Voiture1.Visible = False
        '
        'VoiturePrincipale1
        '
        Me.VoiturePrincipale1.Image = CType(resources.GetObject("VoiturePrincipale1.Image"), System.Drawing.Image)
        Me.VoiturePrincipale1.Location = New System.Drawing.Point(1, 340)
        Me.VoiturePrincipale1.Name = "VoiturePrincipale1"
        Me.VoiturePrincipale1.Size = New System.Drawing.Size(120, 90)
        Me.VoiturePrincipale1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoiturePrincipale1.TabIndex = 10
        Me.VoiturePrincipale1.TabStop = False
        '
        'BtnRejouer
        '
        Me.BtnRejouer.AutoSize = True
        Me.BtnRejouer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRejouer.ForeColor = System.Drawing.Color.Fuchsia
        Me.BtnRejouer.Location = New System.Drawing.Point(839, 9)
        Me.BtnRejouer.Name = "BtnRejouer"
        Me.BtnRejouer.Size = New System.Drawing.Size(94, 25)
        Me.BtnRejouer.TabIndex = 8
        Me.BtnRejouer.Text = "Rejouer"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(-28, 310)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1034, 37)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(-31, 203)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1100, 37)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(-28, 425)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(1122, 37)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 10
        Me.PictureBox5.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(12, 519)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(158, 130)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 10
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(248, 459)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(158, 130)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 10
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(512, 483)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(158, 130)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 10
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(764, 506)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(158, 130)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 10
        Me.PictureBox16.TabStop = False
        '
        'Chrono
        '
        Me.Chrono.AutoSize = True
        Me.Chrono.BackColor = System.Drawing.Color.Red
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.White
        Me.Chrono.Location = New System.Drawing.Point(949, 9)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.Size = New System.Drawing.Size(51, 25)
        Me.Chrono.TabIndex = 21
        Me.Chrono.Text = "120"
        '
        'ListView2
        '
        Me.ListView2.Location = New System.Drawing.Point(776, 623)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(78, 26)
        Me.ListView2.TabIndex = 11
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.Visible = False
        '
        'RouteDeplacee
        '
        Me.RouteDeplacee.Image = CType(resources.GetObject("RouteDeplacee.Image"), System.Drawing.Image)
        Me.RouteDeplacee.Location = New System.Drawing.Point(-25, 310)
        Me.RouteDeplacee.Name = "RouteDeplacee"
        Me.RouteDeplacee.Size = New System.Drawing.Size(1034, 37)
        Me.RouteDeplacee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RouteDeplacee.TabIndex = 10
        Me.RouteDeplacee.TabStop = False
        '
        'RouteDeplacee2
        '
        Me.RouteDeplacee2.Image = CType(resources.GetObject("RouteDeplacee2.Image"), System.Drawing.Image)
        Me.RouteDeplacee2.Location = New System.Drawing.Point(-25, 310)
        Me.RouteDeplacee2.Name = "RouteDeplacee2"
        Me.RouteDeplacee2.Size = New System.Drawing.Size(1119, 37)
        Me.RouteDeplacee2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RouteDeplacee2.TabIndex = 10
        Me.RouteDeplacee2.TabStop = False
        '
        'Embrayage
        '
        Me.Embrayage.AutoSize = True
        Me.Embrayage.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Embrayage.ForeColor = System.Drawing.Color.Fuchsia
        Me.Embrayage.Location = New System.Drawing.Point(22, 56)
        Me.Embrayage.Name = "Embrayage"
        Me.Embrayage.Size = New System.Drawing.Size(130, 25)
        Me.Embrayage.TabIndex = 8
        Me.Embrayage.Text = "Embrayage"
        '
        'Frein
        '
        Me.Frein.AutoSize = True
        Me.Frein.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frein.ForeColor = System.Drawing.Color.Fuchsia
        Me.Frein.Location = New System.Drawing.Point(158, 56)
        Me.Frein.Name = "Frein"
        Me.Frein.Size = New System.Drawing.Size(66, 25)
        Me.Frein.TabIndex = 8
        Me.Frein.Text = "Frein"
        '
        'Patinage
        '
        Me.Patinage.AutoSize = True
        Me.Patinage.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Patinage.ForeColor = System.Drawing.Color.Fuchsia
        Me.Patinage.Location = New System.Drawing.Point(475, 56)
        Me.Patinage.Name = "Patinage"
        Me.Patinage.Size = New System.Drawing.Size(105, 25)
        Me.Patinage.TabIndex = 8
        Me.Patinage.Text = "Patinage"
        '
        'Vitesse
        '
        Me.Vitesse.AutoSize = True
        Me.Vitesse.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vitesse.ForeColor = System.Drawing.Color.Fuchsia
        Me.Vitesse.Location = New System.Drawing.Point(586, 56)
        Me.Vitesse.Name = "Vitesse"
        Me.Vitesse.Size = New System.Drawing.Size(90, 25)
        Me.Vitesse.TabIndex = 8
        Me.Vitesse.Text = "Vitesse"
        '
        'Acceleration
        '
        Me.Acceleration.AutoSize = True
        Me.Acceleration.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Acceleration.ForeColor = System.Drawing.Color.Fuchsia
        Me.Acceleration.Location = New System.Drawing.Point(682, 56)
        Me.Acceleration.Name = "Acceleration"
        Me.Acceleration.Size = New System.Drawing.Size(143, 25)
        Me.Acceleration.TabIndex = 8
        Me.Acceleration.Text = "Accélération"
        '
        'Clignotant
        '
        Me.Clignotant.AutoSize = True
        Me.Clignotant.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Clignotant.ForeColor = System.Drawing.Color.Fuchsia
        Me.Clignotant.Location = New System.Drawing.Point(842, 56)
        Me.Clignotant.Name = "Clignotant"
        Me.Clignotant.Size = New System.Drawing.Size(115, 25)
        Me.Clignotant.TabIndex = 8
        Me.Clignotant.Text = "clignotant"
        '
        'ClignotantD
        '
        Me.ClignotantD.Image = CType(resources.GetObject("ClignotantD.Image"), System.Drawing.Image)
        Me.ClignotantD.Location = New System.Drawing.Point(898, 89)
        Me.ClignotantD.Name = "ClignotantD"
        Me.ClignotantD.Size = New System.Drawing.Size(50, 31)
        Me.ClignotantD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ClignotantD.TabIndex = 23
        Me.ClignotantD.TabStop = False
        Me.ClignotantD.Visible = False
        '
        'Ceinture
        '
        Me.Ceinture.AutoSize = True
        Me.Ceinture.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ceinture.ForeColor = System.Drawing.Color.Fuchsia
        Me.Ceinture.Location = New System.Drawing.Point(224, 56)
        Me.Ceinture.Name = "Ceinture"
        Me.Ceinture.Size = New System.Drawing.Size(97, 25)
        Me.Ceinture.TabIndex = 8
        Me.Ceinture.Text = "ceinture"
        '
        'Retroviseur
        '
        Me.Retroviseur.AutoSize = True
        Me.Retroviseur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Retroviseur.ForeColor = System.Drawing.Color.Fuchsia
        Me.Retroviseur.Location = New System.Drawing.Point(334, 56)
        Me.Retroviseur.Name = "Retroviseur"
        Me.Retroviseur.Size = New System.Drawing.Size(133, 25)
        Me.Retroviseur.TabIndex = 8
        Me.Retroviseur.Text = "Retroviseur"
        '
        'VoiturePrincipale2
        '
        Me.VoiturePrincipale2.Image = CType(resources.GetObject("VoiturePrincipale2.Image"), System.Drawing.Image)
        Me.VoiturePrincipale2.Location = New System.Drawing.Point(200, 546)
        Me.VoiturePrincipale2.Name = "VoiturePrincipale2"
        Me.VoiturePrincipale2.Size = New System.Drawing.Size(120, 90)
        Me.VoiturePrincipale2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoiturePrincipale2.TabIndex = 23
        Me.VoiturePrincipale2.TabStop = False
        Me.VoiturePrincipale2.Visible = False
        '
        'Embrayer
        '
        Me.Embrayer.AutoSize = True
        Me.Embrayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Embrayer.ForeColor = System.Drawing.Color.Teal
        Me.Embrayer.Location = New System.Drawing.Point(62, 95)
        Me.Embrayer.Name = "Embrayer"
        Me.Embrayer.Size = New System.Drawing.Size(28, 25)
        Me.Embrayer.TabIndex = 8
        Me.Embrayer.Text = "D"
        '
        'Freiner
        '
        Me.Freiner.AutoSize = True
        Me.Freiner.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Freiner.ForeColor = System.Drawing.Color.Teal
        Me.Freiner.Location = New System.Drawing.Point(158, 95)
        Me.Freiner.Name = "Freiner"
        Me.Freiner.Size = New System.Drawing.Size(54, 25)
        Me.Freiner.TabIndex = 8
        Me.Freiner.Text = "Non"
        '
        'Ceinturer
        '
        Me.Ceinturer.AutoSize = True
        Me.Ceinturer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ceinturer.ForeColor = System.Drawing.Color.Teal
        Me.Ceinturer.Location = New System.Drawing.Point(239, 95)
        Me.Ceinturer.Name = "Ceinturer"
        Me.Ceinturer.Size = New System.Drawing.Size(54, 25)
        Me.Ceinturer.TabIndex = 8
        Me.Ceinturer.Text = "Non"
        '
        'Retroviser
        '
        Me.Retroviser.AutoSize = True
        Me.Retroviser.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Retroviser.ForeColor = System.Drawing.Color.Teal
        Me.Retroviser.Location = New System.Drawing.Point(351, 95)
        Me.Retroviser.Name = "Retroviser"
        Me.Retroviser.Size = New System.Drawing.Size(54, 25)
        Me.Retroviser.TabIndex = 8
        Me.Retroviser.Text = "Non"
        '
        'Patiner
        '
        Me.Patiner.AutoSize = True
        Me.Patiner.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Patiner.ForeColor = System.Drawing.Color.Teal
        Me.Patiner.Location = New System.Drawing.Point(493, 95)
        Me.Patiner.Name = "Patiner"
        Me.Patiner.Size = New System.Drawing.Size(54, 25)
        Me.Patiner.TabIndex = 8
        Me.Patiner.Text = "Non"
        '
        'Vitesser
        '
        Me.Vitesser.AutoSize = True
        Me.Vitesser.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vitesser.ForeColor = System.Drawing.Color.Teal
        Me.Vitesser.Location = New System.Drawing.Point(614, 95)
        Me.Vitesser.Name = "Vitesser"
        Me.Vitesser.Size = New System.Drawing.Size(25, 25)
        Me.Vitesser.TabIndex = 8
        Me.Vitesser.Text = "0"
        '
        'Accelerer
        '
        Me.Accelerer.AutoSize = True
        Me.Accelerer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accelerer.ForeColor = System.Drawing.Color.Teal
        Me.Accelerer.Location = New System.Drawing.Point(731, 93)
        Me.Accelerer.Name = "Accelerer"
        Me.Accelerer.Size = New System.Drawing.Size(25, 25)
        Me.Accelerer.TabIndex = 8
        Me.Accelerer.Text = "0"
        '
        'MarcheA
        '
        Me.MarcheA.AutoSize = True
        Me.MarcheA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarcheA.ForeColor = System.Drawing.Color.Fuchsia
        Me.MarcheA.Location = New System.Drawing.Point(27, 143)
        Me.MarcheA.Name = "MarcheA"
        Me.MarcheA.Size = New System.Drawing.Size(112, 25)
        Me.MarcheA.TabIndex = 8
        Me.MarcheA.Text = "Marche A"
        '
        'MarcherA
        '
        Me.MarcherA.AutoSize = True
        Me.MarcherA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MarcherA.ForeColor = System.Drawing.Color.Teal
        Me.MarcherA.Location = New System.Drawing.Point(48, 168)
        Me.MarcherA.Name = "MarcherA"
        Me.MarcherA.Size = New System.Drawing.Size(54, 25)
        Me.MarcherA.TabIndex = 8
        Me.MarcherA.Text = "Non"
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label1.Location = New System.Drawing.Point(169, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 25)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Contact"
        '
        'Contacter
        '
        Me.Contacter.AutoSize = True
        Me.Contacter.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contacter.ForeColor = System.Drawing.Color.Teal
        Me.Contacter.Location = New System.Drawing.Point(190, 169)
        Me.Contacter.Name = "Contacter"
        Me.Contacter.Size = New System.Drawing.Size(54, 25)
        Me.Contacter.TabIndex = 8
        Me.Contacter.Text = "Non"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label4.Location = New System.Drawing.Point(278, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 25)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "AC"
        '
        'AC
        '
        Me.AC.AutoSize = True
        Me.AC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AC.ForeColor = System.Drawing.Color.Teal
        Me.AC.Location = New System.Drawing.Point(278, 169)
        Me.AC.Name = "AC"
        Me.AC.Size = New System.Drawing.Size(54, 25)
        Me.AC.TabIndex = 8
        Me.AC.Text = "Non"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label6.Location = New System.Drawing.Point(351, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 25)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Demarreur"
        '
        'Demarrer
        '
        Me.Demarrer.AutoSize = True
        Me.Demarrer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Demarrer.ForeColor = System.Drawing.Color.Teal
        Me.Demarrer.Location = New System.Drawing.Point(351, 169)
        Me.Demarrer.Name = "Demarrer"
        Me.Demarrer.Size = New System.Drawing.Size(54, 25)
        Me.Demarrer.TabIndex = 8
        Me.Demarrer.Text = "Non"
        '
        'ClignotantG
        '
        Me.ClignotantG.Image = CType(resources.GetObject("ClignotantG.Image"), System.Drawing.Image)
        Me.ClignotantG.Location = New System.Drawing.Point(898, 89)
        Me.ClignotantG.Name = "ClignotantG"
        Me.ClignotantG.Size = New System.Drawing.Size(50, 31)
        Me.ClignotantG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ClignotantG.TabIndex = 23
        Me.ClignotantG.TabStop = False
        Me.ClignotantG.Visible = False
        '
        'ClignoterD
        '
        Me.ClignoterD.AutoSize = True
        Me.ClignoterD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClignoterD.ForeColor = System.Drawing.Color.Teal
        Me.ClignoterD.Location = New System.Drawing.Point(854, 84)
        Me.ClignoterD.Name = "ClignoterD"
        Me.ClignoterD.Size = New System.Drawing.Size(28, 25)
        Me.ClignoterD.TabIndex = 8
        Me.ClignoterD.Text = "D"
        '
        'ClignoterG
        '
        Me.ClignoterG.AutoSize = True
        Me.ClignoterG.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClignoterG.ForeColor = System.Drawing.Color.Teal
        Me.ClignoterG.Location = New System.Drawing.Point(854, 109)
        Me.ClignoterG.Name = "ClignoterG"
        Me.ClignoterG.Size = New System.Drawing.Size(29, 25)
        Me.ClignoterG.TabIndex = 8
        Me.ClignoterG.Text = "G"
        '
        'Timer4
        '
        '
        'Timer5
        '
        '
        'FreinParking
        '
        Me.FreinParking.AutoSize = True
        Me.FreinParking.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FreinParking.ForeColor = System.Drawing.Color.Fuchsia
        Me.FreinParking.Location = New System.Drawing.Point(493, 144)
        Me.FreinParking.Name = "FreinParking"
        Me.FreinParking.Size = New System.Drawing.Size(151, 25)
        Me.FreinParking.TabIndex = 8
        Me.FreinParking.Text = "Frein parking"
        '
        'FreinerParking
        '
        Me.FreinerParking.AutoSize = True
        Me.FreinerParking.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FreinerParking.ForeColor = System.Drawing.Color.Teal
        Me.FreinerParking.Location = New System.Drawing.Point(526, 169)
        Me.FreinerParking.Name = "FreinerParking"
        Me.FreinerParking.Size = New System.Drawing.Size(54, 25)
        Me.FreinerParking.TabIndex = 8
        Me.FreinerParking.Text = "Non"
        '
        'AutoEcoleDeplacement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1012, 661)
        Me.Controls.Add(Me.ClignotantG)
        Me.Controls.Add(Me.ClignotantD)
        Me.Controls.Add(Me.VoiturePrincipale2)
        Me.Controls.Add(Me.Voiture1)
        Me.Controls.Add(Me.Voiture2)
        Me.Controls.Add(Me.Voiture3)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.VoiturePrincipale1)
        Me.Controls.Add(Me.Retroviser)
        Me.Controls.Add(Me.Retroviseur)
        Me.Controls.Add(Me.Ceinturer)
        Me.Controls.Add(Me.Ceinture)
        Me.Controls.Add(Me.Clignotant)
        Me.Controls.Add(Me.ClignoterG)
        Me.Controls.Add(Me.ClignoterD)
        Me.Controls.Add(Me.Accelerer)
        Me.Controls.Add(Me.Acceleration)
        Me.Controls.Add(Me.Vitesser)
        Me.Controls.Add(Me.Vitesse)
        Me.Controls.Add(Me.Patiner)
        Me.Controls.Add(Me.Patinage)
        Me.Controls.Add(Me.Freiner)
        Me.Controls.Add(Me.Frein)
        Me.Controls.Add(Me.FreinerParking)
        Me.Controls.Add(Me.Demarrer)
        Me.Controls.Add(Me.AC)
        Me.Controls.Add(Me.Contacter)
        Me.Controls.Add(Me.MarcherA)
        Me.Controls.Add(Me.FreinParking)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Embrayer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MarcheA)
        Me.Controls.Add(Me.Embrayage)
        Me.Controls.Add(Me.BtnRejouer)
        Me.Controls.Add(Me.Enoncer)
        Me.Controls.Add(Me.ReponseOk2)
        Me.Controls.Add(Me.Enonce2)
        Me.Controls.Add(Me.Enonce1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Tampon2)
        Me.Controls.Add(Me.Tampon)
        Me.Controls.Add(Me.ReponseOk)
        Me.Controls.Add(Me.Enonce4)
        Me.Controls.Add(Me.Enonce3)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.RouteDeplacee2)
        Me.Controls.Add(Me.RouteDeplacee)
        Me.Controls.Add(Me.PictureBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AutoEcoleDeplacement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Le déplacement"
        CType(Me.Voiture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Voiture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Voiture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoiturePrincipale1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RouteDeplacee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RouteDeplacee2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClignotantD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoiturePrincipale2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClignotantG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Enoncer As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Tampon As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk2 As System.Windows.Forms.TextBox
    Friend WithEvents Enonce1 As System.Windows.Forms.Button
    Friend WithEvents Enonce2 As System.Windows.Forms.Button
    Friend WithEvents Enonce3 As System.Windows.Forms.Button
    Friend WithEvents Enonce4 As System.Windows.Forms.Button
    Friend WithEvents Voiture2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents Voiture1 As System.Windows.Forms.PictureBox
    Friend WithEvents Voiture3 As System.Windows.Forms.PictureBox
    Friend WithEvents VoiturePrincipale1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnRejouer As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Chrono As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents RouteDeplacee As System.Windows.Forms.PictureBox
    Friend WithEvents RouteDeplacee2 As System.Windows.Forms.PictureBox
    Friend WithEvents Embrayage As System.Windows.Forms.Label
    Friend WithEvents Frein As System.Windows.Forms.Label
    Friend WithEvents Patinage As System.Windows.Forms.Label
    Friend WithEvents Vitesse As System.Windows.Forms.Label
    Friend WithEvents Acceleration As System.Windows.Forms.Label
    Friend WithEvents Clignotant As System.Windows.Forms.Label
    Friend WithEvents ClignotantD As System.Windows.Forms.PictureBox
    Friend WithEvents Ceinture As System.Windows.Forms.Label
    Friend WithEvents Retroviseur As System.Windows.Forms.Label
    Friend WithEvents VoiturePrincipale2 As System.Windows.Forms.PictureBox
    Friend WithEvents Embrayer As System.Windows.Forms.Label
    Friend WithEvents Freiner As System.Windows.Forms.Label
    Friend WithEvents Ceinturer As System.Windows.Forms.Label
    Friend WithEvents Retroviser As System.Windows.Forms.Label
    Friend WithEvents Patiner As System.Windows.Forms.Label
    Friend WithEvents Vitesser As System.Windows.Forms.Label
    Friend WithEvents Accelerer As System.Windows.Forms.Label
    Friend WithEvents MarcheA As System.Windows.Forms.Label
    Friend WithEvents MarcherA As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Contacter As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents AC As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Demarrer As System.Windows.Forms.Label
    Friend WithEvents ClignotantG As System.Windows.Forms.PictureBox
    Friend WithEvents ClignoterD As System.Windows.Forms.Label
    Friend WithEvents ClignoterG As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents FreinParking As System.Windows.Forms.Label
    Friend WithEvents FreinerParking As System.Windows.Forms.Label
End Class
