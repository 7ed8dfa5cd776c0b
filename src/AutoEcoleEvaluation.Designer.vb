Partial Class AutoEcoleEvaluation
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur
    'Elle peut être modifiée à l'aide du Concepteur.  Ne la modifiez pas à l'aide de l'éditeur de code.
  <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AutoEcoleEvaluation))
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.Enonce = New System.Windows.Forms.TextBox()
        Me.ChoixCours = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Tampon1Solution = New System.Windows.Forms.TextBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Choix = New System.Windows.Forms.GroupBox()
        Me.P2 = New System.Windows.Forms.RadioButton()
        Me.P3 = New System.Windows.Forms.RadioButton()
        Me.P1 = New System.Windows.Forms.RadioButton()
        Me.Image96 = New System.Windows.Forms.PictureBox()
        Me.Image26 = New System.Windows.Forms.PictureBox()
        Me.Image95 = New System.Windows.Forms.PictureBox()
        Me.Image27 = New System.Windows.Forms.PictureBox()
        Me.Image94 = New System.Windows.Forms.PictureBox()
        Me.Image28 = New System.Windows.Forms.PictureBox()
        Me.Image93 = New System.Windows.Forms.PictureBox()
        Me.Image29 = New System.Windows.Forms.PictureBox()
        Me.Image92 = New System.Windows.Forms.PictureBox()
        Me.Image30 = New System.Windows.Forms.PictureBox()
        Me.Image91 = New System.Windows.Forms.PictureBox()
        Me.Image31 = New System.Windows.Forms.PictureBox()
        Me.Image90 = New System.Windows.Forms.PictureBox()
        Me.Image32 = New System.Windows.Forms.PictureBox()
        Me.Image89 = New System.Windows.Forms.PictureBox()
        Me.Image33 = New System.Windows.Forms.PictureBox()
        Me.Image88 = New System.Windows.Forms.PictureBox()
        Me.Image34 = New System.Windows.Forms.PictureBox()
        Me.Image87 = New System.Windows.Forms.PictureBox()
        Me.Image35 = New System.Windows.Forms.PictureBox()
        Me.Image86 = New System.Windows.Forms.PictureBox()
        Me.Image36 = New System.Windows.Forms.PictureBox()
        Me.Image85 = New System.Windows.Forms.PictureBox()
        Me.Image37 = New System.Windows.Forms.PictureBox()
        Me.Image84 = New System.Windows.Forms.PictureBox()
        Me.Image38 = New System.Windows.Forms.PictureBox()
        Me.Image83 = New System.Windows.Forms.PictureBox()
        Me.Image39 = New System.Windows.Forms.PictureBox()
        Me.Image82 = New System.Windows.Forms.PictureBox()
        Me.Image40 = New System.Windows.Forms.PictureBox()
        Me.Image81 = New System.Windows.Forms.PictureBox()
        Me.Image41 = New System.Windows.Forms.PictureBox()
        Me.Image80 = New System.Windows.Forms.PictureBox()
        Me.Image42 = New System.Windows.Forms.PictureBox()
        Me.Image79 = New System.Windows.Forms.PictureBox()
        Me.Image43 = New System.Windows.Forms.PictureBox()
        Me.Image78 = New System.Windows.Forms.PictureBox()
        Me.Image44 = New System.Windows.Forms.PictureBox()
        Me.Image77 = New System.Windows.Forms.PictureBox()
        Me.Image45 = New System.Windows.Forms.PictureBox()
        Me.Image76 = New System.Windows.Forms.PictureBox()
        Me.Image46 = New System.Windows.Forms.PictureBox()
        Me.Image75 = New System.Windows.Forms.PictureBox()
        Me.Image47 = New System.Windows.Forms.PictureBox()
        Me.Image74 = New System.Windows.Forms.PictureBox()
        Me.Image48 = New System.Windows.Forms.PictureBox()
        Me.Image73 = New System.Windows.Forms.PictureBox()
        Me.Image49 = New System.Windows.Forms.PictureBox()
        Me.Image72 = New System.Windows.Forms.PictureBox()
        Me.Image50 = New System.Windows.Forms.PictureBox()
        Me.Image71 = New System.Windows.Forms.PictureBox()
        Me.Image51 = New System.Windows.Forms.PictureBox()
        Me.Image70 = New System.Windows.Forms.PictureBox()
        Me.Image52 = New System.Windows.Forms.PictureBox()
        Me.Image69 = New System.Windows.Forms.PictureBox()
        Me.Image53 = New System.Windows.Forms.PictureBox()
        Me.Image68 = New System.Windows.Forms.PictureBox()
        Me.Image54 = New System.Windows.Forms.PictureBox()
        Me.Image67 = New System.Windows.Forms.PictureBox()
        Me.Image55 = New System.Windows.Forms.PictureBox()
        Me.Image66 = New System.Windows.Forms.PictureBox()
        Me.Image56 = New System.Windows.Forms.PictureBox()
        Me.Image65 = New System.Windows.Forms.PictureBox()
        Me.Image57 = New System.Windows.Forms.PictureBox()
        Me.Image58 = New System.Windows.Forms.PictureBox()
        Me.Image64 = New System.Windows.Forms.PictureBox()
        Me.Image59 = New System.Windows.Forms.PictureBox()
        Me.Image63 = New System.Windows.Forms.PictureBox()
        Me.Image60 = New System.Windows.Forms.PictureBox()
        Me.Image62 = New System.Windows.Forms.PictureBox()
        Me.Image61 = New System.Windows.Forms.PictureBox()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.Tampon2Solution = New System.Windows.Forms.TextBox()
        Me.masquer = New System.Windows.Forms.TextBox()
        Me.Image3 = New System.Windows.Forms.PictureBox()
        Me.Image4 = New System.Windows.Forms.PictureBox()
        Me.Image5 = New System.Windows.Forms.PictureBox()
        Me.Image6 = New System.Windows.Forms.PictureBox()
        Me.Image7 = New System.Windows.Forms.PictureBox()
        Me.Image8 = New System.Windows.Forms.PictureBox()
        Me.Image9 = New System.Windows.Forms.PictureBox()
        Me.Image10 = New System.Windows.Forms.PictureBox()
        Me.Image11 = New System.Windows.Forms.PictureBox()
        Me.Image12 = New System.Windows.Forms.PictureBox()
        Me.Image13 = New System.Windows.Forms.PictureBox()
        Me.Image14 = New System.Windows.Forms.PictureBox()
        Me.Image15 = New System.Windows.Forms.PictureBox()
        Me.Image16 = New System.Windows.Forms.PictureBox()
        Me.Image17 = New System.Windows.Forms.PictureBox()
        Me.Image18 = New System.Windows.Forms.PictureBox()
        Me.Image19 = New System.Windows.Forms.PictureBox()
        Me.Image20 = New System.Windows.Forms.PictureBox()
        Me.Image21 = New System.Windows.Forms.PictureBox()
        Me.Image22 = New System.Windows.Forms.PictureBox()
        Me.Image23 = New System.Windows.Forms.PictureBox()
        Me.Image24 = New System.Windows.Forms.PictureBox()
        Me.Image25 = New System.Windows.Forms.PictureBox()
        Me.Image97 = New System.Windows.Forms.PictureBox()
        Me.Image98 = New System.Windows.Forms.PictureBox()
        Me.Image99 = New System.Windows.Forms.PictureBox()
        Me.Image100 = New System.Windows.Forms.PictureBox()
        Me.Image101 = New System.Windows.Forms.PictureBox()
        Me.Image102 = New System.Windows.Forms.PictureBox()
        Me.Image103 = New System.Windows.Forms.PictureBox()
        Me.Image104 = New System.Windows.Forms.PictureBox()
        Me.Image105 = New System.Windows.Forms.PictureBox()
        Me.Image106 = New System.Windows.Forms.PictureBox()
        Me.Image107 = New System.Windows.Forms.PictureBox()
        Me.Image108 = New System.Windows.Forms.PictureBox()
        Me.Image109 = New System.Windows.Forms.PictureBox()
        Me.Image110 = New System.Windows.Forms.PictureBox()
        Me.Image111 = New System.Windows.Forms.PictureBox()
        Me.Image112 = New System.Windows.Forms.PictureBox()
        Me.Image113 = New System.Windows.Forms.PictureBox()
        Me.Image114 = New System.Windows.Forms.PictureBox()
        Me.Image115 = New System.Windows.Forms.PictureBox()
        Me.Image116 = New System.Windows.Forms.PictureBox()
        Me.Image117 = New System.Windows.Forms.PictureBox()
        Me.Image118 = New System.Windows.Forms.PictureBox()
        Me.Image119 = New System.Windows.Forms.PictureBox()
        Me.Image120 = New System.Windows.Forms.PictureBox()
        Me.Image121 = New System.Windows.Forms.PictureBox()
        Me.Image122 = New System.Windows.Forms.PictureBox()
        Me.Image123 = New System.Windows.Forms.PictureBox()
        Me.Image124 = New System.Windows.Forms.PictureBox()
        Me.Image125 = New System.Windows.Forms.PictureBox()
        Me.gains = New System.Windows.Forms.TextBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Choix.SuspendLayout()
        CType(Me.Image96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image103, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image104, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image105, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image106, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image107, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image108, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image109, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image116, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image117, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image118, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image119, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image121, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image122, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image124, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image125, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(200, 388)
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
        Me.BtnOperation.Location = New System.Drawing.Point(22, 388)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(134, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Question"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(654, 345)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(191, 24)
        Me.TexteRater.TabIndex = 8
        Me.TexteRater.Text = "Maasa, tu as fait fort !!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(650, 345)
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
        Me.Chrono.Location = New System.Drawing.Point(701, 15)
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
        Me.TempsFini.Location = New System.Drawing.Point(627, 345)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'Enonce
        '
        Me.Enonce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Enonce.Enabled = False
        Me.Enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.Teal
        Me.Enonce.Location = New System.Drawing.Point(305, 69)
        Me.Enonce.Multiline = True
        Me.Enonce.Name = "Enonce"
        Me.Enonce.ReadOnly = True
        Me.Enonce.Size = New System.Drawing.Size(567, 71)
        Me.Enonce.TabIndex = 0
        Me.Enonce.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChoixCours
        '
        Me.ChoixCours.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixCours.ForeColor = System.Drawing.Color.Fuchsia
        Me.ChoixCours.FormattingEnabled = True
        Me.ChoixCours.Location = New System.Drawing.Point(326, 12)
        Me.ChoixCours.Name = "ChoixCours"
        Me.ChoixCours.Size = New System.Drawing.Size(356, 28)
        Me.ChoixCours.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Teal
        Me.Label9.Location = New System.Drawing.Point(22, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(278, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Contenu de la formation :"
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(444, 308)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(444, 308)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
        '
        'Tampon1Solution
        '
        Me.Tampon1Solution.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Solution.Enabled = False
        Me.Tampon1Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Solution.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1Solution.Location = New System.Drawing.Point(773, 308)
        Me.Tampon1Solution.Name = "Tampon1Solution"
        Me.Tampon1Solution.ReadOnly = True
        Me.Tampon1Solution.Size = New System.Drawing.Size(99, 23)
        Me.Tampon1Solution.TabIndex = 1
        Me.Tampon1Solution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Image1
        '
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(8, 69)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(291, 254)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image1.TabIndex = 10
        Me.Image1.TabStop = False
        '
        'Choix
        '
        Me.Choix.Controls.Add(Me.P2)
        Me.Choix.Controls.Add(Me.P3)
        Me.Choix.Controls.Add(Me.P1)
        Me.Choix.Font = New System.Drawing.Font("Segoe Script", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Choix.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Choix.Location = New System.Drawing.Point(305, 146)
        Me.Choix.Name = "Choix"
        Me.Choix.Size = New System.Drawing.Size(567, 143)
        Me.Choix.TabIndex = 19
        Me.Choix.TabStop = False
        Me.Choix.Text = "Quelle est ta réponse"
        '
        'P2
        '
        Me.P2.AutoSize = True
        Me.P2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.P2.Location = New System.Drawing.Point(19, 68)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(50, 28)
        Me.P2.TabIndex = 0
        Me.P2.TabStop = True
        Me.P2.Text = "b) "
        Me.P2.UseVisualStyleBackColor = True
        '
        'P3
        '
        Me.P3.AutoSize = True
        Me.P3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P3.ForeColor = System.Drawing.Color.Blue
        Me.P3.Location = New System.Drawing.Point(19, 101)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(49, 28)
        Me.P3.TabIndex = 0
        Me.P3.TabStop = True
        Me.P3.Text = "c) "
        Me.P3.UseVisualStyleBackColor = True
        '
        'P1
        '
        Me.P1.AutoSize = True
        Me.P1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P1.ForeColor = System.Drawing.Color.Fuchsia
        Me.P1.Location = New System.Drawing.Point(19, 35)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(49, 28)
        Me.P1.TabIndex = 0
        Me.P1.TabStop = True
        Me.P1.Text = "a) "
        Me.P1.UseVisualStyleBackColor = True
        '
        'Image96
        '
        Me.Image96.Image = CType(resources.GetObject("Image96.Image"), System.Drawing.Image)
        Me.Image96.Location = New System.Drawing.Point(8, 69)
        Me.Image96.Name = "Image96"
        Me.Image96.Size = New System.Drawing.Size(291, 254)
        Me.Image96.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image96.TabIndex = 22
        Me.Image96.TabStop = False
        '
        'Image26
        '
        Me.Image26.Image = CType(resources.GetObject("Image26.Image"), System.Drawing.Image)
        Me.Image26.Location = New System.Drawing.Point(8, 69)
        Me.Image26.Name = "Image26"
        Me.Image26.Size = New System.Drawing.Size(291, 254)
        Me.Image26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image26.TabIndex = 10
        Me.Image26.TabStop = False
        '
        'Image95
        '
        Me.Image95.Image = CType(resources.GetObject("Image95.Image"), System.Drawing.Image)
        Me.Image95.Location = New System.Drawing.Point(8, 69)
        Me.Image95.Name = "Image95"
        Me.Image95.Size = New System.Drawing.Size(291, 254)
        Me.Image95.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image95.TabIndex = 22
        Me.Image95.TabStop = False
        '
        'Image27
        '
        Me.Image27.Image = CType(resources.GetObject("Image27.Image"), System.Drawing.Image)
        Me.Image27.Location = New System.Drawing.Point(8, 69)
        Me.Image27.Name = "Image27"
        Me.Image27.Size = New System.Drawing.Size(291, 254)
        Me.Image27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image27.TabIndex = 10
        Me.Image27.TabStop = False
        '
        'Image94
        '
        Me.Image94.Image = CType(resources.GetObject("Image94.Image"), System.Drawing.Image)
        Me.Image94.Location = New System.Drawing.Point(8, 69)
        Me.Image94.Name = "Image94"
        Me.Image94.Size = New System.Drawing.Size(291, 254)
        Me.Image94.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image94.TabIndex = 22
        Me.Image94.TabStop = False
        '
        'Image28
        '
        Me.Image28.Image = CType(resources.GetObject("Image28.Image"), System.Drawing.Image)
        Me.Image28.Location = New System.Drawing.Point(8, 69)
        Me.Image28.Name = "Image28"
        Me.Image28.Size = New System.Drawing.Size(291, 254)
        Me.Image28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image28.TabIndex = 10
        Me.Image28.TabStop = False
        '
        'Image93
        '
        Me.Image93.Image = CType(resources.GetObject("Image93.Image"), System.Drawing.Image)
        Me.Image93.Location = New System.Drawing.Point(8, 69)
        Me.Image93.Name = "Image93"
        Me.Image93.Size = New System.Drawing.Size(291, 254)
        Me.Image93.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image93.TabIndex = 22
        Me.Image93.TabStop = False
        '
        'Image29
        '
        Me.Image29.Image = CType(resources.GetObject("Image29.Image"), System.Drawing.Image)
        Me.Image29.Location = New System.Drawing.Point(8, 69)
        Me.Image29.Name = "Image29"
        Me.Image29.Size = New System.Drawing.Size(291, 254)
        Me.Image29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image29.TabIndex = 10
        Me.Image29.TabStop = False
        '
        'Image92
        '
        Me.Image92.Image = CType(resources.GetObject("Image92.Image"), System.Drawing.Image)
        Me.Image92.Location = New System.Drawing.Point(8, 69)
        Me.Image92.Name = "Image92"
        Me.Image92.Size = New System.Drawing.Size(291, 254)
        Me.Image92.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image92.TabIndex = 22
        Me.Image92.TabStop = False
        '
        'Image30
        '
        Me.Image30.Image = CType(resources.GetObject("Image30.Image"), System.Drawing.Image)
        Me.Image30.Location = New System.Drawing.Point(8, 69)
        Me.Image30.Name = "Image30"
        Me.Image30.Size = New System.Drawing.Size(291, 254)
        Me.Image30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image30.TabIndex = 10
        Me.Image30.TabStop = False
        '
        'Image91
        '
        Me.Image91.Image = CType(resources.GetObject("Image91.Image"), System.Drawing.Image)
        Me.Image91.Location = New System.Drawing.Point(8, 69)
        Me.Image91.Name = "Image91"
        Me.Image91.Size = New System.Drawing.Size(291, 254)
        Me.Image91.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image91.TabIndex = 22
        Me.Image91.TabStop = False
        '
        'Image31
        '
        Me.Image31.Image = CType(resources.GetObject("Image31.Image"), System.Drawing.Image)
        Me.Image31.Location = New System.Drawing.Point(8, 69)
        Me.Image31.Name = "Image31"
        Me.Image31.Size = New System.Drawing.Size(291, 254)
        Me.Image31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image31.TabIndex = 10
        Me.Image31.TabStop = False
        '
        'Image90
        '
        Me.Image90.Image = CType(resources.GetObject("Image90.Image"), System.Drawing.Image)
        Me.Image90.Location = New System.Drawing.Point(8, 69)
        Me.Image90.Name = "Image90"
        Me.Image90.Size = New System.Drawing.Size(291, 254)
        Me.Image90.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image90.TabIndex = 22
        Me.Image90.TabStop = False
        '
        'Image32
        '
        Me.Image32.Image = CType(resources.GetObject("Image32.Image"), System.Drawing.Image)
        Me.Image32.Location = New System.Drawing.Point(8, 69)
        Me.Image32.Name = "Image32"
        Me.Image32.Size = New System.Drawing.Size(291, 254)
        Me.Image32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image32.TabIndex = 10
        Me.Image32.TabStop = False
        '
        'Image89
        '
        Me.Image89.Image = CType(resources.GetObject("Image89.Image"), System.Drawing.Image)
        Me.Image89.Location = New System.Drawing.Point(8, 69)
        Me.Image89.Name = "Image89"
        Me.Image89.Size = New System.Drawing.Size(291, 254)
        Me.Image89.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image89.TabIndex = 22
        Me.Image89.TabStop = False
        '
        'Image33
        '
        Me.Image33.Image = CType(resources.GetObject("Image33.Image"), System.Drawing.Image)
        Me.Image33.Location = New System.Drawing.Point(8, 69)
        Me.Image33.Name = "Image33"
        Me.Image33.Size = New System.Drawing.Size(291, 254)
        Me.Image33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image33.TabIndex = 10
        Me.Image33.TabStop = False
        '
        'Image88
        '
        Me.Image88.Image = CType(resources.GetObject("Image88.Image"), System.Drawing.Image)
        Me.Image88.Location = New System.Drawing.Point(8, 69)
        Me.Image88.Name = "Image88"
        Me.Image88.Size = New System.Drawing.Size(291, 254)
        Me.Image88.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image88.TabIndex = 22
        Me.Image88.TabStop = False
        '
        'Image34
        '
        Me.Image34.Image = CType(resources.GetObject("Image34.Image"), System.Drawing.Image)
        Me.Image34.Location = New System.Drawing.Point(8, 69)
        Me.Image34.Name = "Image34"
        Me.Image34.Size = New System.Drawing.Size(291, 254)
        Me.Image34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image34.TabIndex = 10
        Me.Image34.TabStop = False
        '
        'Image87
        '
        Me.Image87.Image = CType(resources.GetObject("Image87.Image"), System.Drawing.Image)
        Me.Image87.Location = New System.Drawing.Point(8, 69)
        Me.Image87.Name = "Image87"
        Me.Image87.Size = New System.Drawing.Size(291, 254)
        Me.Image87.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image87.TabIndex = 22
        Me.Image87.TabStop = False
        '
        'Image35
        '
        Me.Image35.Image = CType(resources.GetObject("Image35.Image"), System.Drawing.Image)
        Me.Image35.Location = New System.Drawing.Point(8, 69)
        Me.Image35.Name = "Image35"
        Me.Image35.Size = New System.Drawing.Size(291, 254)
        Me.Image35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image35.TabIndex = 10
        Me.Image35.TabStop = False
        '
        'Image86
        '
        Me.Image86.Image = CType(resources.GetObject("Image86.Image"), System.Drawing.Image)
        Me.Image86.Location = New System.Drawing.Point(8, 69)
        Me.Image86.Name = "Image86"
        Me.Image86.Size = New System.Drawing.Size(291, 254)
        Me.Image86.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image86.TabIndex = 22
        Me.Image86.TabStop = False
        '
        'Image36
        '
        Me.Image36.Image = CType(resources.GetObject("Image36.Image"), System.Drawing.Image)
        Me.Image36.Location = New System.Drawing.Point(8, 69)
        Me.Image36.Name = "Image36"
        Me.Image36.Size = New System.Drawing.Size(291, 254)
        Me.Image36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image36.TabIndex = 10
        Me.Image36.TabStop = False
        '
        'Image85
        '
        Me.Image85.Image = CType(resources.GetObject("Image85.Image"), System.Drawing.Image)
        Me.Image85.Location = New System.Drawing.Point(8, 69)
        Me.Image85.Name = "Image85"
        Me.Image85.Size = New System.Drawing.Size(291, 254)
        Me.Image85.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image85.TabIndex = 22
        Me.Image85.TabStop = False
        '
        'Image37
        '
        Me.Image37.Image = CType(resources.GetObject("Image37.Image"), System.Drawing.Image)
        Me.Image37.Location = New System.Drawing.Point(8, 69)
        Me.Image37.Name = "Image37"
        Me.Image37.Size = New System.Drawing.Size(291, 254)
        Me.Image37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image37.TabIndex = 10
        Me.Image37.TabStop = False
        '
        'Image84
        '
        Me.Image84.Image = CType(resources.GetObject("Image84.Image"), System.Drawing.Image)
        Me.Image84.Location = New System.Drawing.Point(8, 69)
        Me.Image84.Name = "Image84"
        Me.Image84.Size = New System.Drawing.Size(291, 254)
        Me.Image84.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image84.TabIndex = 22
        Me.Image84.TabStop = False
        '
        'Image38
        '
        Me.Image38.Image = CType(resources.GetObject("Image38.Image"), System.Drawing.Image)
        Me.Image38.Location = New System.Drawing.Point(8, 69)
        Me.Image38.Name = "Image38"
        Me.Image38.Size = New System.Drawing.Size(291, 254)
        Me.Image38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image38.TabIndex = 10
        Me.Image38.TabStop = False
        '
        'Image83
        '
        Me.Image83.Image = CType(resources.GetObject("Image83.Image"), System.Drawing.Image)
        Me.Image83.Location = New System.Drawing.Point(8, 69)
        Me.Image83.Name = "Image83"
        Me.Image83.Size = New System.Drawing.Size(291, 254)
        Me.Image83.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image83.TabIndex = 22
        Me.Image83.TabStop = False
        '
        'Image39
        '
        Me.Image39.Image = CType(resources.GetObject("Image39.Image"), System.Drawing.Image)
        Me.Image39.Location = New System.Drawing.Point(8, 69)
        Me.Image39.Name = "Image39"
        Me.Image39.Size = New System.Drawing.Size(291, 254)
        Me.Image39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image39.TabIndex = 10
        Me.Image39.TabStop = False
        '
        'Image82
        '
        Me.Image82.Image = CType(resources.GetObject("Image82.Image"), System.Drawing.Image)
        Me.Image82.Location = New System.Drawing.Point(8, 69)
        Me.Image82.Name = "Image82"
        Me.Image82.Size = New System.Drawing.Size(291, 254)
        Me.Image82.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image82.TabIndex = 22
        Me.Image82.TabStop = False
        '
        'Image40
        '
        Me.Image40.Image = CType(resources.GetObject("Image40.Image"), System.Drawing.Image)
        Me.Image40.Location = New System.Drawing.Point(8, 69)
        Me.Image40.Name = "Image40"
        Me.Image40.Size = New System.Drawing.Size(291, 254)
        Me.Image40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image40.TabIndex = 10
        Me.Image40.TabStop = False
        '
        'Image81
        '
        Me.Image81.Image = CType(resources.GetObject("Image81.Image"), System.Drawing.Image)
        Me.Image81.Location = New System.Drawing.Point(8, 69)
        Me.Image81.Name = "Image81"
        Me.Image81.Size = New System.Drawing.Size(291, 254)
        Me.Image81.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image81.TabIndex = 22
        Me.Image81.TabStop = False
        '
        'Image41
        '
        Me.Image41.Image = CType(resources.GetObject("Image41.Image"), System.Drawing.Image)
        Me.Image41.Location = New System.Drawing.Point(8, 69)
        Me.Image41.Name = "Image41"
        Me.Image41.Size = New System.Drawing.Size(291, 254)
        Me.Image41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image41.TabIndex = 10
        Me.Image41.TabStop = False
        '
        'Image80
        '
        Me.Image80.Image = CType(resources.GetObject("Image80.Image"), System.Drawing.Image)
        Me.Image80.Location = New System.Drawing.Point(8, 69)
        Me.Image80.Name = "Image80"
        Me.Image80.Size = New System.Drawing.Size(291, 254)
        Me.Image80.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image80.TabIndex = 22
        Me.Image80.TabStop = False
        '
        'Image42
        '
        Me.Image42.Image = CType(resources.GetObject("Image42.Image"), System.Drawing.Image)
        Me.Image42.Location = New System.Drawing.Point(8, 69)
        Me.Image42.Name = "Image42"
        Me.Image42.Size = New System.Drawing.Size(291, 254)
        Me.Image42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image42.TabIndex = 10
        Me.Image42.TabStop = False
        '
        'Image79
        '
        Me.Image79.Image = CType(resources.GetObject("Image79.Image"), System.Drawing.Image)
        Me.Image79.Location = New System.Drawing.Point(8, 69)
        Me.Image79.Name = "Image79"
        Me.Image79.Size = New System.Drawing.Size(291, 254)
        Me.Image79.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image79.TabIndex = 22
        Me.Image79.TabStop = False
        '
        'Image43
        '
        Me.Image43.Image = CType(resources.GetObject("Image43.Image"), System.Drawing.Image)
        Me.Image43.Location = New System.Drawing.Point(8, 69)
        Me.Image43.Name = "Image43"
        Me.Image43.Size = New System.Drawing.Size(291, 254)
        Me.Image43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image43.TabIndex = 10
        Me.Image43.TabStop = False
        '
        'Image78
        '
        Me.Image78.Image = CType(resources.GetObject("Image78.Image"), System.Drawing.Image)
        Me.Image78.Location = New System.Drawing.Point(8, 69)
        Me.Image78.Name = "Image78"
        Me.Image78.Size = New System.Drawing.Size(291, 254)
        Me.Image78.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image78.TabIndex = 22
        Me.Image78.TabStop = False
        '
        'Image44
        '
        Me.Image44.Image = CType(resources.GetObject("Image44.Image"), System.Drawing.Image)
        Me.Image44.Location = New System.Drawing.Point(8, 69)
        Me.Image44.Name = "Image44"
        Me.Image44.Size = New System.Drawing.Size(291, 254)
        Me.Image44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image44.TabIndex = 10
        Me.Image44.TabStop = False
        '
        'Image77
        '
        Me.Image77.Image = CType(resources.GetObject("Image77.Image"), System.Drawing.Image)
        Me.Image77.Location = New System.Drawing.Point(8, 69)
        Me.Image77.Name = "Image77"
        Me.Image77.Size = New System.Drawing.Size(291, 254)
        Me.Image77.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image77.TabIndex = 22
        Me.Image77.TabStop = False
        '
        'Image45
        '
        Me.Image45.Image = CType(resources.GetObject("Image45.Image"), System.Drawing.Image)
        Me.Image45.Location = New System.Drawing.Point(8, 69)
        Me.Image45.Name = "Image45"
        Me.Image45.Size = New System.Drawing.Size(291, 254)
        Me.Image45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image45.TabIndex = 10
        Me.Image45.TabStop = False
        '
        'Image76
        '
        Me.Image76.Image = CType(resources.GetObject("Image76.Image"), System.Drawing.Image)
        Me.Image76.Location = New System.Drawing.Point(8, 69)
        Me.Image76.Name = "Image76"
        Me.Image76.Size = New System.Drawing.Size(291, 254)
        Me.Image76.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image76.TabIndex = 22
        Me.Image76.TabStop = False
        '
        'Image46
        '
        Me.Image46.Image = CType(resources.GetObject("Image46.Image"), System.Drawing.Image)
        Me.Image46.Location = New System.Drawing.Point(8, 69)
        Me.Image46.Name = "Image46"
        Me.Image46.Size = New System.Drawing.Size(291, 254)
        Me.Image46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image46.TabIndex = 10
        Me.Image46.TabStop = False
        '
        'Image75
        '
        Me.Image75.Image = CType(resources.GetObject("Image75.Image"), System.Drawing.Image)
        Me.Image75.Location = New System.Drawing.Point(8, 69)
        Me.Image75.Name = "Image75"
        Me.Image75.Size = New System.Drawing.Size(291, 254)
        Me.Image75.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image75.TabIndex = 22
        Me.Image75.TabStop = False
        '
        'Image47
        '
        Me.Image47.Image = CType(resources.GetObject("Image47.Image"), System.Drawing.Image)
        Me.Image47.Location = New System.Drawing.Point(8, 69)
        Me.Image47.Name = "Image47"
        Me.Image47.Size = New System.Drawing.Size(291, 254)
        Me.Image47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image47.TabIndex = 10
        Me.Image47.TabStop = False
        '
        'Image74
        '
        Me.Image74.Image = CType(resources.GetObject("Image74.Image"), System.Drawing.Image)
        Me.Image74.Location = New System.Drawing.Point(8, 69)
        Me.Image74.Name = "Image74"
        Me.Image74.Size = New System.Drawing.Size(291, 254)
        Me.Image74.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image74.TabIndex = 22
        Me.Image74.TabStop = False
        '
        'Image48
        '
        Me.Image48.Image = CType(resources.GetObject("Image48.Image"), System.Drawing.Image)
        Me.Image48.Location = New System.Drawing.Point(8, 69)
        Me.Image48.Name = "Image48"
        Me.Image48.Size = New System.Drawing.Size(291, 254)
        Me.Image48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image48.TabIndex = 10
        Me.Image48.TabStop = False
        '
        'Image73
        '
        Me.Image73.Image = CType(resources.GetObject("Image73.Image"), System.Drawing.Image)
        Me.Image73.Location = New System.Drawing.Point(8, 69)
        Me.Image73.Name = "Image73"
        Me.Image73.Size = New System.Drawing.Size(291, 254)
        Me.Image73.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image73.TabIndex = 22
        Me.Image73.TabStop = False
        '
        'Image49
        '
        Me.Image49.Image = CType(resources.GetObject("Image49.Image"), System.Drawing.Image)
        Me.Image49.Location = New System.Drawing.Point(8, 69)
        Me.Image49.Name = "Image49"
        Me.Image49.Size = New System.Drawing.Size(291, 254)
        Me.Image49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image49.TabIndex = 10
        Me.Image49.TabStop = False
        '
        'Image72
        '
        Me.Image72.Image = CType(resources.GetObject("Image72.Image"), System.Drawing.Image)
        Me.Image72.Location = New System.Drawing.Point(8, 69)
        Me.Image72.Name = "Image72"
        Me.Image72.Size = New System.Drawing.Size(291, 254)
        Me.Image72.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image72.TabIndex = 22
        Me.Image72.TabStop = False
        '
        'Image50
        '
        Me.Image50.Image = CType(resources.GetObject("Image50.Image"), System.Drawing.Image)
        Me.Image50.Location = New System.Drawing.Point(8, 69)
        Me.Image50.Name = "Image50"
        Me.Image50.Size = New System.Drawing.Size(291, 254)
        Me.Image50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image50.TabIndex = 10
        Me.Image50.TabStop = False
        '
        'Image71
        '
        Me.Image71.Image = CType(resources.GetObject("Image71.Image"), System.Drawing.Image)
        Me.Image71.Location = New System.Drawing.Point(8, 69)
        Me.Image71.Name = "Image71"
        Me.Image71.Size = New System.Drawing.Size(291, 254)
        Me.Image71.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image71.TabIndex = 22
        Me.Image71.TabStop = False
        '
        'Image51
        '
        Me.Image51.Image = CType(resources.GetObject("Image51.Image"), System.Drawing.Image)
        Me.Image51.Location = New System.Drawing.Point(8, 69)
        Me.Image51.Name = "Image51"
        Me.Image51.Size = New System.Drawing.Size(291, 254)
        Me.Image51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image51.TabIndex = 10
        Me.Image51.TabStop = False
        '
        'Image70
        '
        Me.Image70.Image = CType(resources.GetObject("Image70.Image"), System.Drawing.Image)
        Me.Image70.Location = New System.Drawing.Point(8, 69)
        Me.Image70.Name = "Image70"
        Me.Image70.Size = New System.Drawing.Size(291, 254)
        Me.Image70.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image70.TabIndex = 22
        Me.Image70.TabStop = False
        '
        'Image52
        '
        Me.Image52.Image = CType(resources.GetObject("Image52.Image"), System.Drawing.Image)
        Me.Image52.Location = New System.Drawing.Point(8, 69)
        Me.Image52.Name = "Image52"
        Me.Image52.Size = New System.Drawing.Size(291, 254)
        Me.Image52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image52.TabIndex = 10
        Me.Image52.TabStop = False
        '
        'Image69
        '
        Me.Image69.Image = CType(resources.GetObject("Image69.Image"), System.Drawing.Image)
        Me.Image69.Location = New System.Drawing.Point(8, 69)
        Me.Image69.Name = "Image69"
        Me.Image69.Size = New System.Drawing.Size(291, 254)
        Me.Image69.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image69.TabIndex = 22
        Me.Image69.TabStop = False
        '
        'Image53
        '
        Me.Image53.Image = CType(resources.GetObject("Image53.Image"), System.Drawing.Image)
        Me.Image53.Location = New System.Drawing.Point(8, 69)
        Me.Image53.Name = "Image53"
        Me.Image53.Size = New System.Drawing.Size(291, 254)
        Me.Image53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image53.TabIndex = 10
        Me.Image53.TabStop = False
        '
        'Image68
        '
        Me.Image68.Image = CType(resources.GetObject("Image68.Image"), System.Drawing.Image)
        Me.Image68.Location = New System.Drawing.Point(8, 69)
        Me.Image68.Name = "Image68"
        Me.Image68.Size = New System.Drawing.Size(291, 254)
        Me.Image68.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image68.TabIndex = 22
        Me.Image68.TabStop = False
        '
        'Image54
        '
        Me.Image54.Image = CType(resources.GetObject("Image54.Image"), System.Drawing.Image)
        Me.Image54.Location = New System.Drawing.Point(8, 69)
        Me.Image54.Name = "Image54"
        Me.Image54.Size = New System.Drawing.Size(291, 254)
        Me.Image54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image54.TabIndex = 10
        Me.Image54.TabStop = False
        '
        'Image67
        '
        Me.Image67.Image = CType(resources.GetObject("Image67.Image"), System.Drawing.Image)
        Me.Image67.Location = New System.Drawing.Point(8, 69)
        Me.Image67.Name = "Image67"
        Me.Image67.Size = New System.Drawing.Size(291, 254)
        Me.Image67.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image67.TabIndex = 13
        Me.Image67.TabStop = False
        '
        'Image55
        '
        Me.Image55.Image = CType(resources.GetObject("Image55.Image"), System.Drawing.Image)
        Me.Image55.Location = New System.Drawing.Point(8, 69)
        Me.Image55.Name = "Image55"
        Me.Image55.Size = New System.Drawing.Size(291, 254)
        Me.Image55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image55.TabIndex = 10
        Me.Image55.TabStop = False
        '
        'Image66
        '
        Me.Image66.Image = CType(resources.GetObject("Image66.Image"), System.Drawing.Image)
        Me.Image66.Location = New System.Drawing.Point(8, 69)
        Me.Image66.Name = "Image66"
        Me.Image66.Size = New System.Drawing.Size(291, 254)
        Me.Image66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image66.TabIndex = 12
        Me.Image66.TabStop = False
        '
        'Image56
        '
        Me.Image56.Image = CType(resources.GetObject("Image56.Image"), System.Drawing.Image)
        Me.Image56.Location = New System.Drawing.Point(8, 69)
        Me.Image56.Name = "Image56"
        Me.Image56.Size = New System.Drawing.Size(291, 254)
        Me.Image56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image56.TabIndex = 10
        Me.Image56.TabStop = False
        '
        'Image65
        '
        Me.Image65.Image = CType(resources.GetObject("Image65.Image"), System.Drawing.Image)
        Me.Image65.Location = New System.Drawing.Point(8, 69)
        Me.Image65.Name = "Image65"
        Me.Image65.Size = New System.Drawing.Size(291, 254)
        Me.Image65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image65.TabIndex = 11
        Me.Image65.TabStop = False
        '
        'Image57
        '
        Me.Image57.Image = CType(resources.GetObject("Image57.Image"), System.Drawing.Image)
        Me.Image57.Location = New System.Drawing.Point(8, 69)
        Me.Image57.Name = "Image57"
        Me.Image57.Size = New System.Drawing.Size(291, 254)
        Me.Image57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image57.TabIndex = 10
        Me.Image57.TabStop = False
        '
        'Image58
        '
        Me.Image58.Image = CType(resources.GetObject("Image58.Image"), System.Drawing.Image)
        Me.Image58.Location = New System.Drawing.Point(8, 69)
        Me.Image58.Name = "Image58"
        Me.Image58.Size = New System.Drawing.Size(291, 254)
        Me.Image58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image58.TabIndex = 10
        Me.Image58.TabStop = False
        '
        'Image64
        '
        Me.Image64.Image = CType(resources.GetObject("Image64.Image"), System.Drawing.Image)
        Me.Image64.Location = New System.Drawing.Point(8, 69)
        Me.Image64.Name = "Image64"
        Me.Image64.Size = New System.Drawing.Size(291, 254)
        Me.Image64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image64.TabIndex = 10
        Me.Image64.TabStop = False
        '
        'Image59
        '
        Me.Image59.Image = CType(resources.GetObject("Image59.Image"), System.Drawing.Image)
        Me.Image59.Location = New System.Drawing.Point(8, 69)
        Me.Image59.Name = "Image59"
        Me.Image59.Size = New System.Drawing.Size(291, 254)
        Me.Image59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image59.TabIndex = 10
        Me.Image59.TabStop = False
        '
        'Image63
        '
        Me.Image63.Image = CType(resources.GetObject("Image63.Image"), System.Drawing.Image)
        Me.Image63.Location = New System.Drawing.Point(8, 69)
        Me.Image63.Name = "Image63"
        Me.Image63.Size = New System.Drawing.Size(291, 254)
        Me.Image63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image63.TabIndex = 10
        Me.Image63.TabStop = False
        '
        'Image60
        '
        Me.Image60.Image = CType(resources.GetObject("Image60.Image"), System.Drawing.Image)
        Me.Image60.Location = New System.Drawing.Point(8, 69)
        Me.Image60.Name = "Image60"
        Me.Image60.Size = New System.Drawing.Size(291, 254)
        Me.Image60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image60.TabIndex = 10
        Me.Image60.TabStop = False
        '
        'Image62
        '
        Me.Image62.Image = CType(resources.GetObject("Image62.Image"), System.Drawing.Image)
        Me.Image62.Location = New System.Drawing.Point(8, 69)
        Me.Image62.Name = "Image62"
        Me.Image62.Size = New System.Drawing.Size(291, 254)
        Me.Image62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image62.TabIndex = 10
        Me.Image62.TabStop = False
        '
        'Image61
        '
        Me.Image61.Image = CType(resources.GetObject("Image61.Image"), System.Drawing.Image)
        Me.Image61.Location = New System.Drawing.Point(8, 69)
        Me.Image61.Name = "Image61"
        Me.Image61.Size = New System.Drawing.Size(291, 254)
        Me.Image61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image61.TabIndex = 10
        Me.Image61.TabStop = False
        '
        'Image2
        '
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(8, 69)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(291, 254)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image2.TabIndex = 10
        Me.Image2.TabStop = False
        '
        'Tampon2Solution
        '
        Me.Tampon2Solution.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Solution.Enabled = False
        Me.Tampon2Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Solution.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Solution.Location = New System.Drawing.Point(658, 308)
        Me.Tampon2Solution.Name = "Tampon2Solution"
        Me.Tampon2Solution.ReadOnly = True
        Me.Tampon2Solution.Size = New System.Drawing.Size(99, 23)
        Me.Tampon2Solution.TabIndex = 1
        Me.Tampon2Solution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'masquer
        '
        Me.masquer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer.Location = New System.Drawing.Point(3, 56)
        Me.masquer.Multiline = True
        Me.masquer.Name = "masquer"
        Me.masquer.Size = New System.Drawing.Size(296, 275)
        Me.masquer.TabIndex = 21
        '
        'Image3
        '
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(8, 69)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(291, 254)
        Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image3.TabIndex = 10
        Me.Image3.TabStop = False
        '
        'Image4
        '
        Me.Image4.Image = CType(resources.GetObject("Image4.Image"), System.Drawing.Image)
        Me.Image4.Location = New System.Drawing.Point(8, 69)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(291, 254)
        Me.Image4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image4.TabIndex = 10
        Me.Image4.TabStop = False
        '
        'Image5
        '
        Me.Image5.Image = CType(resources.GetObject("Image5.Image"), System.Drawing.Image)
        Me.Image5.Location = New System.Drawing.Point(8, 69)
        Me.Image5.Name = "Image5"
        Me.Image5.Size = New System.Drawing.Size(291, 254)
        Me.Image5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image5.TabIndex = 10
        Me.Image5.TabStop = False
        '
        'Image6
        '
        Me.Image6.Image = CType(resources.GetObject("Image6.Image"), System.Drawing.Image)
        Me.Image6.Location = New System.Drawing.Point(8, 69)
        Me.Image6.Name = "Image6"
        Me.Image6.Size = New System.Drawing.Size(291, 254)
        Me.Image6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image6.TabIndex = 10
        Me.Image6.TabStop = False
        '
        'Image7
        '
        Me.Image7.Image = CType(resources.GetObject("Image7.Image"), System.Drawing.Image)
        Me.Image7.Location = New System.Drawing.Point(8, 69)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(291, 254)
        Me.Image7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image7.TabIndex = 10
        Me.Image7.TabStop = False
        '
        'Image8
        '
        Me.Image8.Image = CType(resources.GetObject("Image8.Image"), System.Drawing.Image)
        Me.Image8.Location = New System.Drawing.Point(8, 69)
        Me.Image8.Name = "Image8"
        Me.Image8.Size = New System.Drawing.Size(291, 254)
        Me.Image8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image8.TabIndex = 10
        Me.Image8.TabStop = False
        '
        'Image9
        '
        Me.Image9.Image = CType(resources.GetObject("Image9.Image"), System.Drawing.Image)
        Me.Image9.Location = New System.Drawing.Point(8, 69)
        Me.Image9.Name = "Image9"
        Me.Image9.Size = New System.Drawing.Size(291, 254)
        Me.Image9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image9.TabIndex = 10
        Me.Image9.TabStop = False
        '
        'Image10
        '
        Me.Image10.Image = CType(resources.GetObject("Image10.Image"), System.Drawing.Image)
        Me.Image10.Location = New System.Drawing.Point(8, 69)
        Me.Image10.Name = "Image10"
        Me.Image10.Size = New System.Drawing.Size(291, 254)
        Me.Image10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image10.TabIndex = 10
        Me.Image10.TabStop = False
        '
        'Image11
        '
        Me.Image11.Image = CType(resources.GetObject("Image11.Image"), System.Drawing.Image)
        Me.Image11.Location = New System.Drawing.Point(8, 69)
        Me.Image11.Name = "Image11"
        Me.Image11.Size = New System.Drawing.Size(291, 254)
        Me.Image11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image11.TabIndex = 10
        Me.Image11.TabStop = False
        '
        'Image12
        '
        Me.Image12.Image = CType(resources.GetObject("Image12.Image"), System.Drawing.Image)
        Me.Image12.Location = New System.Drawing.Point(8, 69)
        Me.Image12.Name = "Image12"
        Me.Image12.Size = New System.Drawing.Size(291, 254)
        Me.Image12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image12.TabIndex = 10
        Me.Image12.TabStop = False
        '
        'Image13
        '
        Me.Image13.Image = CType(resources.GetObject("Image13.Image"), System.Drawing.Image)
        Me.Image13.Location = New System.Drawing.Point(8, 69)
        Me.Image13.Name = "Image13"
        Me.Image13.Size = New System.Drawing.Size(291, 254)
        Me.Image13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image13.TabIndex = 10
        Me.Image13.TabStop = False
        '
        'Image14
        '
        Me.Image14.Image = CType(resources.GetObject("Image14.Image"), System.Drawing.Image)
        Me.Image14.Location = New System.Drawing.Point(8, 69)
        Me.Image14.Name = "Image14"
        Me.Image14.Size = New System.Drawing.Size(291, 254)
        Me.Image14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image14.TabIndex = 10
        Me.Image14.TabStop = False
        '
        'Image15
        '
        Me.Image15.Image = CType(resources.GetObject("Image15.Image"), System.Drawing.Image)
        Me.Image15.Location = New System.Drawing.Point(8, 69)
        Me.Image15.Name = "Image15"
        Me.Image15.Size = New System.Drawing.Size(291, 254)
        Me.Image15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image15.TabIndex = 10
        Me.Image15.TabStop = False
        '
        'Image16
        '
        Me.Image16.Image = CType(resources.GetObject("Image16.Image"), System.Drawing.Image)
        Me.Image16.Location = New System.Drawing.Point(8, 69)
        Me.Image16.Name = "Image16"
        Me.Image16.Size = New System.Drawing.Size(291, 254)
        Me.Image16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image16.TabIndex = 10
        Me.Image16.TabStop = False
        '
        'Image17
        '
        Me.Image17.Image = CType(resources.GetObject("Image17.Image"), System.Drawing.Image)
        Me.Image17.Location = New System.Drawing.Point(8, 69)
        Me.Image17.Name = "Image17"
        Me.Image17.Size = New System.Drawing.Size(291, 254)
        Me.Image17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image17.TabIndex = 10
        Me.Image17.TabStop = False
        '
        'Image18
        '
        Me.Image18.Image = CType(resources.GetObject("Image18.Image"), System.Drawing.Image)
        Me.Image18.Location = New System.Drawing.Point(8, 69)
        Me.Image18.Name = "Image18"
        Me.Image18.Size = New System.Drawing.Size(291, 254)
        Me.Image18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image18.TabIndex = 10
        Me.Image18.TabStop = False
        '
        'Image19
        '
        Me.Image19.Image = CType(resources.GetObject("Image19.Image"), System.Drawing.Image)
        Me.Image19.Location = New System.Drawing.Point(8, 69)
        Me.Image19.Name = "Image19"
        Me.Image19.Size = New System.Drawing.Size(291, 254)
        Me.Image19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image19.TabIndex = 10
        Me.Image19.TabStop = False
        '
        'Image20
        '
        Me.Image20.Image = CType(resources.GetObject("Image20.Image"), System.Drawing.Image)
        Me.Image20.Location = New System.Drawing.Point(8, 69)
        Me.Image20.Name = "Image20"
        Me.Image20.Size = New System.Drawing.Size(291, 254)
        Me.Image20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image20.TabIndex = 10
        Me.Image20.TabStop = False
        '
        'Image21
        '
        Me.Image21.Image = CType(resources.GetObject("Image21.Image"), System.Drawing.Image)
        Me.Image21.Location = New System.Drawing.Point(8, 69)
        Me.Image21.Name = "Image21"
        Me.Image21.Size = New System.Drawing.Size(291, 254)
        Me.Image21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image21.TabIndex = 10
        Me.Image21.TabStop = False
        '
        'Image22
        '
        Me.Image22.Image = CType(resources.GetObject("Image22.Image"), System.Drawing.Image)
        Me.Image22.Location = New System.Drawing.Point(8, 69)
        Me.Image22.Name = "Image22"
        Me.Image22.Size = New System.Drawing.Size(291, 254)
        Me.Image22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image22.TabIndex = 10
        Me.Image22.TabStop = False
        '
        'Image23
        '
        Me.Image23.Image = CType(resources.GetObject("Image23.Image"), System.Drawing.Image)
        Me.Image23.Location = New System.Drawing.Point(8, 69)
        Me.Image23.Name = "Image23"
        Me.Image23.Size = New System.Drawing.Size(291, 254)
        Me.Image23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image23.TabIndex = 10
        Me.Image23.TabStop = False
        '
        'Image24
        '
        Me.Image24.Image = CType(resources.GetObject("Image24.Image"), System.Drawing.Image)
        Me.Image24.Location = New System.Drawing.Point(8, 69)
        Me.Image24.Name = "Image24"
        Me.Image24.Size = New System.Drawing.Size(291, 254)
        Me.Image24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image24.TabIndex = 10
        Me.Image24.TabStop = False
        '
        'Image25
        '
        Me.Image25.Image = CType(resources.GetObject("Image25.Image"), System.Drawing.Image)
        Me.Image25.Location = New System.Drawing.Point(8, 69)
        Me.Image25.Name = "Image25"
        Me.Image25.Size = New System.Drawing.Size(291, 254)
        Me.Image25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image25.TabIndex = 10
        Me.Image25.TabStop = False
        '
        'Image97
        '
        Me.Image97.Image = CType(resources.GetObject("Image97.Image"), System.Drawing.Image)
        Me.Image97.Location = New System.Drawing.Point(8, 69)
        Me.Image97.Name = "Image97"
        Me.Image97.Size = New System.Drawing.Size(291, 254)
        Me.Image97.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image97.TabIndex = 22
        Me.Image97.TabStop = False
        '
        'Image98
        '
        Me.Image98.Image = CType(resources.GetObject("Image98.Image"), System.Drawing.Image)
        Me.Image98.Location = New System.Drawing.Point(8, 69)
        Me.Image98.Name = "Image98"
        Me.Image98.Size = New System.Drawing.Size(291, 254)
        Me.Image98.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image98.TabIndex = 22
        Me.Image98.TabStop = False
        '
        'Image99
        '
        Me.Image99.Image = CType(resources.GetObject("Image99.Image"), System.Drawing.Image)
        Me.Image99.Location = New System.Drawing.Point(8, 69)
        Me.Image99.Name = "Image99"
        Me.Image99.Size = New System.Drawing.Size(291, 254)
        Me.Image99.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image99.TabIndex = 22
        Me.Image99.TabStop = False
        '
        'Image100
        '
        Me.Image100.Image = CType(resources.GetObject("Image100.Image"), System.Drawing.Image)
        Me.Image100.Location = New System.Drawing.Point(8, 69)
        Me.Image100.Name = "Image100"
        Me.Image100.Size = New System.Drawing.Size(291, 254)
        Me.Image100.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image100.TabIndex = 22
        Me.Image100.TabStop = False
        '
        'Image101
        '
        Me.Image101.Image = CType(resources.GetObject("Image101.Image"), System.Drawing.Image)
        Me.Image101.Location = New System.Drawing.Point(8, 69)
        Me.Image101.Name = "Image101"
        Me.Image101.Size = New System.Drawing.Size(291, 254)
        Me.Image101.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image101.TabIndex = 22
        Me.Image101.TabStop = False
        '
        'Image102
        '
        Me.Image102.Image = CType(resources.GetObject("Image102.Image"), System.Drawing.Image)
        Me.Image102.Location = New System.Drawing.Point(8, 69)
        Me.Image102.Name = "Image102"
        Me.Image102.Size = New System.Drawing.Size(291, 254)
        Me.Image102.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image102.TabIndex = 22
        Me.Image102.TabStop = False
        '
        'Image103
        '
        Me.Image103.Image = CType(resources.GetObject("Image103.Image"), System.Drawing.Image)
        Me.Image103.Location = New System.Drawing.Point(8, 69)
        Me.Image103.Name = "Image103"
        Me.Image103.Size = New System.Drawing.Size(291, 254)
        Me.Image103.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image103.TabIndex = 22
        Me.Image103.TabStop = False
        '
        'Image104
        '
        Me.Image104.Image = CType(resources.GetObject("Image104.Image"), System.Drawing.Image)
        Me.Image104.Location = New System.Drawing.Point(8, 69)
        Me.Image104.Name = "Image104"
        Me.Image104.Size = New System.Drawing.Size(291, 254)
        Me.Image104.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image104.TabIndex = 22
        Me.Image104.TabStop = False
        '
        'Image105
        '
        Me.Image105.Image = CType(resources.GetObject("Image105.Image"), System.Drawing.Image)
        Me.Image105.Location = New System.Drawing.Point(8, 69)
        Me.Image105.Name = "Image105"
        Me.Image105.Size = New System.Drawing.Size(291, 254)
        Me.Image105.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image105.TabIndex = 22
        Me.Image105.TabStop = False
        '
        'Image106
        '
        Me.Image106.Image = CType(resources.GetObject("Image106.Image"), System.Drawing.Image)
        Me.Image106.Location = New System.Drawing.Point(8, 69)
        Me.Image106.Name = "Image106"
        Me.Image106.Size = New System.Drawing.Size(291, 254)
        Me.Image106.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image106.TabIndex = 22
        Me.Image106.TabStop = False
        '
        'Image107
        '
        Me.Image107.Image = CType(resources.GetObject("Image107.Image"), System.Drawing.Image)
        Me.Image107.Location = New System.Drawing.Point(8, 69)
        Me.Image107.Name = "Image107"
        Me.Image107.Size = New System.Drawing.Size(291, 254)
        Me.Image107.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image107.TabIndex = 22
        Me.Image107.TabStop = False
        '
        'Image108
        '
        Me.Image108.Image = CType(resources.GetObject("Image108.Image"), System.Drawing.Image)
        Me.Image108.Location = New System.Drawing.Point(8, 69)
        Me.Image108.Name = "Image108"
        Me.Image108.Size = New System.Drawing.Size(291, 254)
        Me.Image108.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image108.TabIndex = 22
        Me.Image108.TabStop = False
        '
        'Image109
        '
        Me.Image109.Image = CType(resources.GetObject("Image109.Image"), System.Drawing.Image)
        Me.Image109.Location = New System.Drawing.Point(8, 69)
        Me.Image109.Name = "Image109"
        Me.Image109.Size = New System.Drawing.Size(291, 254)
        Me.Image109.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image109.TabIndex = 22
        Me.Image109.TabStop = False
        '
        'Image110
        '
        Me.Image110.Image = CType(resources.GetObject("Image110.Image"), System.Drawing.Image)
        Me.Image110.Location = New System.Drawing.Point(8, 69)
        Me.Image110.Name = "Image110"
        Me.Image110.Size = New System.Drawing.Size(291, 254)
        Me.Image110.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image110.TabIndex = 22
        Me.Image110.TabStop = False
        '
        'Image111
        '
        Me.Image111.Image = CType(resources.GetObject("Image111.Image"), System.Drawing.Image)
        Me.Image111.Location = New System.Drawing.Point(8, 69)
        Me.Image111.Name = "Image111"
        Me.Image111.Size = New System.Drawing.Size(291, 254)
        Me.Image111.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image111.TabIndex = 22
        Me.Image111.TabStop = False
        '
        'Image112
        '
        Me.Image112.Image = CType(resources.GetObject("Image112.Image"), System.Drawing.Image)
        Me.Image112.Location = New System.Drawing.Point(8, 69)
        Me.Image112.Name = "Image112"
        Me.Image112.Size = New System.Drawing.Size(291, 254)
        Me.Image112.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image112.TabIndex = 22
        Me.Image112.TabStop = False
        '
        'Image113
        '
        Me.Image113.Image = CType(resources.GetObject("Image113.Image"), System.Drawing.Image)
        Me.Image113.Location = New System.Drawing.Point(8, 69)
        Me.Image113.Name = "Image113"
        Me.Image113.Size = New System.Drawing.Size(291, 254)
        Me.Image113.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image113.TabIndex = 22
        Me.Image113.TabStop = False
        '
        'Image114
        '
        Me.Image114.Image = CType(resources.GetObject("Image114.Image"), System.Drawing.Image)
        Me.Image114.Location = New System.Drawing.Point(8, 69)
        Me.Image114.Name = "Image114"
        Me.Image114.Size = New System.Drawing.Size(291, 254)
        Me.Image114.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image114.TabIndex = 22
        Me.Image114.TabStop = False
        '
        'Image115
        '
        Me.Image115.Image = CType(resources.GetObject("Image115.Image"), System.Drawing.Image)
        Me.Image115.Location = New System.Drawing.Point(8, 69)
        Me.Image115.Name = "Image115"
        Me.Image115.Size = New System.Drawing.Size(291, 254)
        Me.Image115.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image115.TabIndex = 22
        Me.Image115.TabStop = False
        '
        'Image116
        '
        Me.Image116.Image = CType(resources.GetObject("Image116.Image"), System.Drawing.Image)
        Me.Image116.Location = New System.Drawing.Point(8, 69)
        Me.Image116.Name = "Image116"
        Me.Image116.Size = New System.Drawing.Size(291, 254)
        Me.Image116.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image116.TabIndex = 22
        Me.Image116.TabStop = False
        '
        'Image117
        '
        Me.Image117.Image = CType(resources.GetObject("Image117.Image"), System.Drawing.Image)
        Me.Image117.Location = New System.Drawing.Point(8, 69)
        Me.Image117.Name = "Image117"
        Me.Image117.Size = New System.Drawing.Size(291, 254)
        Me.Image117.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image117.TabIndex = 22
        Me.Image117.TabStop = False
        '
        'Image118
        '
        Me.Image118.Image = CType(resources.GetObject("Image118.Image"), System.Drawing.Image)
        Me.Image118.Location = New System.Drawing.Point(8, 69)
        Me.Image118.Name = "Image118"
        Me.Image118.Size = New System.Drawing.Size(291, 254)
        Me.Image118.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image118.TabIndex = 22
        Me.Image118.TabStop = False
        '
        'Image119
        '
        Me.Image119.Image = CType(resources.GetObject("Image119.Image"), System.Drawing.Image)
        Me.Image119.Location = New System.Drawing.Point(8, 69)
        Me.Image119.Name = "Image119"
        Me.Image119.Size = New System.Drawing.Size(291, 254)
        Me.Image119.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image119.TabIndex = 22
        Me.Image119.TabStop = False
        '
        'Image120
        '
        Me.Image120.Image = CType(resources.GetObject("Image120.Image"), System.Drawing.Image)
        Me.Image120.Location = New System.Drawing.Point(8, 69)
        Me.Image120.Name = "Image120"
        Me.Image120.Size = New System.Drawing.Size(291, 254)
        Me.Image120.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image120.TabIndex = 22
        Me.Image120.TabStop = False
        '
        'Image121
        '
        Me.Image121.Image = CType(resources.GetObject("Image121.Image"), System.Drawing.Image)
        Me.Image121.Location = New System.Drawing.Point(8, 69)
        Me.Image121.Name = "Image121"
        Me.Image121.Size = New System.Drawing.Size(291, 254)
        Me.Image121.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image121.TabIndex = 22
        Me.Image121.TabStop = False
        '
        'Image122
        '
        Me.Image122.Image = CType(resources.GetObject("Image122.Image"), System.Drawing.Image)
        Me.Image122.Location = New System.Drawing.Point(8, 69)
        Me.Image122.Name = "Image122"
        Me.Image122.Size = New System.Drawing.Size(291, 254)
        Me.Image122.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image122.TabIndex = 22
        Me.Image122.TabStop = False
        '
        'Image123
        '
        Me.Image123.Image = CType(resources.GetObject("Image123.Image"), System.Drawing.Image)
        Me.Image123.Location = New System.Drawing.Point(8, 69)
        Me.Image123.Name = "Image123"
        Me.Image123.Size = New System.Drawing.Size(291, 254)
        Me.Image123.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image123.TabIndex = 22
        Me.Image123.TabStop = False
        '
        'Image124
        '
        Me.Image124.Image = CType(resources.GetObject("Image124.Image"), System.Drawing.Image)
        Me.Image124.Location = New System.Drawing.Point(8, 69)
        Me.Image124.Name = "Image124"
        Me.Image124.Size = New System.Drawing.Size(291, 254)
        Me.Image124.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image124.TabIndex = 22
        Me.Image124.TabStop = False
        '
        'Image125
        '
        Me.Image125.Image = CType(resources.GetObject("Image125.Image"), System.Drawing.Image)
        Me.Image125.Location = New System.Drawing.Point(8, 69)
        Me.Image125.Name = "Image125"
        Me.Image125.Size = New System.Drawing.Size(291, 254)
        Me.Image125.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Image125.TabIndex = 22
        Me.Image125.TabStop = False
        '
        'gains
        '
        Me.gains.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gains.Enabled = False
        Me.gains.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gains.ForeColor = System.Drawing.Color.Teal
        Me.gains.Location = New System.Drawing.Point(798, 15)
        Me.gains.Name = "gains"
        Me.gains.ReadOnly = True
        Me.gains.Size = New System.Drawing.Size(74, 23)
        Me.gains.TabIndex = 1
        Me.gains.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AutoEcoleEvaluation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 446)
        Me.Controls.Add(Me.masquer)
        Me.Controls.Add(Me.Image124)
        Me.Controls.Add(Me.Image123)
        Me.Controls.Add(Me.Image122)
        Me.Controls.Add(Me.Image61)
        Me.Controls.Add(Me.Image62)
        Me.Controls.Add(Me.Image60)
        Me.Controls.Add(Me.Image63)
        Me.Controls.Add(Me.Image59)
        Me.Controls.Add(Me.Image64)
        Me.Controls.Add(Me.Image58)
        Me.Controls.Add(Me.Image57)
        Me.Controls.Add(Me.Image65)
        Me.Controls.Add(Me.Image56)
        Me.Controls.Add(Me.Image66)
        Me.Controls.Add(Me.Image55)
        Me.Controls.Add(Me.Image67)
        Me.Controls.Add(Me.Image54)
        Me.Controls.Add(Me.Image68)
        Me.Controls.Add(Me.Image53)
        Me.Controls.Add(Me.Image69)
        Me.Controls.Add(Me.Image52)
        Me.Controls.Add(Me.Image70)
        Me.Controls.Add(Me.Image51)
        Me.Controls.Add(Me.Image71)
        Me.Controls.Add(Me.Image50)
        Me.Controls.Add(Me.Image72)
        Me.Controls.Add(Me.Image49)
        Me.Controls.Add(Me.Image73)
        Me.Controls.Add(Me.Image48)
        Me.Controls.Add(Me.Image74)
        Me.Controls.Add(Me.Image47)
        Me.Controls.Add(Me.Image75)
        Me.Controls.Add(Me.Image46)
        Me.Controls.Add(Me.Image76)
        Me.Controls.Add(Me.Image45)
        Me.Controls.Add(Me.Image77)
        Me.Controls.Add(Me.Image44)
        Me.Controls.Add(Me.Image78)
        Me.Controls.Add(Me.Image43)
        Me.Controls.Add(Me.Image79)
        Me.Controls.Add(Me.Image42)
        Me.Controls.Add(Me.Image80)
        Me.Controls.Add(Me.Image41)
        Me.Controls.Add(Me.Image81)
        Me.Controls.Add(Me.Image40)
        Me.Controls.Add(Me.Image82)
        Me.Controls.Add(Me.Image39)
        Me.Controls.Add(Me.Image83)
        Me.Controls.Add(Me.Image38)
        Me.Controls.Add(Me.Image84)
        Me.Controls.Add(Me.Image37)
        Me.Controls.Add(Me.Image85)
        Me.Controls.Add(Me.Image36)
        Me.Controls.Add(Me.Image86)
        Me.Controls.Add(Me.Image35)
        Me.Controls.Add(Me.Image87)
        Me.Controls.Add(Me.Image34)
        Me.Controls.Add(Me.Image88)
        Me.Controls.Add(Me.Image33)
        Me.Controls.Add(Me.Image89)
        Me.Controls.Add(Me.Image32)
        Me.Controls.Add(Me.Image90)
        Me.Controls.Add(Me.Image31)
        Me.Controls.Add(Me.Image91)
        Me.Controls.Add(Me.Image30)
        Me.Controls.Add(Me.Image92)
        Me.Controls.Add(Me.Image29)
        Me.Controls.Add(Me.Image93)
        Me.Controls.Add(Me.Image28)
        Me.Controls.Add(Me.Image94)
        Me.Controls.Add(Me.Image27)
        Me.Controls.Add(Me.Image95)
        Me.Controls.Add(Me.Image26)
        Me.Controls.Add(Me.Image96)
        Me.Controls.Add(Me.Image25)
        Me.Controls.Add(Me.Image97)
        Me.Controls.Add(Me.Image24)
        Me.Controls.Add(Me.Image98)
        Me.Controls.Add(Me.Image23)
        Me.Controls.Add(Me.Image99)
        Me.Controls.Add(Me.Image22)
        Me.Controls.Add(Me.Image100)
        Me.Controls.Add(Me.Image21)
        Me.Controls.Add(Me.Image101)
        Me.Controls.Add(Me.Image20)
        Me.Controls.Add(Me.Image102)
        Me.Controls.Add(Me.Image19)
        Me.Controls.Add(Me.Image103)
        Me.Controls.Add(Me.Image18)
        Me.Controls.Add(Me.Image104)
        Me.Controls.Add(Me.Image17)
        Me.Controls.Add(Me.Image105)
        Me.Controls.Add(Me.Image16)
        Me.Controls.Add(Me.Image106)
        Me.Controls.Add(Me.Image15)
        Me.Controls.Add(Me.Image107)
        Me.Controls.Add(Me.Image14)
        Me.Controls.Add(Me.Image108)
        Me.Controls.Add(Me.Image13)
        Me.Controls.Add(Me.Image109)
        Me.Controls.Add(Me.Image12)
        Me.Controls.Add(Me.Image110)
        Me.Controls.Add(Me.Image11)
        Me.Controls.Add(Me.Image111)
        Me.Controls.Add(Me.Image10)
        Me.Controls.Add(Me.Image112)
        Me.Controls.Add(Me.Image9)
        Me.Controls.Add(Me.Image113)
        Me.Controls.Add(Me.Image8)
        Me.Controls.Add(Me.Image114)
        Me.Controls.Add(Me.Image7)
        Me.Controls.Add(Me.Image115)
        Me.Controls.Add(Me.Image6)
        Me.Controls.Add(Me.Image116)
        Me.Controls.Add(Me.Image5)
        Me.Controls.Add(Me.Image117)
        Me.Controls.Add(Me.Image4)
        Me.Controls.Add(Me.Image118)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Image119)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image120)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Image121)
        Me.Controls.Add(Me.Image125)
        Me.Controls.Add(Me.Choix)
        Me.Controls.Add(Me.ChoixCours)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.BtnOperation)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.gains)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Tampon2Solution)
        Me.Controls.Add(Me.Tampon1Solution)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 485)
        Me.MinimumSize = New System.Drawing.Size(900, 485)
        Me.Name = "AutoEcole"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auto Ecole"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Choix.ResumeLayout(False)
        Me.Choix.PerformLayout()
        CType(Me.Image96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image115, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image116, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image119, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image122, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image123, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image124, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image125, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
