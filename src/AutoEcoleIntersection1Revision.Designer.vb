<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoEcoleIntersection1Revision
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AutoEcoleIntersection1Revision))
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
        Me.VoitureVBH1 = New System.Windows.Forms.PictureBox()
        Me.VoitureVHB1 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.VoitureHDG1 = New System.Windows.Forms.PictureBox()
        Me.VoitureHGD1 = New System.Windows.Forms.PictureBox()
        Me.BtnRejouer = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Chrono = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.VoiturePrincipale2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Enoncer = New System.Windows.Forms.TextBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.FRHGD = New System.Windows.Forms.PictureBox()
        Me.FJHGD = New System.Windows.Forms.PictureBox()
        Me.FVHGD = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.FRHDG = New System.Windows.Forms.PictureBox()
        Me.FJHDG = New System.Windows.Forms.PictureBox()
        Me.FVHDG = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.FRVHB = New System.Windows.Forms.PictureBox()
        Me.FJVHB = New System.Windows.Forms.PictureBox()
        Me.FVVHB = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.FRVBH = New System.Windows.Forms.PictureBox()
        Me.FJVBH = New System.Windows.Forms.PictureBox()
        Me.FVVBH = New System.Windows.Forms.PictureBox()
        Me.EffetFG = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.EffetFB = New System.Windows.Forms.PictureBox()
        Me.EffetFD = New System.Windows.Forms.PictureBox()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.PictureBox36 = New System.Windows.Forms.PictureBox()
        Me.PictureBox37 = New System.Windows.Forms.PictureBox()
        Me.PictureBox38 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.TimerRH = New System.Windows.Forms.Timer(Me.components)
        Me.TimerJH = New System.Windows.Forms.Timer(Me.components)
        Me.TempsRH = New System.Windows.Forms.TextBox()
        Me.TempsJH = New System.Windows.Forms.TextBox()
        Me.TempsVH = New System.Windows.Forms.TextBox()
        Me.TempsRV = New System.Windows.Forms.TextBox()
        Me.TempsJV = New System.Windows.Forms.TextBox()
        Me.TempsVV = New System.Windows.Forms.TextBox()
        Me.TimerVH = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRV = New System.Windows.Forms.Timer(Me.components)
        Me.TimerJV = New System.Windows.Forms.Timer(Me.components)
        Me.TimerVV = New System.Windows.Forms.Timer(Me.components)
        Me.EffetFH = New System.Windows.Forms.PictureBox()
        CType(Me.VoitureVBH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoitureVHB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoitureHDG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoitureHGD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VoiturePrincipale2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FRHGD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FJHGD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FVHGD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FRHDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FJHDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FVHDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FRVHB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FJVHB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FVVHB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FRVBH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FJVBH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FVVBH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EffetFG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EffetFB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EffetFD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EffetFH, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'VoitureVBH1
        '
        Me.VoitureVBH1.Image = CType(resources.GetObject("VoitureVBH1.Image"), System.Drawing.Image)
        Me.VoitureVBH1.Location = New System.Drawing.Point(579, 571)
        Me.VoitureVBH1.Name = "VoitureVBH1"
        Me.VoitureVBH1.Size = New System.Drawing.Size(106, 90)
        Me.VoitureVBH1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoitureVBH1.TabIndex = 10
        Me.VoitureVBH1.TabStop = False
        '
        'VoitureVHB1
        '
        Me.VoitureVHB1.Image = CType(resources.GetObject("VoitureVHB1.Image"), System.Drawing.Image)
        Me.VoitureVHB1.Location = New System.Drawing.Point(455, 12)
        Me.VoitureVHB1.Name = "VoitureVHB1"
        Me.VoitureVHB1.Size = New System.Drawing.Size(104, 90)
        Me.VoitureVHB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoitureVHB1.TabIndex = 10
        Me.VoitureVHB1.TabStop = False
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
        'VoitureHDG1
        '
        Me.VoitureHDG1.Image = CType(resources.GetObject("VoitureHDG1.Image"), System.Drawing.Image)
        Me.VoitureHDG1.Location = New System.Drawing.Point(986, 230)
        Me.VoitureHDG1.Name = "VoitureHDG1"
        Me.VoitureHDG1.Size = New System.Drawing.Size(120, 90)
        Me.VoitureHDG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoitureHDG1.TabIndex = 10
        Me.VoitureHDG1.TabStop = False
        '
        'VoitureHGD1
        '
        Me.VoitureHGD1.Image = CType(resources.GetObject("VoitureHGD1.Image"), System.Drawing.Image)
        Me.VoitureHGD1.Location = New System.Drawing.Point(1, 340)
        Me.VoitureHGD1.Name = "VoitureHGD1"
        Me.VoitureHGD1.Size = New System.Drawing.Size(120, 90)
        Me.VoitureHGD1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoitureHGD1.TabIndex = 10
        Me.VoitureHGD1.TabStop = False
        '
        'BtnRejouer
        '
        Me.BtnRejouer.AutoSize = True
        Me.BtnRejouer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRejouer.ForeColor = System.Drawing.Color.Fuchsia
        Me.BtnRejouer.Location = New System.Drawing.Point(739, 9)
        Me.BtnRejouer.Name = "BtnRejouer"
        Me.BtnRejouer.Size = New System.Drawing.Size(161, 25)
        Me.BtnRejouer.TabIndex = 8
        Me.BtnRejouer.Text = "Recommencer"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(-127, 322)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(1265, 10)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(-84, 215)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(532, 10)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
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
        'VoiturePrincipale2
        '
        Me.VoiturePrincipale2.Image = CType(resources.GetObject("VoiturePrincipale2.Image"), System.Drawing.Image)
        Me.VoiturePrincipale2.Location = New System.Drawing.Point(15, 544)
        Me.VoiturePrincipale2.Name = "VoiturePrincipale2"
        Me.VoiturePrincipale2.Size = New System.Drawing.Size(106, 90)
        Me.VoiturePrincipale2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VoiturePrincipale2.TabIndex = 10
        Me.VoiturePrincipale2.TabStop = False
        Me.VoiturePrincipale2.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(565, -59)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(10, 767)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 10
        Me.PictureBox7.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(439, -53)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(10, 278)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 10
        Me.PictureBox5.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(690, -54)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(10, 278)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 10
        Me.PictureBox8.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(689, 215)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(532, 10)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(-83, 436)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(532, 10)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 10
        Me.PictureBox11.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(439, 437)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 278)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(689, 438)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(532, 10)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 10
        Me.PictureBox9.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(690, 448)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(10, 278)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'Enoncer
        '
        Me.Enoncer.BackColor = System.Drawing.Color.White
        Me.Enoncer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Enoncer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enoncer.Enabled = False
        Me.Enoncer.Location = New System.Drawing.Point(3, 0)
        Me.Enoncer.Multiline = True
        Me.Enoncer.Name = "Enoncer"
        Me.Enoncer.Size = New System.Drawing.Size(430, 64)
        Me.Enoncer.TabIndex = 23
        Me.Enoncer.Text = "L'intersection est la rencontre de plusieurs routes"
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox10.Location = New System.Drawing.Point(435, 353)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(10, 90)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 10
        Me.PictureBox10.TabStop = False
        '
        'FRHGD
        '
        Me.FRHGD.Image = CType(resources.GetObject("FRHGD.Image"), System.Drawing.Image)
        Me.FRHGD.Location = New System.Drawing.Point(430, 353)
        Me.FRHGD.Name = "FRHGD"
        Me.FRHGD.Size = New System.Drawing.Size(21, 20)
        Me.FRHGD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FRHGD.TabIndex = 10
        Me.FRHGD.TabStop = False
        '
        'FJHGD
        '
        Me.FJHGD.Image = CType(resources.GetObject("FJHGD.Image"), System.Drawing.Image)
        Me.FJHGD.Location = New System.Drawing.Point(430, 373)
        Me.FJHGD.Name = "FJHGD"
        Me.FJHGD.Size = New System.Drawing.Size(21, 20)
        Me.FJHGD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FJHGD.TabIndex = 10
        Me.FJHGD.TabStop = False
        '
        'FVHGD
        '
        Me.FVHGD.Image = CType(resources.GetObject("FVHGD.Image"), System.Drawing.Image)
        Me.FVHGD.Location = New System.Drawing.Point(430, 393)
        Me.FVHGD.Name = "FVHGD"
        Me.FVHGD.Size = New System.Drawing.Size(21, 20)
        Me.FVHGD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FVHGD.TabIndex = 10
        Me.FVHGD.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox12.Location = New System.Drawing.Point(41, 91)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(10, 90)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 10
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(30, 85)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(32, 36)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 10
        Me.PictureBox14.TabStop = False
        Me.PictureBox14.Visible = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox17.Location = New System.Drawing.Point(708, 124)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(10, 90)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 10
        Me.PictureBox17.TabStop = False
        '
        'FRHDG
        '
        Me.FRHDG.Image = CType(resources.GetObject("FRHDG.Image"), System.Drawing.Image)
        Me.FRHDG.Location = New System.Drawing.Point(703, 124)
        Me.FRHDG.Name = "FRHDG"
        Me.FRHDG.Size = New System.Drawing.Size(21, 20)
        Me.FRHDG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FRHDG.TabIndex = 10
        Me.FRHDG.TabStop = False
        '
        'FJHDG
        '
        Me.FJHDG.Image = CType(resources.GetObject("FJHDG.Image"), System.Drawing.Image)
        Me.FJHDG.Location = New System.Drawing.Point(703, 144)
        Me.FJHDG.Name = "FJHDG"
        Me.FJHDG.Size = New System.Drawing.Size(21, 20)
        Me.FJHDG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FJHDG.TabIndex = 10
        Me.FJHDG.TabStop = False
        '
        'FVHDG
        '
        Me.FVHDG.Image = CType(resources.GetObject("FVHDG.Image"), System.Drawing.Image)
        Me.FVHDG.Location = New System.Drawing.Point(703, 164)
        Me.FVHDG.Name = "FVHDG"
        Me.FVHDG.Size = New System.Drawing.Size(21, 20)
        Me.FVHDG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FVHDG.TabIndex = 10
        Me.FVHDG.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox21.Location = New System.Drawing.Point(420, 124)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(10, 90)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 10
        Me.PictureBox21.TabStop = False
        '
        'FRVHB
        '
        Me.FRVHB.Image = CType(resources.GetObject("FRVHB.Image"), System.Drawing.Image)
        Me.FRVHB.Location = New System.Drawing.Point(415, 124)
        Me.FRVHB.Name = "FRVHB"
        Me.FRVHB.Size = New System.Drawing.Size(21, 20)
        Me.FRVHB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FRVHB.TabIndex = 10
        Me.FRVHB.TabStop = False
        '
        'FJVHB
        '
        Me.FJVHB.Image = CType(resources.GetObject("FJVHB.Image"), System.Drawing.Image)
        Me.FJVHB.Location = New System.Drawing.Point(415, 144)
        Me.FJVHB.Name = "FJVHB"
        Me.FJVHB.Size = New System.Drawing.Size(21, 20)
        Me.FJVHB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FJVHB.TabIndex = 10
        Me.FJVHB.TabStop = False
        '
        'FVVHB
        '
        Me.FVVHB.Image = CType(resources.GetObject("FVVHB.Image"), System.Drawing.Image)
        Me.FVVHB.Location = New System.Drawing.Point(415, 164)
        Me.FVVHB.Name = "FVVHB"
        Me.FVVHB.Size = New System.Drawing.Size(21, 20)
        Me.FVVHB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FVVHB.TabIndex = 10
        Me.FVVHB.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox25.Location = New System.Drawing.Point(703, 356)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(10, 90)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 10
        Me.PictureBox25.TabStop = False
        '
        'FRVBH
        '
        Me.FRVBH.Image = CType(resources.GetObject("FRVBH.Image"), System.Drawing.Image)
        Me.FRVBH.Location = New System.Drawing.Point(698, 356)
        Me.FRVBH.Name = "FRVBH"
        Me.FRVBH.Size = New System.Drawing.Size(21, 20)
        Me.FRVBH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FRVBH.TabIndex = 10
        Me.FRVBH.TabStop = False
        '
        'FJVBH
        '
        Me.FJVBH.Image = CType(resources.GetObject("FJVBH.Image"), System.Drawing.Image)
        Me.FJVBH.Location = New System.Drawing.Point(698, 376)
        Me.FJVBH.Name = "FJVBH"
        Me.FJVBH.Size = New System.Drawing.Size(21, 20)
        Me.FJVBH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FJVBH.TabIndex = 10
        Me.FJVBH.TabStop = False
        '
        'FVVBH
        '
        Me.FVVBH.Image = CType(resources.GetObject("FVVBH.Image"), System.Drawing.Image)
        Me.FVVBH.Location = New System.Drawing.Point(698, 396)
        Me.FVVBH.Name = "FVVBH"
        Me.FVVBH.Size = New System.Drawing.Size(21, 20)
        Me.FVVBH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FVVBH.TabIndex = 10
        Me.FVVBH.TabStop = False
        '
        'EffetFG
        '
        Me.EffetFG.BackColor = System.Drawing.Color.White
        Me.EffetFG.Image = CType(resources.GetObject("EffetFG.Image"), System.Drawing.Image)
        Me.EffetFG.Location = New System.Drawing.Point(395, 335)
        Me.EffetFG.Name = "EffetFG"
        Me.EffetFG.Size = New System.Drawing.Size(10, 103)
        Me.EffetFG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EffetFG.TabIndex = 10
        Me.EffetFG.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.Color.White
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(228, 85)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(179, 17)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 10
        Me.PictureBox30.TabStop = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BackColor = System.Drawing.Color.White
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(93, 113)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(62, 71)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 10
        Me.PictureBox31.TabStop = False
        Me.PictureBox31.Visible = False
        '
        'EffetFB
        '
        Me.EffetFB.BackColor = System.Drawing.Color.White
        Me.EffetFB.Image = CType(resources.GetObject("EffetFB.Image"), System.Drawing.Image)
        Me.EffetFB.Location = New System.Drawing.Point(575, 460)
        Me.EffetFB.Name = "EffetFB"
        Me.EffetFB.Size = New System.Drawing.Size(114, 10)
        Me.EffetFB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EffetFB.TabIndex = 10
        Me.EffetFB.TabStop = False
        '
        'EffetFD
        '
        Me.EffetFD.BackColor = System.Drawing.Color.White
        Me.EffetFD.Image = CType(resources.GetObject("EffetFD.Image"), System.Drawing.Image)
        Me.EffetFD.Location = New System.Drawing.Point(730, 226)
        Me.EffetFD.Name = "EffetFD"
        Me.EffetFD.Size = New System.Drawing.Size(10, 96)
        Me.EffetFD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EffetFD.TabIndex = 10
        Me.EffetFD.TabStop = False
        '
        'PictureBox33
        '
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(177, 70)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(32, 36)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 10
        Me.PictureBox33.TabStop = False
        Me.PictureBox33.Visible = False
        '
        'PictureBox35
        '
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox35.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(200, 124)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(68, 85)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 10
        Me.PictureBox35.TabStop = False
        Me.PictureBox35.Visible = False
        '
        'PictureBox36
        '
        Me.PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        Me.PictureBox36.Location = New System.Drawing.Point(430, 353)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 10
        Me.PictureBox36.TabStop = False
        '
        'PictureBox37
        '
        Me.PictureBox37.Image = CType(resources.GetObject("PictureBox37.Image"), System.Drawing.Image)
        Me.PictureBox37.Location = New System.Drawing.Point(430, 373)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox37.TabIndex = 10
        Me.PictureBox37.TabStop = False
        '
        'PictureBox38
        '
        Me.PictureBox38.Image = CType(resources.GetObject("PictureBox38.Image"), System.Drawing.Image)
        Me.PictureBox38.Location = New System.Drawing.Point(430, 393)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox38.TabIndex = 10
        Me.PictureBox38.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(415, 124)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 10
        Me.PictureBox13.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(415, 144)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 10
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(415, 164)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 10
        Me.PictureBox16.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(703, 164)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 26
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(703, 144)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 25
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(703, 124)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 24
        Me.PictureBox20.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(698, 396)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 29
        Me.PictureBox22.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(698, 376)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 28
        Me.PictureBox23.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(698, 356)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 27
        Me.PictureBox24.TabStop = False
        '
        'TimerRH
        '
        Me.TimerRH.Interval = 1000
        '
        'TimerJH
        '
        Me.TimerJH.Interval = 1000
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
        'TimerVH
        '
        Me.TimerVH.Interval = 1000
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
        'EffetFH
        '
        Me.EffetFH.BackColor = System.Drawing.Color.White
        Me.EffetFH.Image = CType(resources.GetObject("EffetFH.Image"), System.Drawing.Image)
        Me.EffetFH.Location = New System.Drawing.Point(450, 175)
        Me.EffetFH.Name = "EffetFH"
        Me.EffetFH.Size = New System.Drawing.Size(114, 10)
        Me.EffetFH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EffetFH.TabIndex = 10
        Me.EffetFH.TabStop = False
        '
        'AutoEcoleIntersection1Revision
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1012, 661)
        Me.Controls.Add(Me.TempsVV)
        Me.Controls.Add(Me.TempsVH)
        Me.Controls.Add(Me.TempsJV)
        Me.Controls.Add(Me.TempsJH)
        Me.Controls.Add(Me.TempsRV)
        Me.Controls.Add(Me.TempsRH)
        Me.Controls.Add(Me.PictureBox30)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox38)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox37)
        Me.Controls.Add(Me.PictureBox36)
        Me.Controls.Add(Me.FVVBH)
        Me.Controls.Add(Me.FVVHB)
        Me.Controls.Add(Me.FVHDG)
        Me.Controls.Add(Me.FJVBH)
        Me.Controls.Add(Me.FJVHB)
        Me.Controls.Add(Me.FJHDG)
        Me.Controls.Add(Me.FVHGD)
        Me.Controls.Add(Me.FRVBH)
        Me.Controls.Add(Me.FRVHB)
        Me.Controls.Add(Me.FRHDG)
        Me.Controls.Add(Me.FJHGD)
        Me.Controls.Add(Me.PictureBox25)
        Me.Controls.Add(Me.PictureBox21)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.FRHGD)
        Me.Controls.Add(Me.PictureBox31)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox35)
        Me.Controls.Add(Me.PictureBox33)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.Enoncer)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.VoiturePrincipale2)
        Me.Controls.Add(Me.VoitureHDG1)
        Me.Controls.Add(Me.VoitureVHB1)
        Me.Controls.Add(Me.VoitureVBH1)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.VoitureHGD1)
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
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.EffetFH)
        Me.Controls.Add(Me.EffetFB)
        Me.Controls.Add(Me.EffetFD)
        Me.Controls.Add(Me.EffetFG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AutoEcoleIntersection1Revision"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Intersection"
        CType(Me.VoitureVBH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoitureVHB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoitureHDG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoitureHGD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VoiturePrincipale2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FRHGD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FJHGD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FVHGD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FRHDG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FJHDG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FVHDG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FRVHB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FJVHB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FVVHB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FRVBH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FJVBH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FVVBH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EffetFG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EffetFB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EffetFD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EffetFH, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents VoitureHDG1 As System.Windows.Forms.PictureBox
    Friend WithEvents VoitureVBH1 As System.Windows.Forms.PictureBox
    Friend WithEvents VoitureHGD1 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnRejouer As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Chrono As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents VoiturePrincipale2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Enoncer As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents FRHGD As System.Windows.Forms.PictureBox
    Friend WithEvents FJHGD As System.Windows.Forms.PictureBox
    Friend WithEvents FVHGD As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents FRHDG As System.Windows.Forms.PictureBox
    Friend WithEvents FJHDG As System.Windows.Forms.PictureBox
    Friend WithEvents FVHDG As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents FRVHB As System.Windows.Forms.PictureBox
    Friend WithEvents FJVHB As System.Windows.Forms.PictureBox
    Friend WithEvents FVVHB As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents FRVBH As System.Windows.Forms.PictureBox
    Friend WithEvents FJVBH As System.Windows.Forms.PictureBox
    Friend WithEvents FVVBH As System.Windows.Forms.PictureBox
    Friend WithEvents EffetFG As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents EffetFB As System.Windows.Forms.PictureBox
    Friend WithEvents EffetFD As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox36 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox38 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents TimerRH As System.Windows.Forms.Timer
    Friend WithEvents TimerJH As System.Windows.Forms.Timer
    Friend WithEvents TempsRH As System.Windows.Forms.TextBox
    Friend WithEvents TempsJH As System.Windows.Forms.TextBox
    Friend WithEvents TempsVH As System.Windows.Forms.TextBox
    Friend WithEvents TempsRV As System.Windows.Forms.TextBox
    Friend WithEvents TempsJV As System.Windows.Forms.TextBox
    Friend WithEvents TempsVV As System.Windows.Forms.TextBox
    Friend WithEvents TimerVH As System.Windows.Forms.Timer
    Friend WithEvents TimerRV As System.Windows.Forms.Timer
    Friend WithEvents TimerJV As System.Windows.Forms.Timer
    Friend WithEvents TimerVV As System.Windows.Forms.Timer
    Friend WithEvents EffetFH As System.Windows.Forms.PictureBox
End Class
