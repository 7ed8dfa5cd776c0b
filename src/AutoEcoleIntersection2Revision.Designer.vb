<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoEcoleIntersection2Revision
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AutoEcoleIntersection2Revision))
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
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
        Me.VoitureVHB1 = New System.Windows.Forms.PictureBox()
        Me.TimerGD = New System.Windows.Forms.Timer(Me.components)
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.VoitureHDG1 = New System.Windows.Forms.PictureBox()
        Me.VoitureHGD1 = New System.Windows.Forms.PictureBox()
        Me.BtnRejouer = New System.Windows.Forms.Label()
        Me.Chrono = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.Trajet1 = New System.Windows.Forms.TextBox()
        Me.EffetFD = New System.Windows.Forms.PictureBox()
        Me.TimerDG = New System.Windows.Forms.Timer(Me.components)
        Me.TimerHB = New System.Windows.Forms.Timer(Me.components)
        Me.TempsRH = New System.Windows.Forms.TextBox()
        Me.TempsJH = New System.Windows.Forms.TextBox()
        Me.TempsVH = New System.Windows.Forms.TextBox()
        Me.TempsRV = New System.Windows.Forms.TextBox()
        Me.TempsJV = New System.Windows.Forms.TextBox()
        Me.TempsVV = New System.Windows.Forms.TextBox()
        Me.TimerBH = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRV = New System.Windows.Forms.Timer(Me.components)
        Me.TimerJV = New System.Windows.Forms.Timer(Me.components)
        Me.TimerVV = New System.Windows.Forms.Timer(Me.components)
        Me.CedezPassage1 = New System.Windows.Forms.PictureBox()
        Me.Lancer = New System.Windows.Forms.Label()
        Me.Trajet2 = New System.Windows.Forms.TextBox()
        Me.Trajet3 = New System.Windows.Forms.TextBox()
        Me.Trajet4 = New System.Windows.Forms.TextBox()
        Me.CedezPassage2 = New System.Windows.Forms.PictureBox()
        Me.EffetFB = New System.Windows.Forms.PictureBox()
        Me.VoitureVBH1 = New System.Windows.Forms.PictureBox()
        Me.Ordre1 = New System.Windows.Forms.TextBox()
        Me.Ordre2 = New System.Windows.Forms.TextBox()
        Me.Ordre3 = New System.Windows.Forms.TextBox()
        Me.Ordre4 = New System.Windows.Forms.TextBox()
        Me.Observation = New System.Windows.Forms.Label()
        Me.OrdreHB = New System.Windows.Forms.Label()
        Me.OrdreGD = New System.Windows.Forms.Label()
        Me.OrdreDG = New System.Windows.Forms.Label()
        Me.OrdreBH = New System.Windows.Forms.Label()
        CType(Me.VoitureVHB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoitureHDG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoitureHGD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EffetFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CedezPassage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CedezPassage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EffetFB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoitureVBH1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'VoitureVHB1
        '
        Me.VoitureVHB1.BackColor = System.Drawing.Color.Transparent
        Me.VoitureVHB1.Image = CType(resources.GetObject("VoitureVHB1.Image"), System.Drawing.Image)
        Me.VoitureVHB1.Location = New System.Drawing.Point(390, 80)
        Me.VoitureVHB1.Name = "VoitureVHB1"
        Me.VoitureVHB1.Size = New System.Drawing.Size(104, 90)
        Me.VoitureVHB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoitureVHB1.TabIndex = 10
        Me.VoitureVHB1.TabStop = False
        Me.VoitureVHB1.Visible = False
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
        'VoitureHDG1
        '
        Me.VoitureHDG1.BackColor = System.Drawing.Color.Transparent
        Me.VoitureHDG1.Image = CType(resources.GetObject("VoitureHDG1.Image"), System.Drawing.Image)
        Me.VoitureHDG1.Location = New System.Drawing.Point(710, 220)
        Me.VoitureHDG1.Name = "VoitureHDG1"
        Me.VoitureHDG1.Size = New System.Drawing.Size(120, 90)
        Me.VoitureHDG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoitureHDG1.TabIndex = 10
        Me.VoitureHDG1.TabStop = False
        Me.VoitureHDG1.Visible = False
        '
        'VoitureHGD1
        '
        Me.VoitureHGD1.BackColor = System.Drawing.Color.Transparent
        Me.VoitureHGD1.Image = CType(resources.GetObject("VoitureHGD1.Image"), System.Drawing.Image)
        Me.VoitureHGD1.Location = New System.Drawing.Point(195, 350)
        Me.VoitureHGD1.Name = "VoitureHGD1"
        Me.VoitureHGD1.Size = New System.Drawing.Size(120, 90)
        Me.VoitureHGD1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoitureHGD1.TabIndex = 10
        Me.VoitureHGD1.TabStop = False
        Me.VoitureHGD1.Visible = False
        '
        'BtnRejouer
        '
        Me.BtnRejouer.AutoSize = True
        Me.BtnRejouer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRejouer.ForeColor = System.Drawing.Color.Fuchsia
        Me.BtnRejouer.Location = New System.Drawing.Point(882, 91)
        Me.BtnRejouer.Name = "BtnRejouer"
        Me.BtnRejouer.Size = New System.Drawing.Size(91, 25)
        Me.BtnRejouer.TabIndex = 8
        Me.BtnRejouer.Text = "Suivant"
        '
        'Chrono
        '
        Me.Chrono.AutoSize = True
        Me.Chrono.BackColor = System.Drawing.Color.Red
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.White
        Me.Chrono.Location = New System.Drawing.Point(933, 9)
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
        'Trajet1
        '
        Me.Trajet1.BackColor = System.Drawing.Color.White
        Me.Trajet1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Trajet1.Enabled = False
        Me.Trajet1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trajet1.ForeColor = System.Drawing.Color.Black
        Me.Trajet1.Location = New System.Drawing.Point(3, 1)
        Me.Trajet1.Multiline = True
        Me.Trajet1.Name = "Trajet1"
        Me.Trajet1.Size = New System.Drawing.Size(352, 23)
        Me.Trajet1.TabIndex = 23
        '
        'EffetFD
        '
        Me.EffetFD.BackColor = System.Drawing.Color.White
        Me.EffetFD.Image = CType(resources.GetObject("EffetFD.Image"), System.Drawing.Image)
        Me.EffetFD.Location = New System.Drawing.Point(101, 513)
        Me.EffetFD.Name = "EffetFD"
        Me.EffetFD.Size = New System.Drawing.Size(10, 96)
        Me.EffetFD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EffetFD.TabIndex = 10
        Me.EffetFD.TabStop = False
        Me.EffetFD.Visible = False
        '
        'TempsRH
        '
        Me.TempsRH.Location = New System.Drawing.Point(160, 593)
        Me.TempsRH.Multiline = True
        Me.TempsRH.Name = "TempsRH"
        Me.TempsRH.Size = New System.Drawing.Size(49, 25)
        Me.TempsRH.TabIndex = 30
        Me.TempsRH.Text = "15"
        Me.TempsRH.Visible = False
        '
        'TempsJH
        '
        Me.TempsJH.Location = New System.Drawing.Point(220, 593)
        Me.TempsJH.Multiline = True
        Me.TempsJH.Name = "TempsJH"
        Me.TempsJH.Size = New System.Drawing.Size(49, 25)
        Me.TempsJH.TabIndex = 31
        Me.TempsJH.Text = "3"
        Me.TempsJH.Visible = False
        '
        'TempsVH
        '
        Me.TempsVH.Location = New System.Drawing.Point(285, 593)
        Me.TempsVH.Multiline = True
        Me.TempsVH.Name = "TempsVH"
        Me.TempsVH.Size = New System.Drawing.Size(49, 25)
        Me.TempsVH.TabIndex = 32
        Me.TempsVH.Text = "15"
        Me.TempsVH.Visible = False
        '
        'TempsRV
        '
        Me.TempsRV.Location = New System.Drawing.Point(160, 623)
        Me.TempsRV.Multiline = True
        Me.TempsRV.Name = "TempsRV"
        Me.TempsRV.Size = New System.Drawing.Size(49, 25)
        Me.TempsRV.TabIndex = 30
        Me.TempsRV.Text = "15"
        Me.TempsRV.Visible = False
        '
        'TempsJV
        '
        Me.TempsJV.Location = New System.Drawing.Point(220, 624)
        Me.TempsJV.Multiline = True
        Me.TempsJV.Name = "TempsJV"
        Me.TempsJV.Size = New System.Drawing.Size(49, 25)
        Me.TempsJV.TabIndex = 31
        Me.TempsJV.Text = "3"
        Me.TempsJV.Visible = False
        '
        'TempsVV
        '
        Me.TempsVV.Location = New System.Drawing.Point(285, 623)
        Me.TempsVV.Multiline = True
        Me.TempsVV.Name = "TempsVV"
        Me.TempsVV.Size = New System.Drawing.Size(49, 25)
        Me.TempsVV.TabIndex = 32
        Me.TempsVV.Text = "15"
        Me.TempsVV.Visible = False
        '
        'TimerRV
        '
        Me.TimerRV.Interval = 1000
        '
        'TimerJV
        '
        Me.TimerJV.Interval = 1000
        '
        'TimerVV
        '
        Me.TimerVV.Interval = 1000
        '
        'CedezPassage1
        '
        Me.CedezPassage1.BackColor = System.Drawing.Color.Transparent
        Me.CedezPassage1.Image = CType(resources.GetObject("CedezPassage1.Image"), System.Drawing.Image)
        Me.CedezPassage1.Location = New System.Drawing.Point(315, 107)
        Me.CedezPassage1.Name = "CedezPassage1"
        Me.CedezPassage1.Size = New System.Drawing.Size(52, 91)
        Me.CedezPassage1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CedezPassage1.TabIndex = 10
        Me.CedezPassage1.TabStop = False
        Me.CedezPassage1.Visible = False
        '
        'Lancer
        '
        Me.Lancer.AutoSize = True
        Me.Lancer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lancer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lancer.Location = New System.Drawing.Point(683, 91)
        Me.Lancer.Name = "Lancer"
        Me.Lancer.Size = New System.Drawing.Size(147, 25)
        Me.Lancer.TabIndex = 8
        Me.Lancer.Text = "C'est parti !!!"
        '
        'Trajet2
        '
        Me.Trajet2.BackColor = System.Drawing.Color.White
        Me.Trajet2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Trajet2.Enabled = False
        Me.Trajet2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trajet2.ForeColor = System.Drawing.Color.Black
        Me.Trajet2.Location = New System.Drawing.Point(3, 24)
        Me.Trajet2.Multiline = True
        Me.Trajet2.Name = "Trajet2"
        Me.Trajet2.Size = New System.Drawing.Size(352, 27)
        Me.Trajet2.TabIndex = 23
        '
        'Trajet3
        '
        Me.Trajet3.BackColor = System.Drawing.Color.White
        Me.Trajet3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Trajet3.Enabled = False
        Me.Trajet3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trajet3.ForeColor = System.Drawing.Color.Black
        Me.Trajet3.Location = New System.Drawing.Point(3, 49)
        Me.Trajet3.Multiline = True
        Me.Trajet3.Name = "Trajet3"
        Me.Trajet3.Size = New System.Drawing.Size(352, 27)
        Me.Trajet3.TabIndex = 23
        '
        'Trajet4
        '
        Me.Trajet4.BackColor = System.Drawing.Color.White
        Me.Trajet4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Trajet4.Enabled = False
        Me.Trajet4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trajet4.ForeColor = System.Drawing.Color.Black
        Me.Trajet4.Location = New System.Drawing.Point(3, 74)
        Me.Trajet4.Multiline = True
        Me.Trajet4.Name = "Trajet4"
        Me.Trajet4.Size = New System.Drawing.Size(352, 27)
        Me.Trajet4.TabIndex = 23
        '
        'CedezPassage2
        '
        Me.CedezPassage2.BackColor = System.Drawing.Color.Transparent
        Me.CedezPassage2.Image = CType(resources.GetObject("CedezPassage2.Image"), System.Drawing.Image)
        Me.CedezPassage2.Location = New System.Drawing.Point(657, 375)
        Me.CedezPassage2.Name = "CedezPassage2"
        Me.CedezPassage2.Size = New System.Drawing.Size(52, 91)
        Me.CedezPassage2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CedezPassage2.TabIndex = 10
        Me.CedezPassage2.TabStop = False
        Me.CedezPassage2.Visible = False
        '
        'EffetFB
        '
        Me.EffetFB.BackColor = System.Drawing.Color.White
        Me.EffetFB.Image = CType(resources.GetObject("EffetFB.Image"), System.Drawing.Image)
        Me.EffetFB.Location = New System.Drawing.Point(117, 513)
        Me.EffetFB.Name = "EffetFB"
        Me.EffetFB.Size = New System.Drawing.Size(114, 10)
        Me.EffetFB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EffetFB.TabIndex = 10
        Me.EffetFB.TabStop = False
        Me.EffetFB.Visible = False
        '
        'VoitureVBH1
        '
        Me.VoitureVBH1.BackColor = System.Drawing.Color.Transparent
        Me.VoitureVBH1.Image = CType(resources.GetObject("VoitureVBH1.Image"), System.Drawing.Image)
        Me.VoitureVBH1.Location = New System.Drawing.Point(530, 490)
        Me.VoitureVBH1.Name = "VoitureVBH1"
        Me.VoitureVBH1.Size = New System.Drawing.Size(106, 90)
        Me.VoitureVBH1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoitureVBH1.TabIndex = 10
        Me.VoitureVBH1.TabStop = False
        Me.VoitureVBH1.Visible = False
        '
        'Ordre1
        '
        Me.Ordre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ordre1.ForeColor = System.Drawing.Color.Fuchsia
        Me.Ordre1.Location = New System.Drawing.Point(690, 12)
        Me.Ordre1.Multiline = True
        Me.Ordre1.Name = "Ordre1"
        Me.Ordre1.Size = New System.Drawing.Size(47, 30)
        Me.Ordre1.TabIndex = 0
        Me.Ordre1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ordre2
        '
        Me.Ordre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ordre2.ForeColor = System.Drawing.Color.Fuchsia
        Me.Ordre2.Location = New System.Drawing.Point(746, 12)
        Me.Ordre2.Multiline = True
        Me.Ordre2.Name = "Ordre2"
        Me.Ordre2.Size = New System.Drawing.Size(47, 30)
        Me.Ordre2.TabIndex = 1
        Me.Ordre2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ordre3
        '
        Me.Ordre3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ordre3.ForeColor = System.Drawing.Color.Fuchsia
        Me.Ordre3.Location = New System.Drawing.Point(800, 12)
        Me.Ordre3.Multiline = True
        Me.Ordre3.Name = "Ordre3"
        Me.Ordre3.Size = New System.Drawing.Size(47, 30)
        Me.Ordre3.TabIndex = 2
        Me.Ordre3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Ordre4
        '
        Me.Ordre4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ordre4.ForeColor = System.Drawing.Color.Fuchsia
        Me.Ordre4.Location = New System.Drawing.Point(855, 12)
        Me.Ordre4.Multiline = True
        Me.Ordre4.Name = "Ordre4"
        Me.Ordre4.Size = New System.Drawing.Size(47, 30)
        Me.Ordre4.TabIndex = 3
        Me.Ordre4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Observation
        '
        Me.Observation.AutoSize = True
        Me.Observation.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Observation.ForeColor = System.Drawing.Color.Green
        Me.Observation.Location = New System.Drawing.Point(741, 51)
        Me.Observation.Name = "Observation"
        Me.Observation.Size = New System.Drawing.Size(140, 25)
        Me.Observation.TabIndex = 8
        Me.Observation.Text = "Bravoooo !!!"
        Me.Observation.Visible = False
        '
        'OrdreHB
        '
        Me.OrdreHB.AutoSize = True
        Me.OrdreHB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdreHB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrdreHB.Location = New System.Drawing.Point(422, 181)
        Me.OrdreHB.Name = "OrdreHB"
        Me.OrdreHB.Size = New System.Drawing.Size(25, 25)
        Me.OrdreHB.TabIndex = 8
        Me.OrdreHB.Text = "1"
        '
        'OrdreGD
        '
        Me.OrdreGD.AutoSize = True
        Me.OrdreGD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdreGD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrdreGD.Location = New System.Drawing.Point(330, 383)
        Me.OrdreGD.Name = "OrdreGD"
        Me.OrdreGD.Size = New System.Drawing.Size(25, 25)
        Me.OrdreGD.TabIndex = 8
        Me.OrdreGD.Text = "1"
        '
        'OrdreDG
        '
        Me.OrdreDG.AutoSize = True
        Me.OrdreDG.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdreDG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrdreDG.Location = New System.Drawing.Point(673, 251)
        Me.OrdreDG.Name = "OrdreDG"
        Me.OrdreDG.Size = New System.Drawing.Size(25, 25)
        Me.OrdreDG.TabIndex = 8
        Me.OrdreDG.Text = "1"
        '
        'OrdreBH
        '
        Me.OrdreBH.AutoSize = True
        Me.OrdreBH.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OrdreBH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OrdreBH.Location = New System.Drawing.Point(573, 452)
        Me.OrdreBH.Name = "OrdreBH"
        Me.OrdreBH.Size = New System.Drawing.Size(25, 25)
        Me.OrdreBH.TabIndex = 8
        Me.OrdreBH.Text = "1"
        '
        'AutoEcoleIntersection2Revision
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1012, 661)
        Me.Controls.Add(Me.Ordre4)
        Me.Controls.Add(Me.Ordre3)
        Me.Controls.Add(Me.Ordre2)
        Me.Controls.Add(Me.Ordre1)
        Me.Controls.Add(Me.CedezPassage2)
        Me.Controls.Add(Me.CedezPassage1)
        Me.Controls.Add(Me.TempsVV)
        Me.Controls.Add(Me.TempsVH)
        Me.Controls.Add(Me.TempsJV)
        Me.Controls.Add(Me.TempsJH)
        Me.Controls.Add(Me.TempsRV)
        Me.Controls.Add(Me.TempsRH)
        Me.Controls.Add(Me.Trajet4)
        Me.Controls.Add(Me.Trajet3)
        Me.Controls.Add(Me.Trajet2)
        Me.Controls.Add(Me.Trajet1)
        Me.Controls.Add(Me.VoitureHDG1)
        Me.Controls.Add(Me.VoitureVHB1)
        Me.Controls.Add(Me.VoitureVBH1)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.VoitureHGD1)
        Me.Controls.Add(Me.Observation)
        Me.Controls.Add(Me.OrdreBH)
        Me.Controls.Add(Me.OrdreDG)
        Me.Controls.Add(Me.OrdreGD)
        Me.Controls.Add(Me.OrdreHB)
        Me.Controls.Add(Me.Lancer)
        Me.Controls.Add(Me.BtnRejouer)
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
        Me.Controls.Add(Me.EffetFB)
        Me.Controls.Add(Me.EffetFD)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AutoEcoleIntersection2Revision"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Intersection"
        CType(Me.VoitureVHB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoitureHDG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoitureHGD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EffetFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CedezPassage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CedezPassage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EffetFB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoitureVBH1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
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
    Friend WithEvents VoitureVHB1 As System.Windows.Forms.PictureBox
    Friend WithEvents TimerGD As System.Windows.Forms.Timer
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents VoitureHDG1 As System.Windows.Forms.PictureBox
    Friend WithEvents VoitureHGD1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnRejouer As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents Trajet1 As System.Windows.Forms.TextBox
    Friend WithEvents EffetFD As System.Windows.Forms.PictureBox
    Friend WithEvents TimerDG As System.Windows.Forms.Timer
    Friend WithEvents TimerHB As System.Windows.Forms.Timer
    Friend WithEvents TempsRH As System.Windows.Forms.TextBox
    Friend WithEvents TempsJH As System.Windows.Forms.TextBox
    Friend WithEvents TempsVH As System.Windows.Forms.TextBox
    Friend WithEvents TempsRV As System.Windows.Forms.TextBox
    Friend WithEvents TempsJV As System.Windows.Forms.TextBox
    Friend WithEvents TempsVV As System.Windows.Forms.TextBox
    Friend WithEvents TimerBH As System.Windows.Forms.Timer
    Friend WithEvents TimerRV As System.Windows.Forms.Timer
    Friend WithEvents TimerJV As System.Windows.Forms.Timer
    Friend WithEvents TimerVV As System.Windows.Forms.Timer
    Friend WithEvents CedezPassage1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lancer As System.Windows.Forms.Label
    Friend WithEvents Trajet2 As System.Windows.Forms.TextBox
    Friend WithEvents Trajet3 As System.Windows.Forms.TextBox
    Friend WithEvents Trajet4 As System.Windows.Forms.TextBox
    Friend WithEvents CedezPassage2 As System.Windows.Forms.PictureBox
    Friend WithEvents EffetFB As System.Windows.Forms.PictureBox
    Friend WithEvents VoitureVBH1 As System.Windows.Forms.PictureBox
    Friend WithEvents Ordre1 As System.Windows.Forms.TextBox
    Friend WithEvents Ordre2 As System.Windows.Forms.TextBox
    Friend WithEvents Ordre3 As System.Windows.Forms.TextBox
    Friend WithEvents Ordre4 As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.Label
    Friend WithEvents OrdreHB As System.Windows.Forms.Label
    Friend WithEvents OrdreGD As System.Windows.Forms.Label
    Friend WithEvents OrdreDG As System.Windows.Forms.Label
    Friend WithEvents OrdreBH As System.Windows.Forms.Label
End Class
