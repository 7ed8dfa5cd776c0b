<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxVoitureN1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxVoitureN1))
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
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.Chrono = New System.Windows.Forms.Label()
        Me.Points = New System.Windows.Forms.Label()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.RouteDeplacee = New System.Windows.Forms.PictureBox()
        Me.RouteDeplacee2 = New System.Windows.Forms.PictureBox()
        CType(Me.Voiture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Voiture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Voiture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoiturePrincipale1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RouteDeplacee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RouteDeplacee2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Enoncer.Location = New System.Drawing.Point(17, 18)
        Me.Enoncer.Name = "Enoncer"
        Me.Enoncer.Size = New System.Drawing.Size(361, 25)
        Me.Enoncer.TabIndex = 8
        Me.Enoncer.Text = "Esquive les voitures qui viennent"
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
        '
        'Timer2
        '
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
        '
        'VoiturePrincipale1
        '
        Me.VoiturePrincipale1.Image = CType(resources.GetObject("VoiturePrincipale1.Image"), System.Drawing.Image)
        Me.VoiturePrincipale1.Location = New System.Drawing.Point(15, 230)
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
        Me.BtnRejouer.Location = New System.Drawing.Point(700, 18)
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
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(12, 71)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(158, 130)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(263, 77)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(158, 130)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 10
        Me.PictureBox8.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(500, 77)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(158, 130)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 10
        Me.PictureBox10.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(749, 67)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(158, 130)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 10
        Me.PictureBox12.TabStop = False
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
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.White
        Me.Chrono.Location = New System.Drawing.Point(848, 10)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.Size = New System.Drawing.Size(62, 31)
        Me.Chrono.TabIndex = 21
        Me.Chrono.Text = "120"
        '
        'Points
        '
        Me.Points.AutoSize = True
        Me.Points.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Points.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Points.ForeColor = System.Drawing.Color.White
        Me.Points.Location = New System.Drawing.Point(451, 10)
        Me.Points.Name = "Points"
        Me.Points.Size = New System.Drawing.Size(46, 31)
        Me.Points.TabIndex = 21
        Me.Points.Text = "60"
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(598, 4)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(72, 66)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 24
        Me.ImageTrouver.TabStop = False
        Me.ImageTrouver.Visible = False
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(598, 5)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(72, 66)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 25
        Me.ImageRater.TabStop = False
        Me.ImageRater.Visible = False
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
        'JeuxVoitureN1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1012, 661)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.Voiture1)
        Me.Controls.Add(Me.Voiture2)
        Me.Controls.Add(Me.Voiture3)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.Points)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.VoiturePrincipale1)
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
        Me.Name = "JeuxVoitureN1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jeux voiture"
        CType(Me.Voiture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Voiture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Voiture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoiturePrincipale1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RouteDeplacee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RouteDeplacee2, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents Chrono As System.Windows.Forms.Label
    Friend WithEvents Points As System.Windows.Forms.Label
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents RouteDeplacee As System.Windows.Forms.PictureBox
    Friend WithEvents RouteDeplacee2 As System.Windows.Forms.PictureBox
End Class
