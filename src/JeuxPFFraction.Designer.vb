<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxPFFraction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxPFFraction))
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.Reponse1N = New System.Windows.Forms.TextBox()
        Me.enonce = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Niveau = New System.Windows.Forms.ComboBox()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.masquer = New System.Windows.Forms.TextBox()
        Me.RaterReste = New System.Windows.Forms.Label()
        Me.simplifier = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Signes1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Signes2 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Nbre1 = New System.Windows.Forms.TextBox()
        Me.Nbre2 = New System.Windows.Forms.TextBox()
        Me.Nbre3 = New System.Windows.Forms.TextBox()
        Me.Nbre4 = New System.Windows.Forms.TextBox()
        Me.Nbre5 = New System.Windows.Forms.TextBox()
        Me.Nbre6 = New System.Windows.Forms.TextBox()
        Me.Nbre7 = New System.Windows.Forms.TextBox()
        Me.Nbre8 = New System.Windows.Forms.TextBox()
        Me.Nbre9 = New System.Windows.Forms.TextBox()
        Me.Nbre10 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.ReponseOkN = New System.Windows.Forms.TextBox()
        Me.ReponseOkD = New System.Windows.Forms.TextBox()
        Me.TamponOkN = New System.Windows.Forms.TextBox()
        Me.TamponOkD = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Reponse1D = New System.Windows.Forms.TextBox()
        Me.TamponOkN1 = New System.Windows.Forms.TextBox()
        Me.TamponOkD1 = New System.Windows.Forms.TextBox()
        Me.Tampon7 = New System.Windows.Forms.TextBox()
        Me.Tampon5 = New System.Windows.Forms.TextBox()
        Me.Tampon8 = New System.Windows.Forms.TextBox()
        Me.Tampon6 = New System.Windows.Forms.TextBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Reponse2N = New System.Windows.Forms.TextBox()
        Me.Reponse2D = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.masquerSimplification = New System.Windows.Forms.TextBox()
        Me.masquerSimplification2 = New System.Windows.Forms.TextBox()
        Me.reduire = New System.Windows.Forms.TextBox()
        Me.masquerAddition = New System.Windows.Forms.TextBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(397, 416)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 5
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'BtnOperation
        '
        Me.BtnOperation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnOperation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation.ForeColor = System.Drawing.Color.White
        Me.BtnOperation.Location = New System.Drawing.Point(169, 416)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(134, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Opérations"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'Reponse1N
        '
        Me.Reponse1N.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse1N.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse1N.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse1N.Location = New System.Drawing.Point(178, 154)
        Me.Reponse1N.Multiline = True
        Me.Reponse1N.Name = "Reponse1N"
        Me.Reponse1N.Size = New System.Drawing.Size(72, 31)
        Me.Reponse1N.TabIndex = 6
        Me.Reponse1N.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'enonce
        '
        Me.enonce.AutoSize = True
        Me.enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enonce.ForeColor = System.Drawing.Color.Olive
        Me.enonce.Location = New System.Drawing.Point(11, 174)
        Me.enonce.Name = "enonce"
        Me.enonce.Size = New System.Drawing.Size(145, 25)
        Me.enonce.TabIndex = 8
        Me.enonce.Text = "Ta réponse :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(13, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 25)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Les fractions"
        '
        'Niveau
        '
        Me.Niveau.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Niveau.ForeColor = System.Drawing.Color.Fuchsia
        Me.Niveau.FormattingEnabled = True
        Me.Niveau.Location = New System.Drawing.Point(170, 9)
        Me.Niveau.Name = "Niveau"
        Me.Niveau.Size = New System.Drawing.Size(376, 28)
        Me.Niveau.TabIndex = 9
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(319, 321)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(196, 24)
        Me.TexteRater.TabIndex = 8
        Me.TexteRater.Text = "Maasa, tu as fais fort !!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(319, 321)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
        Me.TexteTrouver.TabIndex = 8
        Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(123, 277)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(123, 277)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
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
        Me.Chrono.Location = New System.Drawing.Point(583, 9)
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
        Me.TempsFini.Location = New System.Drawing.Point(319, 321)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'masquer
        '
        Me.masquer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer.Location = New System.Drawing.Point(6, 45)
        Me.masquer.Multiline = True
        Me.masquer.Name = "masquer"
        Me.masquer.Size = New System.Drawing.Size(668, 365)
        Me.masquer.TabIndex = 11
        '
        'RaterReste
        '
        Me.RaterReste.AutoSize = True
        Me.RaterReste.BackColor = System.Drawing.Color.Magenta
        Me.RaterReste.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RaterReste.ForeColor = System.Drawing.Color.White
        Me.RaterReste.Location = New System.Drawing.Point(319, 295)
        Me.RaterReste.Name = "RaterReste"
        Me.RaterReste.Size = New System.Drawing.Size(184, 24)
        Me.RaterReste.TabIndex = 8
        Me.RaterReste.Text = "Tu as raté  le reste !!!"
        '
        'simplifier
        '
        Me.simplifier.AutoSize = True
        Me.simplifier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.simplifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.simplifier.ForeColor = System.Drawing.Color.White
        Me.simplifier.Location = New System.Drawing.Point(336, 260)
        Me.simplifier.Name = "simplifier"
        Me.simplifier.Size = New System.Drawing.Size(216, 24)
        Me.simplifier.TabIndex = 8
        Me.simplifier.Text = "Tu n'as pas fait ton choix"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(15, 57)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(109, 58)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Signes1
        '
        Me.Signes1.AutoSize = True
        Me.Signes1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Signes1.Location = New System.Drawing.Point(77, 72)
        Me.Signes1.Name = "Signes1"
        Me.Signes1.Size = New System.Drawing.Size(21, 24)
        Me.Signes1.TabIndex = 3
        Me.Signes1.Text = "+"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(369, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 24)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "="
        '
        'Signes2
        '
        Me.Signes2.AutoSize = True
        Me.Signes2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Signes2.Location = New System.Drawing.Point(269, 72)
        Me.Signes2.Name = "Signes2"
        Me.Signes2.Size = New System.Drawing.Size(21, 24)
        Me.Signes2.TabIndex = 3
        Me.Signes2.Text = "+"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(205, 57)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(303, 57)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(397, 58)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(184, 52)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 10
        Me.PictureBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(171, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 24)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "="
        '
        'Nbre1
        '
        Me.Nbre1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre1.Enabled = False
        Me.Nbre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre1.ForeColor = System.Drawing.Color.Teal
        Me.Nbre1.Location = New System.Drawing.Point(18, 58)
        Me.Nbre1.Name = "Nbre1"
        Me.Nbre1.ReadOnly = True
        Me.Nbre1.Size = New System.Drawing.Size(48, 23)
        Me.Nbre1.TabIndex = 0
        Me.Nbre1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre2
        '
        Me.Nbre2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre2.Enabled = False
        Me.Nbre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre2.ForeColor = System.Drawing.Color.Teal
        Me.Nbre2.Location = New System.Drawing.Point(17, 85)
        Me.Nbre2.Name = "Nbre2"
        Me.Nbre2.ReadOnly = True
        Me.Nbre2.Size = New System.Drawing.Size(48, 23)
        Me.Nbre2.TabIndex = 0
        Me.Nbre2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre3
        '
        Me.Nbre3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre3.Enabled = False
        Me.Nbre3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre3.ForeColor = System.Drawing.Color.Teal
        Me.Nbre3.Location = New System.Drawing.Point(111, 59)
        Me.Nbre3.Name = "Nbre3"
        Me.Nbre3.ReadOnly = True
        Me.Nbre3.Size = New System.Drawing.Size(48, 23)
        Me.Nbre3.TabIndex = 0
        Me.Nbre3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre4
        '
        Me.Nbre4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre4.Enabled = False
        Me.Nbre4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre4.ForeColor = System.Drawing.Color.Teal
        Me.Nbre4.Location = New System.Drawing.Point(111, 85)
        Me.Nbre4.Name = "Nbre4"
        Me.Nbre4.ReadOnly = True
        Me.Nbre4.Size = New System.Drawing.Size(48, 23)
        Me.Nbre4.TabIndex = 0
        Me.Nbre4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre5
        '
        Me.Nbre5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre5.Enabled = False
        Me.Nbre5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre5.ForeColor = System.Drawing.Color.Teal
        Me.Nbre5.Location = New System.Drawing.Point(208, 58)
        Me.Nbre5.Name = "Nbre5"
        Me.Nbre5.ReadOnly = True
        Me.Nbre5.Size = New System.Drawing.Size(48, 23)
        Me.Nbre5.TabIndex = 0
        Me.Nbre5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre6
        '
        Me.Nbre6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre6.Enabled = False
        Me.Nbre6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre6.ForeColor = System.Drawing.Color.Teal
        Me.Nbre6.Location = New System.Drawing.Point(208, 85)
        Me.Nbre6.Name = "Nbre6"
        Me.Nbre6.ReadOnly = True
        Me.Nbre6.Size = New System.Drawing.Size(48, 23)
        Me.Nbre6.TabIndex = 0
        Me.Nbre6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre7
        '
        Me.Nbre7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre7.Enabled = False
        Me.Nbre7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre7.ForeColor = System.Drawing.Color.Teal
        Me.Nbre7.Location = New System.Drawing.Point(305, 58)
        Me.Nbre7.Name = "Nbre7"
        Me.Nbre7.ReadOnly = True
        Me.Nbre7.Size = New System.Drawing.Size(48, 23)
        Me.Nbre7.TabIndex = 0
        Me.Nbre7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre8
        '
        Me.Nbre8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre8.Enabled = False
        Me.Nbre8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre8.ForeColor = System.Drawing.Color.Teal
        Me.Nbre8.Location = New System.Drawing.Point(305, 85)
        Me.Nbre8.Name = "Nbre8"
        Me.Nbre8.ReadOnly = True
        Me.Nbre8.Size = New System.Drawing.Size(48, 23)
        Me.Nbre8.TabIndex = 0
        Me.Nbre8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre9
        '
        Me.Nbre9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre9.Enabled = False
        Me.Nbre9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre9.ForeColor = System.Drawing.Color.Teal
        Me.Nbre9.Location = New System.Drawing.Point(397, 59)
        Me.Nbre9.Name = "Nbre9"
        Me.Nbre9.ReadOnly = True
        Me.Nbre9.Size = New System.Drawing.Size(184, 23)
        Me.Nbre9.TabIndex = 0
        Me.Nbre9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre10
        '
        Me.Nbre10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre10.Enabled = False
        Me.Nbre10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre10.ForeColor = System.Drawing.Color.Teal
        Me.Nbre10.Location = New System.Drawing.Point(396, 86)
        Me.Nbre10.Name = "Nbre10"
        Me.Nbre10.ReadOnly = True
        Me.Nbre10.Size = New System.Drawing.Size(184, 23)
        Me.Nbre10.TabIndex = 0
        Me.Nbre10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(592, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 24)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "="
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(626, 58)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(52, 52)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'ReponseOkN
        '
        Me.ReponseOkN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOkN.Enabled = False
        Me.ReponseOkN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOkN.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOkN.Location = New System.Drawing.Point(629, 59)
        Me.ReponseOkN.Name = "ReponseOkN"
        Me.ReponseOkN.ReadOnly = True
        Me.ReponseOkN.Size = New System.Drawing.Size(48, 23)
        Me.ReponseOkN.TabIndex = 0
        Me.ReponseOkN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOkD
        '
        Me.ReponseOkD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOkD.Enabled = False
        Me.ReponseOkD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOkD.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOkD.Location = New System.Drawing.Point(628, 86)
        Me.ReponseOkD.Name = "ReponseOkD"
        Me.ReponseOkD.ReadOnly = True
        Me.ReponseOkD.Size = New System.Drawing.Size(48, 23)
        Me.ReponseOkD.TabIndex = 0
        Me.ReponseOkD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TamponOkN
        '
        Me.TamponOkN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponOkN.Enabled = False
        Me.TamponOkN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOkN.ForeColor = System.Drawing.Color.Teal
        Me.TamponOkN.Location = New System.Drawing.Point(627, 126)
        Me.TamponOkN.Name = "TamponOkN"
        Me.TamponOkN.ReadOnly = True
        Me.TamponOkN.Size = New System.Drawing.Size(48, 23)
        Me.TamponOkN.TabIndex = 0
        Me.TamponOkN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TamponOkD
        '
        Me.TamponOkD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponOkD.Enabled = False
        Me.TamponOkD.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOkD.ForeColor = System.Drawing.Color.Teal
        Me.TamponOkD.Location = New System.Drawing.Point(626, 153)
        Me.TamponOkD.Name = "TamponOkD"
        Me.TamponOkD.ReadOnly = True
        Me.TamponOkD.Size = New System.Drawing.Size(48, 23)
        Me.TamponOkD.TabIndex = 0
        Me.TamponOkD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(177, 152)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(73, 70)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 10
        Me.PictureBox7.TabStop = False
        '
        'Reponse1D
        '
        Me.Reponse1D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse1D.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse1D.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse1D.Location = New System.Drawing.Point(178, 190)
        Me.Reponse1D.Multiline = True
        Me.Reponse1D.Name = "Reponse1D"
        Me.Reponse1D.Size = New System.Drawing.Size(72, 31)
        Me.Reponse1D.TabIndex = 7
        Me.Reponse1D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TamponOkN1
        '
        Me.TamponOkN1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponOkN1.Enabled = False
        Me.TamponOkN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOkN1.ForeColor = System.Drawing.Color.Teal
        Me.TamponOkN1.Location = New System.Drawing.Point(565, 126)
        Me.TamponOkN1.Name = "TamponOkN1"
        Me.TamponOkN1.ReadOnly = True
        Me.TamponOkN1.Size = New System.Drawing.Size(48, 23)
        Me.TamponOkN1.TabIndex = 0
        Me.TamponOkN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TamponOkD1
        '
        Me.TamponOkD1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponOkD1.Enabled = False
        Me.TamponOkD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOkD1.ForeColor = System.Drawing.Color.Teal
        Me.TamponOkD1.Location = New System.Drawing.Point(564, 153)
        Me.TamponOkD1.Name = "TamponOkD1"
        Me.TamponOkD1.ReadOnly = True
        Me.TamponOkD1.Size = New System.Drawing.Size(48, 23)
        Me.TamponOkD1.TabIndex = 0
        Me.TamponOkD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon7
        '
        Me.Tampon7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon7.Enabled = False
        Me.Tampon7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon7.ForeColor = System.Drawing.Color.Teal
        Me.Tampon7.Location = New System.Drawing.Point(505, 126)
        Me.Tampon7.Name = "Tampon7"
        Me.Tampon7.ReadOnly = True
        Me.Tampon7.Size = New System.Drawing.Size(48, 23)
        Me.Tampon7.TabIndex = 0
        Me.Tampon7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon5
        '
        Me.Tampon5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon5.Enabled = False
        Me.Tampon5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon5.ForeColor = System.Drawing.Color.Teal
        Me.Tampon5.Location = New System.Drawing.Point(443, 126)
        Me.Tampon5.Name = "Tampon5"
        Me.Tampon5.ReadOnly = True
        Me.Tampon5.Size = New System.Drawing.Size(48, 23)
        Me.Tampon5.TabIndex = 0
        Me.Tampon5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon8
        '
        Me.Tampon8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon8.Enabled = False
        Me.Tampon8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon8.ForeColor = System.Drawing.Color.Teal
        Me.Tampon8.Location = New System.Drawing.Point(504, 153)
        Me.Tampon8.Name = "Tampon8"
        Me.Tampon8.ReadOnly = True
        Me.Tampon8.Size = New System.Drawing.Size(48, 23)
        Me.Tampon8.TabIndex = 0
        Me.Tampon8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon6
        '
        Me.Tampon6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon6.Enabled = False
        Me.Tampon6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon6.ForeColor = System.Drawing.Color.Teal
        Me.Tampon6.Location = New System.Drawing.Point(442, 153)
        Me.Tampon6.Name = "Tampon6"
        Me.Tampon6.ReadOnly = True
        Me.Tampon6.Size = New System.Drawing.Size(48, 23)
        Me.Tampon6.TabIndex = 0
        Me.Tampon6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox8
        '
        Me.PictureBox8.Location = New System.Drawing.Point(307, 152)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(73, 70)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 10
        Me.PictureBox8.TabStop = False
        '
        'Reponse2N
        '
        Me.Reponse2N.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2N.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2N.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2N.Location = New System.Drawing.Point(308, 154)
        Me.Reponse2N.Multiline = True
        Me.Reponse2N.Name = "Reponse2N"
        Me.Reponse2N.Size = New System.Drawing.Size(72, 31)
        Me.Reponse2N.TabIndex = 6
        Me.Reponse2N.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse2D
        '
        Me.Reponse2D.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2D.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2D.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2D.Location = New System.Drawing.Point(308, 190)
        Me.Reponse2D.Multiline = True
        Me.Reponse2D.Name = "Reponse2D"
        Me.Reponse2D.Size = New System.Drawing.Size(72, 31)
        Me.Reponse2D.TabIndex = 7
        Me.Reponse2D.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Teal
        Me.TextBox3.Location = New System.Drawing.Point(255, 176)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(48, 23)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Text = "et"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'masquerSimplification
        '
        Me.masquerSimplification.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquerSimplification.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquerSimplification.Location = New System.Drawing.Point(175, 56)
        Me.masquerSimplification.Multiline = True
        Me.masquerSimplification.Name = "masquerSimplification"
        Me.masquerSimplification.Size = New System.Drawing.Size(502, 53)
        Me.masquerSimplification.TabIndex = 11
        '
        'masquerSimplification2
        '
        Me.masquerSimplification2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquerSimplification2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquerSimplification2.Location = New System.Drawing.Point(255, 152)
        Me.masquerSimplification2.Multiline = True
        Me.masquerSimplification2.Name = "masquerSimplification2"
        Me.masquerSimplification2.Size = New System.Drawing.Size(168, 70)
        Me.masquerSimplification2.TabIndex = 11
        '
        'reduire
        '
        Me.reduire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.reduire.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.reduire.Location = New System.Drawing.Point(369, 58)
        Me.reduire.Multiline = True
        Me.reduire.Name = "reduire"
        Me.reduire.Size = New System.Drawing.Size(309, 53)
        Me.reduire.TabIndex = 11
        '
        'masquerAddition
        '
        Me.masquerAddition.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquerAddition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquerAddition.Location = New System.Drawing.Point(9, 57)
        Me.masquerAddition.Multiline = True
        Me.masquerAddition.Name = "masquerAddition"
        Me.masquerAddition.Size = New System.Drawing.Size(190, 53)
        Me.masquerAddition.TabIndex = 11
        '
        'JeuxPFFraction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(684, 461)
        Me.Controls.Add(Me.masquerSimplification2)
        Me.Controls.Add(Me.masquerAddition)
        Me.Controls.Add(Me.reduire)
        Me.Controls.Add(Me.masquerSimplification)
        Me.Controls.Add(Me.masquer)
        Me.Controls.Add(Me.Reponse2D)
        Me.Controls.Add(Me.Reponse1D)
        Me.Controls.Add(Me.Reponse2N)
        Me.Controls.Add(Me.Reponse1N)
        Me.Controls.Add(Me.Nbre10)
        Me.Controls.Add(Me.Nbre8)
        Me.Controls.Add(Me.Nbre9)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Tampon6)
        Me.Controls.Add(Me.TamponOkD1)
        Me.Controls.Add(Me.Tampon8)
        Me.Controls.Add(Me.TamponOkD)
        Me.Controls.Add(Me.ReponseOkD)
        Me.Controls.Add(Me.Nbre6)
        Me.Controls.Add(Me.Nbre7)
        Me.Controls.Add(Me.Tampon5)
        Me.Controls.Add(Me.Tampon7)
        Me.Controls.Add(Me.TamponOkN1)
        Me.Controls.Add(Me.TamponOkN)
        Me.Controls.Add(Me.Nbre4)
        Me.Controls.Add(Me.ReponseOkN)
        Me.Controls.Add(Me.Nbre5)
        Me.Controls.Add(Me.Nbre3)
        Me.Controls.Add(Me.Nbre2)
        Me.Controls.Add(Me.Nbre1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.Niveau)
        Me.Controls.Add(Me.simplifier)
        Me.Controls.Add(Me.RaterReste)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.enonce)
        Me.Controls.Add(Me.BtnOperation)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Signes2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Signes1)
        Me.Controls.Add(Me.Chrono)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(700, 500)
        Me.MinimumSize = New System.Drawing.Size(700, 500)
        Me.Name = "JeuxPFFraction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les fractions"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse1N As System.Windows.Forms.TextBox
    Friend WithEvents enonce As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Niveau As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents RaterReste As System.Windows.Forms.Label
    Friend WithEvents simplifier As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Signes1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Signes2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Nbre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre2 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre3 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre4 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre5 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre6 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre7 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre8 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre9 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre10 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ReponseOkN As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOkD As System.Windows.Forms.TextBox
    Friend WithEvents TamponOkN As System.Windows.Forms.TextBox
    Friend WithEvents TamponOkD As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse1D As System.Windows.Forms.TextBox
    Friend WithEvents TamponOkN1 As System.Windows.Forms.TextBox
    Friend WithEvents TamponOkD1 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon7 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon5 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon8 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon6 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse2N As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2D As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents masquerSimplification As System.Windows.Forms.TextBox
    Friend WithEvents masquerSimplification2 As System.Windows.Forms.TextBox
    Friend WithEvents reduire As System.Windows.Forms.TextBox
    Friend WithEvents masquerAddition As System.Windows.Forms.TextBox

End Class
