Partial Class FDepartementCameroun
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDepartementCameroun))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.masquer1 = New System.Windows.Forms.TextBox()
        Me.DepartCamer = New System.Windows.Forms.PictureBox()
        Me.ChkLogonEtChari = New System.Windows.Forms.RadioButton()
        Me.ChkMayoDanay = New System.Windows.Forms.RadioButton()
        Me.ChkMayoKani = New System.Windows.Forms.RadioButton()
        Me.ChkDiamare = New System.Windows.Forms.RadioButton()
        Me.ChkMayoSava = New System.Windows.Forms.RadioButton()
        Me.ChkMayoTsanaga = New System.Windows.Forms.RadioButton()
        Me.ChkNoun = New System.Windows.Forms.RadioButton()
        Me.ChkNde = New System.Windows.Forms.RadioButton()
        Me.ChkHautNkam = New System.Windows.Forms.RadioButton()
        Me.ChkMenoua = New System.Windows.Forms.RadioButton()
        Me.Chkbamboutos = New System.Windows.Forms.RadioButton()
        Me.ChkMifi = New System.Windows.Forms.RadioButton()
        Me.ChkHautsPlateaux = New System.Windows.Forms.RadioButton()
        Me.ChkkoungKhi = New System.Windows.Forms.RadioButton()
        Me.ChkMayoLouti = New System.Windows.Forms.RadioButton()
        Me.ChkBenoue = New System.Windows.Forms.RadioButton()
        Me.ChkMayoRey = New System.Windows.Forms.RadioButton()
        Me.ChkFaro = New System.Windows.Forms.RadioButton()
        Me.ChkFaroEtDeo = New System.Windows.Forms.RadioButton()
        Me.ChkVina = New System.Windows.Forms.RadioButton()
        Me.ChkMbere = New System.Windows.Forms.RadioButton()
        Me.ChkDjerem = New System.Windows.Forms.RadioButton()
        Me.ChkMayoBanyo = New System.Windows.Forms.RadioButton()
        Me.ChkBoumbaEtNgoko = New System.Windows.Forms.RadioButton()
        Me.ChkKadey = New System.Windows.Forms.RadioButton()
        Me.ChkLomEtDjerem = New System.Windows.Forms.RadioButton()
        Me.ChkHautNyong = New System.Windows.Forms.RadioButton()
        Me.ChkMbamEtKim = New System.Windows.Forms.RadioButton()
        Me.ChkHauteSanaga = New System.Windows.Forms.RadioButton()
        Me.ChkNyongEtMfoumou = New System.Windows.Forms.RadioButton()
        Me.ChkDjaEtLobo = New System.Windows.Forms.RadioButton()
        Me.ChkMvila = New System.Windows.Forms.RadioButton()
        Me.ChkValleeDuNtem = New System.Windows.Forms.RadioButton()
        Me.ChkOcean = New System.Windows.Forms.RadioButton()
        Me.ChkNyongEtKelle = New System.Windows.Forms.RadioButton()
        Me.ChkMbamEtInoubou = New System.Windows.Forms.RadioButton()
        Me.ChkLekie = New System.Windows.Forms.RadioButton()
        Me.ChkMefouEtAfamba = New System.Windows.Forms.RadioButton()
        Me.ChkMefouEtAkono = New System.Windows.Forms.RadioButton()
        Me.ChkNyongEtSoo = New System.Windows.Forms.RadioButton()
        Me.ChkMfoundi = New System.Windows.Forms.RadioButton()
        Me.ChkSanagaMaritime = New System.Windows.Forms.RadioButton()
        Me.ChkNkam = New System.Windows.Forms.RadioButton()
        Me.ChkMoungo = New System.Windows.Forms.RadioButton()
        Me.ChkWouri = New System.Windows.Forms.RadioButton()
        Me.ChkFako = New System.Windows.Forms.RadioButton()
        Me.ChkMeme = New System.Windows.Forms.RadioButton()
        Me.ChkManyu = New System.Windows.Forms.RadioButton()
        Me.ChkKupeManenguba = New System.Windows.Forms.RadioButton()
        Me.ChkNdian = New System.Windows.Forms.RadioButton()
        Me.ChkBui = New System.Windows.Forms.RadioButton()
        Me.ChkDongaMantung = New System.Windows.Forms.RadioButton()
        Me.ChkMenchum = New System.Windows.Forms.RadioButton()
        Me.ChkMomo = New System.Windows.Forms.RadioButton()
        Me.ChkMezam = New System.Windows.Forms.RadioButton()
        Me.ChkBoyo = New System.Windows.Forms.RadioButton()
        Me.ChkNgoKetunjia = New System.Windows.Forms.RadioButton()
        Me.ChkLebialem = New System.Windows.Forms.RadioButton()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.Tampon1 = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.enonce = New System.Windows.Forms.TextBox()
        Me.DepartCamerCacher = New System.Windows.Forms.PictureBox()
        Me.Info1 = New System.Windows.Forms.TextBox()
        Me.Info2 = New System.Windows.Forms.TextBox()
        Me.Info3 = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        CType(Me.DepartCamer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartCamerCacher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Arial Narrow", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(672, 569)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(128, 37)
        Me.BtnSuivant.TabIndex = 16
        Me.BtnSuivant.Text = "Question"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'masquer1
        '
        Me.masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer1.Enabled = False
        Me.masquer1.Location = New System.Drawing.Point(558, 216)
        Me.masquer1.Multiline = True
        Me.masquer1.Name = "masquer1"
        Me.masquer1.ReadOnly = True
        Me.masquer1.Size = New System.Drawing.Size(355, 212)
        Me.masquer1.TabIndex = 17
        '
        'DepartCamer
        '
        Me.DepartCamer.Image = CType(resources.GetObject("DepartCamer.Image"), System.Drawing.Image)
        Me.DepartCamer.Location = New System.Drawing.Point(10, 5)
        Me.DepartCamer.Name = "DepartCamer"
        Me.DepartCamer.Size = New System.Drawing.Size(515, 601)
        Me.DepartCamer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DepartCamer.TabIndex = 9
        Me.DepartCamer.TabStop = False
        '
        'ChkLogonEtChari
        '
        Me.ChkLogonEtChari.AutoSize = True
        Me.ChkLogonEtChari.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkLogonEtChari.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLogonEtChari.Location = New System.Drawing.Point(421, 70)
        Me.ChkLogonEtChari.Name = "ChkLogonEtChari"
        Me.ChkLogonEtChari.Size = New System.Drawing.Size(14, 13)
        Me.ChkLogonEtChari.TabIndex = 26
        Me.ChkLogonEtChari.UseVisualStyleBackColor = True
        '
        'ChkMayoDanay
        '
        Me.ChkMayoDanay.AutoSize = True
        Me.ChkMayoDanay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMayoDanay.Location = New System.Drawing.Point(436, 139)
        Me.ChkMayoDanay.Name = "ChkMayoDanay"
        Me.ChkMayoDanay.Size = New System.Drawing.Size(14, 13)
        Me.ChkMayoDanay.TabIndex = 27
        Me.ChkMayoDanay.UseVisualStyleBackColor = True
        '
        'ChkMayoKani
        '
        Me.ChkMayoKani.AutoSize = True
        Me.ChkMayoKani.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMayoKani.Location = New System.Drawing.Point(403, 149)
        Me.ChkMayoKani.Name = "ChkMayoKani"
        Me.ChkMayoKani.Size = New System.Drawing.Size(14, 13)
        Me.ChkMayoKani.TabIndex = 28
        Me.ChkMayoKani.UseVisualStyleBackColor = True
        '
        'ChkDiamare
        '
        Me.ChkDiamare.AutoSize = True
        Me.ChkDiamare.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDiamare.Location = New System.Drawing.Point(403, 120)
        Me.ChkDiamare.Name = "ChkDiamare"
        Me.ChkDiamare.Size = New System.Drawing.Size(14, 13)
        Me.ChkDiamare.TabIndex = 29
        Me.ChkDiamare.UseVisualStyleBackColor = True
        '
        'ChkMayoSava
        '
        Me.ChkMayoSava.AutoSize = True
        Me.ChkMayoSava.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMayoSava.Location = New System.Drawing.Point(378, 106)
        Me.ChkMayoSava.Name = "ChkMayoSava"
        Me.ChkMayoSava.Size = New System.Drawing.Size(14, 13)
        Me.ChkMayoSava.TabIndex = 30
        Me.ChkMayoSava.UseVisualStyleBackColor = True
        '
        'ChkMayoTsanaga
        '
        Me.ChkMayoTsanaga.AutoSize = True
        Me.ChkMayoTsanaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMayoTsanaga.Location = New System.Drawing.Point(353, 139)
        Me.ChkMayoTsanaga.Name = "ChkMayoTsanaga"
        Me.ChkMayoTsanaga.Size = New System.Drawing.Size(14, 13)
        Me.ChkMayoTsanaga.TabIndex = 31
        Me.ChkMayoTsanaga.UseVisualStyleBackColor = True
        '
        'ChkNoun
        '
        Me.ChkNoun.AutoSize = True
        Me.ChkNoun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNoun.Location = New System.Drawing.Point(169, 386)
        Me.ChkNoun.Name = "ChkNoun"
        Me.ChkNoun.Size = New System.Drawing.Size(14, 13)
        Me.ChkNoun.TabIndex = 32
        Me.ChkNoun.UseVisualStyleBackColor = True
        '
        'ChkNde
        '
        Me.ChkNde.AutoSize = True
        Me.ChkNde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNde.Location = New System.Drawing.Point(149, 419)
        Me.ChkNde.Name = "ChkNde"
        Me.ChkNde.Size = New System.Drawing.Size(14, 13)
        Me.ChkNde.TabIndex = 33
        Me.ChkNde.UseVisualStyleBackColor = True
        '
        'ChkHautNkam
        '
        Me.ChkHautNkam.AutoSize = True
        Me.ChkHautNkam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHautNkam.Location = New System.Drawing.Point(122, 415)
        Me.ChkHautNkam.Name = "ChkHautNkam"
        Me.ChkHautNkam.Size = New System.Drawing.Size(14, 13)
        Me.ChkHautNkam.TabIndex = 34
        Me.ChkHautNkam.UseVisualStyleBackColor = True
        '
        'ChkMenoua
        '
        Me.ChkMenoua.AutoSize = True
        Me.ChkMenoua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMenoua.Location = New System.Drawing.Point(115, 400)
        Me.ChkMenoua.Name = "ChkMenoua"
        Me.ChkMenoua.Size = New System.Drawing.Size(14, 13)
        Me.ChkMenoua.TabIndex = 35
        Me.ChkMenoua.UseVisualStyleBackColor = True
        '
        'Chkbamboutos
        '
        Me.Chkbamboutos.AutoSize = True
        Me.Chkbamboutos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkbamboutos.Location = New System.Drawing.Point(130, 388)
        Me.Chkbamboutos.Name = "Chkbamboutos"
        Me.Chkbamboutos.Size = New System.Drawing.Size(14, 13)
        Me.Chkbamboutos.TabIndex = 36
        Me.Chkbamboutos.UseVisualStyleBackColor = True
        '
        'ChkMifi
        '
        Me.ChkMifi.AutoSize = True
        Me.ChkMifi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMifi.Location = New System.Drawing.Point(144, 393)
        Me.ChkMifi.Name = "ChkMifi"
        Me.ChkMifi.Size = New System.Drawing.Size(14, 13)
        Me.ChkMifi.TabIndex = 37
        Me.ChkMifi.UseVisualStyleBackColor = True
        '
        'ChkHautsPlateaux
        '
        Me.ChkHautsPlateaux.AutoSize = True
        Me.ChkHautsPlateaux.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHautsPlateaux.Location = New System.Drawing.Point(131, 404)
        Me.ChkHautsPlateaux.Name = "ChkHautsPlateaux"
        Me.ChkHautsPlateaux.Size = New System.Drawing.Size(14, 13)
        Me.ChkHautsPlateaux.TabIndex = 38
        Me.ChkHautsPlateaux.UseVisualStyleBackColor = True
        '
        'ChkkoungKhi
        '
        Me.ChkkoungKhi.AutoSize = True
        Me.ChkkoungKhi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkkoungKhi.Location = New System.Drawing.Point(145, 405)
        Me.ChkkoungKhi.Name = "ChkkoungKhi"
        Me.ChkkoungKhi.Size = New System.Drawing.Size(14, 13)
        Me.ChkkoungKhi.TabIndex = 39
        Me.ChkkoungKhi.UseVisualStyleBackColor = True
        '
        'ChkMayoLouti
        '
        Me.ChkMayoLouti.AutoSize = True
        Me.ChkMayoLouti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMayoLouti.Location = New System.Drawing.Point(358, 164)
        Me.ChkMayoLouti.Name = "ChkMayoLouti"
        Me.ChkMayoLouti.Size = New System.Drawing.Size(14, 13)
        Me.ChkMayoLouti.TabIndex = 40
        Me.ChkMayoLouti.UseVisualStyleBackColor = True
        '
        'ChkBenoue
        '
        Me.ChkBenoue.AutoSize = True
        Me.ChkBenoue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBenoue.Location = New System.Drawing.Point(330, 203)
        Me.ChkBenoue.Name = "ChkBenoue"
        Me.ChkBenoue.Size = New System.Drawing.Size(14, 13)
        Me.ChkBenoue.TabIndex = 41
        Me.ChkBenoue.UseVisualStyleBackColor = True
        '
        'ChkMayoRey
        '
        Me.ChkMayoRey.AutoSize = True
        Me.ChkMayoRey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMayoRey.Location = New System.Drawing.Point(394, 261)
        Me.ChkMayoRey.Name = "ChkMayoRey"
        Me.ChkMayoRey.Size = New System.Drawing.Size(14, 13)
        Me.ChkMayoRey.TabIndex = 42
        Me.ChkMayoRey.UseVisualStyleBackColor = True
        '
        'ChkFaro
        '
        Me.ChkFaro.AutoSize = True
        Me.ChkFaro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFaro.Location = New System.Drawing.Point(286, 248)
        Me.ChkFaro.Name = "ChkFaro"
        Me.ChkFaro.Size = New System.Drawing.Size(14, 13)
        Me.ChkFaro.TabIndex = 43
        Me.ChkFaro.UseVisualStyleBackColor = True
        '
        'ChkFaroEtDeo
        '
        Me.ChkFaroEtDeo.AutoSize = True
        Me.ChkFaroEtDeo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFaroEtDeo.Location = New System.Drawing.Point(262, 295)
        Me.ChkFaroEtDeo.Name = "ChkFaroEtDeo"
        Me.ChkFaroEtDeo.Size = New System.Drawing.Size(14, 13)
        Me.ChkFaroEtDeo.TabIndex = 44
        Me.ChkFaroEtDeo.UseVisualStyleBackColor = True
        '
        'ChkVina
        '
        Me.ChkVina.AutoSize = True
        Me.ChkVina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkVina.Location = New System.Drawing.Point(330, 313)
        Me.ChkVina.Name = "ChkVina"
        Me.ChkVina.Size = New System.Drawing.Size(14, 13)
        Me.ChkVina.TabIndex = 45
        Me.ChkVina.UseVisualStyleBackColor = True
        '
        'ChkMbere
        '
        Me.ChkMbere.AutoSize = True
        Me.ChkMbere.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMbere.Location = New System.Drawing.Point(378, 348)
        Me.ChkMbere.Name = "ChkMbere"
        Me.ChkMbere.Size = New System.Drawing.Size(14, 13)
        Me.ChkMbere.TabIndex = 46
        Me.ChkMbere.UseVisualStyleBackColor = True
        '
        'ChkDjerem
        '
        Me.ChkDjerem.AutoSize = True
        Me.ChkDjerem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDjerem.Location = New System.Drawing.Point(286, 348)
        Me.ChkDjerem.Name = "ChkDjerem"
        Me.ChkDjerem.Size = New System.Drawing.Size(14, 13)
        Me.ChkDjerem.TabIndex = 47
        Me.ChkDjerem.UseVisualStyleBackColor = True
        '
        'ChkMayoBanyo
        '
        Me.ChkMayoBanyo.AutoSize = True
        Me.ChkMayoBanyo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMayoBanyo.Location = New System.Drawing.Point(225, 344)
        Me.ChkMayoBanyo.Name = "ChkMayoBanyo"
        Me.ChkMayoBanyo.Size = New System.Drawing.Size(14, 13)
        Me.ChkMayoBanyo.TabIndex = 48
        Me.ChkMayoBanyo.UseVisualStyleBackColor = True
        '
        'ChkBoumbaEtNgoko
        '
        Me.ChkBoumbaEtNgoko.AutoSize = True
        Me.ChkBoumbaEtNgoko.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoumbaEtNgoko.Location = New System.Drawing.Point(436, 531)
        Me.ChkBoumbaEtNgoko.Name = "ChkBoumbaEtNgoko"
        Me.ChkBoumbaEtNgoko.Size = New System.Drawing.Size(14, 13)
        Me.ChkBoumbaEtNgoko.TabIndex = 49
        Me.ChkBoumbaEtNgoko.UseVisualStyleBackColor = True
        '
        'ChkKadey
        '
        Me.ChkKadey.AutoSize = True
        Me.ChkKadey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkKadey.Location = New System.Drawing.Point(394, 462)
        Me.ChkKadey.Name = "ChkKadey"
        Me.ChkKadey.Size = New System.Drawing.Size(14, 13)
        Me.ChkKadey.TabIndex = 50
        Me.ChkKadey.UseVisualStyleBackColor = True
        '
        'ChkLomEtDjerem
        '
        Me.ChkLomEtDjerem.AutoSize = True
        Me.ChkLomEtDjerem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLomEtDjerem.Location = New System.Drawing.Point(353, 415)
        Me.ChkLomEtDjerem.Name = "ChkLomEtDjerem"
        Me.ChkLomEtDjerem.Size = New System.Drawing.Size(14, 13)
        Me.ChkLomEtDjerem.TabIndex = 51
        Me.ChkLomEtDjerem.UseVisualStyleBackColor = True
        '
        'ChkHautNyong
        '
        Me.ChkHautNyong.AutoSize = True
        Me.ChkHautNyong.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHautNyong.Location = New System.Drawing.Point(340, 511)
        Me.ChkHautNyong.Name = "ChkHautNyong"
        Me.ChkHautNyong.Size = New System.Drawing.Size(14, 13)
        Me.ChkHautNyong.TabIndex = 52
        Me.ChkHautNyong.UseVisualStyleBackColor = True
        '
        'ChkMbamEtKim
        '
        Me.ChkMbamEtKim.AutoSize = True
        Me.ChkMbamEtKim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMbamEtKim.Location = New System.Drawing.Point(225, 399)
        Me.ChkMbamEtKim.Name = "ChkMbamEtKim"
        Me.ChkMbamEtKim.Size = New System.Drawing.Size(14, 13)
        Me.ChkMbamEtKim.TabIndex = 53
        Me.ChkMbamEtKim.UseVisualStyleBackColor = True
        '
        'ChkHauteSanaga
        '
        Me.ChkHauteSanaga.AutoSize = True
        Me.ChkHauteSanaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHauteSanaga.Location = New System.Drawing.Point(262, 442)
        Me.ChkHauteSanaga.Name = "ChkHauteSanaga"
        Me.ChkHauteSanaga.Size = New System.Drawing.Size(14, 13)
        Me.ChkHauteSanaga.TabIndex = 54
        Me.ChkHauteSanaga.UseVisualStyleBackColor = True
        '
        'ChkNyongEtMfoumou
        '
        Me.ChkNyongEtMfoumou.AutoSize = True
        Me.ChkNyongEtMfoumou.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNyongEtMfoumou.Location = New System.Drawing.Point(253, 486)
        Me.ChkNyongEtMfoumou.Name = "ChkNyongEtMfoumou"
        Me.ChkNyongEtMfoumou.Size = New System.Drawing.Size(14, 13)
        Me.ChkNyongEtMfoumou.TabIndex = 55
        Me.ChkNyongEtMfoumou.UseVisualStyleBackColor = True
        '
        'ChkDjaEtLobo
        '
        Me.ChkDjaEtLobo.AutoSize = True
        Me.ChkDjaEtLobo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDjaEtLobo.Location = New System.Drawing.Point(276, 551)
        Me.ChkDjaEtLobo.Name = "ChkDjaEtLobo"
        Me.ChkDjaEtLobo.Size = New System.Drawing.Size(14, 13)
        Me.ChkDjaEtLobo.TabIndex = 56
        Me.ChkDjaEtLobo.UseVisualStyleBackColor = True
        '
        'ChkMvila
        '
        Me.ChkMvila.AutoSize = True
        Me.ChkMvila.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMvila.Location = New System.Drawing.Point(200, 531)
        Me.ChkMvila.Name = "ChkMvila"
        Me.ChkMvila.Size = New System.Drawing.Size(14, 13)
        Me.ChkMvila.TabIndex = 56
        Me.ChkMvila.UseVisualStyleBackColor = True
        '
        'ChkValleeDuNtem
        '
        Me.ChkValleeDuNtem.AutoSize = True
        Me.ChkValleeDuNtem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkValleeDuNtem.Location = New System.Drawing.Point(169, 551)
        Me.ChkValleeDuNtem.Name = "ChkValleeDuNtem"
        Me.ChkValleeDuNtem.Size = New System.Drawing.Size(14, 13)
        Me.ChkValleeDuNtem.TabIndex = 56
        Me.ChkValleeDuNtem.UseVisualStyleBackColor = True
        '
        'ChkOcean
        '
        Me.ChkOcean.AutoSize = True
        Me.ChkOcean.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOcean.Location = New System.Drawing.Point(131, 540)
        Me.ChkOcean.Name = "ChkOcean"
        Me.ChkOcean.Size = New System.Drawing.Size(14, 13)
        Me.ChkOcean.TabIndex = 56
        Me.ChkOcean.UseVisualStyleBackColor = True
        '
        'ChkNyongEtKelle
        '
        Me.ChkNyongEtKelle.AutoSize = True
        Me.ChkNyongEtKelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNyongEtKelle.Location = New System.Drawing.Point(169, 486)
        Me.ChkNyongEtKelle.Name = "ChkNyongEtKelle"
        Me.ChkNyongEtKelle.Size = New System.Drawing.Size(14, 13)
        Me.ChkNyongEtKelle.TabIndex = 56
        Me.ChkNyongEtKelle.UseVisualStyleBackColor = True
        '
        'ChkMbamEtInoubou
        '
        Me.ChkMbamEtInoubou.AutoSize = True
        Me.ChkMbamEtInoubou.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMbamEtInoubou.Location = New System.Drawing.Point(183, 433)
        Me.ChkMbamEtInoubou.Name = "ChkMbamEtInoubou"
        Me.ChkMbamEtInoubou.Size = New System.Drawing.Size(14, 13)
        Me.ChkMbamEtInoubou.TabIndex = 56
        Me.ChkMbamEtInoubou.UseVisualStyleBackColor = True
        '
        'ChkLekie
        '
        Me.ChkLekie.AutoSize = True
        Me.ChkLekie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLekie.Location = New System.Drawing.Point(200, 466)
        Me.ChkLekie.Name = "ChkLekie"
        Me.ChkLekie.Size = New System.Drawing.Size(14, 13)
        Me.ChkLekie.TabIndex = 56
        Me.ChkLekie.UseVisualStyleBackColor = True
        '
        'ChkMefouEtAfamba
        '
        Me.ChkMefouEtAfamba.AutoSize = True
        Me.ChkMefouEtAfamba.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMefouEtAfamba.Location = New System.Drawing.Point(225, 472)
        Me.ChkMefouEtAfamba.Name = "ChkMefouEtAfamba"
        Me.ChkMefouEtAfamba.Size = New System.Drawing.Size(14, 13)
        Me.ChkMefouEtAfamba.TabIndex = 56
        Me.ChkMefouEtAfamba.UseVisualStyleBackColor = True
        '
        'ChkMefouEtAkono
        '
        Me.ChkMefouEtAkono.AutoSize = True
        Me.ChkMefouEtAkono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMefouEtAkono.Location = New System.Drawing.Point(200, 494)
        Me.ChkMefouEtAkono.Name = "ChkMefouEtAkono"
        Me.ChkMefouEtAkono.Size = New System.Drawing.Size(14, 13)
        Me.ChkMefouEtAkono.TabIndex = 56
        Me.ChkMefouEtAkono.UseVisualStyleBackColor = True
        '
        'ChkNyongEtSoo
        '
        Me.ChkNyongEtSoo.AutoSize = True
        Me.ChkNyongEtSoo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNyongEtSoo.Location = New System.Drawing.Point(213, 508)
        Me.ChkNyongEtSoo.Name = "ChkNyongEtSoo"
        Me.ChkNyongEtSoo.Size = New System.Drawing.Size(14, 13)
        Me.ChkNyongEtSoo.TabIndex = 56
        Me.ChkNyongEtSoo.UseVisualStyleBackColor = True
        '
        'ChkMfoundi
        '
        Me.ChkMfoundi.AutoSize = True
        Me.ChkMfoundi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMfoundi.Location = New System.Drawing.Point(210, 483)
        Me.ChkMfoundi.Name = "ChkMfoundi"
        Me.ChkMfoundi.Size = New System.Drawing.Size(14, 13)
        Me.ChkMfoundi.TabIndex = 56
        Me.ChkMfoundi.UseVisualStyleBackColor = True
        '
        'ChkSanagaMaritime
        '
        Me.ChkSanagaMaritime.AutoSize = True
        Me.ChkSanagaMaritime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSanagaMaritime.Location = New System.Drawing.Point(113, 483)
        Me.ChkSanagaMaritime.Name = "ChkSanagaMaritime"
        Me.ChkSanagaMaritime.Size = New System.Drawing.Size(14, 13)
        Me.ChkSanagaMaritime.TabIndex = 56
        Me.ChkSanagaMaritime.UseVisualStyleBackColor = True
        '
        'ChkNkam
        '
        Me.ChkNkam.AutoSize = True
        Me.ChkNkam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNkam.Location = New System.Drawing.Point(119, 449)
        Me.ChkNkam.Name = "ChkNkam"
        Me.ChkNkam.Size = New System.Drawing.Size(14, 13)
        Me.ChkNkam.TabIndex = 56
        Me.ChkNkam.UseVisualStyleBackColor = True
        '
        'ChkMoungo
        '
        Me.ChkMoungo.AutoSize = True
        Me.ChkMoungo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMoungo.Location = New System.Drawing.Point(86, 449)
        Me.ChkMoungo.Name = "ChkMoungo"
        Me.ChkMoungo.Size = New System.Drawing.Size(14, 13)
        Me.ChkMoungo.TabIndex = 57
        Me.ChkMoungo.UseVisualStyleBackColor = True
        '
        'ChkWouri
        '
        Me.ChkWouri.AutoSize = True
        Me.ChkWouri.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkWouri.Location = New System.Drawing.Point(93, 472)
        Me.ChkWouri.Name = "ChkWouri"
        Me.ChkWouri.Size = New System.Drawing.Size(14, 13)
        Me.ChkWouri.TabIndex = 56
        Me.ChkWouri.UseVisualStyleBackColor = True
        '
        'ChkFako
        '
        Me.ChkFako.AutoSize = True
        Me.ChkFako.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFako.Location = New System.Drawing.Point(58, 466)
        Me.ChkFako.Name = "ChkFako"
        Me.ChkFako.Size = New System.Drawing.Size(14, 13)
        Me.ChkFako.TabIndex = 57
        Me.ChkFako.UseVisualStyleBackColor = True
        '
        'ChkMeme
        '
        Me.ChkMeme.AutoSize = True
        Me.ChkMeme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMeme.Location = New System.Drawing.Point(66, 442)
        Me.ChkMeme.Name = "ChkMeme"
        Me.ChkMeme.Size = New System.Drawing.Size(14, 13)
        Me.ChkMeme.TabIndex = 57
        Me.ChkMeme.UseVisualStyleBackColor = True
        '
        'ChkManyu
        '
        Me.ChkManyu.AutoSize = True
        Me.ChkManyu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkManyu.Location = New System.Drawing.Point(66, 386)
        Me.ChkManyu.Name = "ChkManyu"
        Me.ChkManyu.Size = New System.Drawing.Size(14, 13)
        Me.ChkManyu.TabIndex = 57
        Me.ChkManyu.UseVisualStyleBackColor = True
        '
        'ChkKupeManenguba
        '
        Me.ChkKupeManenguba.AutoSize = True
        Me.ChkKupeManenguba.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkKupeManenguba.Location = New System.Drawing.Point(86, 415)
        Me.ChkKupeManenguba.Name = "ChkKupeManenguba"
        Me.ChkKupeManenguba.Size = New System.Drawing.Size(14, 13)
        Me.ChkKupeManenguba.TabIndex = 57
        Me.ChkKupeManenguba.UseVisualStyleBackColor = True
        '
        'ChkNdian
        '
        Me.ChkNdian.AutoSize = True
        Me.ChkNdian.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNdian.Location = New System.Drawing.Point(44, 433)
        Me.ChkNdian.Name = "ChkNdian"
        Me.ChkNdian.Size = New System.Drawing.Size(14, 13)
        Me.ChkNdian.TabIndex = 57
        Me.ChkNdian.UseVisualStyleBackColor = True
        '
        'ChkBui
        '
        Me.ChkBui.AutoSize = True
        Me.ChkBui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBui.Location = New System.Drawing.Point(159, 357)
        Me.ChkBui.Name = "ChkBui"
        Me.ChkBui.Size = New System.Drawing.Size(14, 13)
        Me.ChkBui.TabIndex = 32
        Me.ChkBui.UseVisualStyleBackColor = True
        '
        'ChkDongaMantung
        '
        Me.ChkDongaMantung.AutoSize = True
        Me.ChkDongaMantung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDongaMantung.Location = New System.Drawing.Point(159, 338)
        Me.ChkDongaMantung.Name = "ChkDongaMantung"
        Me.ChkDongaMantung.Size = New System.Drawing.Size(14, 13)
        Me.ChkDongaMantung.TabIndex = 32
        Me.ChkDongaMantung.UseVisualStyleBackColor = True
        '
        'ChkMenchum
        '
        Me.ChkMenchum.AutoSize = True
        Me.ChkMenchum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMenchum.Location = New System.Drawing.Point(119, 338)
        Me.ChkMenchum.Name = "ChkMenchum"
        Me.ChkMenchum.Size = New System.Drawing.Size(14, 13)
        Me.ChkMenchum.TabIndex = 32
        Me.ChkMenchum.UseVisualStyleBackColor = True
        '
        'ChkMomo
        '
        Me.ChkMomo.AutoSize = True
        Me.ChkMomo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMomo.Location = New System.Drawing.Point(98, 372)
        Me.ChkMomo.Name = "ChkMomo"
        Me.ChkMomo.Size = New System.Drawing.Size(14, 13)
        Me.ChkMomo.TabIndex = 32
        Me.ChkMomo.UseVisualStyleBackColor = True
        '
        'ChkMezam
        '
        Me.ChkMezam.AutoSize = True
        Me.ChkMezam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMezam.Location = New System.Drawing.Point(120, 371)
        Me.ChkMezam.Name = "ChkMezam"
        Me.ChkMezam.Size = New System.Drawing.Size(14, 13)
        Me.ChkMezam.TabIndex = 32
        Me.ChkMezam.UseVisualStyleBackColor = True
        '
        'ChkBoyo
        '
        Me.ChkBoyo.AutoSize = True
        Me.ChkBoyo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBoyo.Location = New System.Drawing.Point(136, 351)
        Me.ChkBoyo.Name = "ChkBoyo"
        Me.ChkBoyo.Size = New System.Drawing.Size(14, 13)
        Me.ChkBoyo.TabIndex = 32
        Me.ChkBoyo.UseVisualStyleBackColor = True
        '
        'ChkNgoKetunjia
        '
        Me.ChkNgoKetunjia.AutoSize = True
        Me.ChkNgoKetunjia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNgoKetunjia.Location = New System.Drawing.Point(142, 372)
        Me.ChkNgoKetunjia.Name = "ChkNgoKetunjia"
        Me.ChkNgoKetunjia.Size = New System.Drawing.Size(14, 13)
        Me.ChkNgoKetunjia.TabIndex = 32
        Me.ChkNgoKetunjia.UseVisualStyleBackColor = True
        '
        'ChkLebialem
        '
        Me.ChkLebialem.AutoSize = True
        Me.ChkLebialem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLebialem.Location = New System.Drawing.Point(104, 390)
        Me.ChkLebialem.Name = "ChkLebialem"
        Me.ChkLebialem.Size = New System.Drawing.Size(14, 13)
        Me.ChkLebialem.TabIndex = 57
        Me.ChkLebialem.UseVisualStyleBackColor = True
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(665, 297)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 64
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(665, 297)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 65
        Me.ImageTrouver.TabStop = False
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(690, 129)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 66
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon1
        '
        Me.Tampon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1.Enabled = False
        Me.Tampon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1.Location = New System.Drawing.Point(785, 440)
        Me.Tampon1.Name = "Tampon1"
        Me.Tampon1.ReadOnly = True
        Me.Tampon1.Size = New System.Drawing.Size(137, 23)
        Me.Tampon1.TabIndex = 66
        Me.Tampon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer2
        '
        Me.Masquer2.BackColor = System.Drawing.Color.White
        Me.Masquer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer2.Enabled = False
        Me.Masquer2.Location = New System.Drawing.Point(17, 12)
        Me.Masquer2.Multiline = True
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.ReadOnly = True
        Me.Masquer2.Size = New System.Drawing.Size(222, 275)
        Me.Masquer2.TabIndex = 17
        '
        'enonce
        '
        Me.enonce.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.enonce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.enonce.Enabled = False
        Me.enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enonce.ForeColor = System.Drawing.Color.Teal
        Me.enonce.Location = New System.Drawing.Point(535, 15)
        Me.enonce.Multiline = True
        Me.enonce.Name = "enonce"
        Me.enonce.ReadOnly = True
        Me.enonce.Size = New System.Drawing.Size(391, 101)
        Me.enonce.TabIndex = 67
        Me.enonce.Text = "Question"
        Me.enonce.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DepartCamerCacher
        '
        Me.DepartCamerCacher.Image = CType(resources.GetObject("DepartCamerCacher.Image"), System.Drawing.Image)
        Me.DepartCamerCacher.Location = New System.Drawing.Point(10, 5)
        Me.DepartCamerCacher.Name = "DepartCamerCacher"
        Me.DepartCamerCacher.Size = New System.Drawing.Size(515, 601)
        Me.DepartCamerCacher.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DepartCamerCacher.TabIndex = 9
        Me.DepartCamerCacher.TabStop = False
        '
        'Info1
        '
        Me.Info1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Info1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Info1.Enabled = False
        Me.Info1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info1.ForeColor = System.Drawing.Color.Teal
        Me.Info1.Location = New System.Drawing.Point(17, 12)
        Me.Info1.Multiline = True
        Me.Info1.Name = "Info1"
        Me.Info1.ReadOnly = True
        Me.Info1.Size = New System.Drawing.Size(222, 36)
        Me.Info1.TabIndex = 67
        Me.Info1.Text = "Région"
        '
        'Info2
        '
        Me.Info2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Info2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Info2.Enabled = False
        Me.Info2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info2.ForeColor = System.Drawing.Color.Teal
        Me.Info2.Location = New System.Drawing.Point(17, 47)
        Me.Info2.Multiline = True
        Me.Info2.Name = "Info2"
        Me.Info2.ReadOnly = True
        Me.Info2.Size = New System.Drawing.Size(222, 36)
        Me.Info2.TabIndex = 67
        Me.Info2.Text = "Chef lieux"
        '
        'Info3
        '
        Me.Info3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Info3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Info3.Enabled = False
        Me.Info3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info3.ForeColor = System.Drawing.Color.Teal
        Me.Info3.Location = New System.Drawing.Point(17, 83)
        Me.Info3.Multiline = True
        Me.Info3.Name = "Info3"
        Me.Info3.ReadOnly = True
        Me.Info3.Size = New System.Drawing.Size(222, 204)
        Me.Info3.TabIndex = 67
        Me.Info3.Text = "Arrondissements"
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(646, 250)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(204, 24)
        Me.TempsFini.TabIndex = 70
        Me.TempsFini.Text = "Oups, time is finished!!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(646, 250)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(178, 24)
        Me.TexteTrouver.TabIndex = 69
        Me.TexteTrouver.Text = "Bravoo, you found!!!"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(646, 250)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(213, 24)
        Me.TexteRater.TabIndex = 68
        Me.TexteRater.Text = "Nooo, make the efforts!!!"
        '
        'FDepartementCameroun
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(934, 611)
        Me.Controls.Add(Me.masquer1)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.DepartCamerCacher)
        Me.Controls.Add(Me.Info3)
        Me.Controls.Add(Me.Info2)
        Me.Controls.Add(Me.Info1)
        Me.Controls.Add(Me.enonce)
        Me.Controls.Add(Me.Tampon1)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.ChkNdian)
        Me.Controls.Add(Me.ChkKupeManenguba)
        Me.Controls.Add(Me.ChkLebialem)
        Me.Controls.Add(Me.ChkManyu)
        Me.Controls.Add(Me.ChkMeme)
        Me.Controls.Add(Me.ChkFako)
        Me.Controls.Add(Me.ChkMoungo)
        Me.Controls.Add(Me.ChkMfoundi)
        Me.Controls.Add(Me.ChkMefouEtAfamba)
        Me.Controls.Add(Me.ChkNyongEtSoo)
        Me.Controls.Add(Me.ChkNkam)
        Me.Controls.Add(Me.ChkMefouEtAkono)
        Me.Controls.Add(Me.ChkLekie)
        Me.Controls.Add(Me.ChkWouri)
        Me.Controls.Add(Me.ChkSanagaMaritime)
        Me.Controls.Add(Me.ChkMbamEtInoubou)
        Me.Controls.Add(Me.ChkNyongEtKelle)
        Me.Controls.Add(Me.ChkOcean)
        Me.Controls.Add(Me.ChkValleeDuNtem)
        Me.Controls.Add(Me.ChkMvila)
        Me.Controls.Add(Me.ChkDjaEtLobo)
        Me.Controls.Add(Me.ChkNyongEtMfoumou)
        Me.Controls.Add(Me.ChkHauteSanaga)
        Me.Controls.Add(Me.ChkMbamEtKim)
        Me.Controls.Add(Me.ChkHautNyong)
        Me.Controls.Add(Me.ChkLomEtDjerem)
        Me.Controls.Add(Me.ChkKadey)
        Me.Controls.Add(Me.ChkBoumbaEtNgoko)
        Me.Controls.Add(Me.ChkMayoBanyo)
        Me.Controls.Add(Me.ChkDjerem)
        Me.Controls.Add(Me.ChkMbere)
        Me.Controls.Add(Me.ChkVina)
        Me.Controls.Add(Me.ChkFaroEtDeo)
        Me.Controls.Add(Me.ChkFaro)
        Me.Controls.Add(Me.ChkMayoRey)
        Me.Controls.Add(Me.ChkBenoue)
        Me.Controls.Add(Me.ChkMayoLouti)
        Me.Controls.Add(Me.ChkkoungKhi)
        Me.Controls.Add(Me.ChkHautsPlateaux)
        Me.Controls.Add(Me.ChkMifi)
        Me.Controls.Add(Me.Chkbamboutos)
        Me.Controls.Add(Me.ChkMenoua)
        Me.Controls.Add(Me.ChkHautNkam)
        Me.Controls.Add(Me.ChkNde)
        Me.Controls.Add(Me.ChkBoyo)
        Me.Controls.Add(Me.ChkMezam)
        Me.Controls.Add(Me.ChkMomo)
        Me.Controls.Add(Me.ChkMenchum)
        Me.Controls.Add(Me.ChkDongaMantung)
        Me.Controls.Add(Me.ChkBui)
        Me.Controls.Add(Me.ChkNgoKetunjia)
        Me.Controls.Add(Me.ChkNoun)
        Me.Controls.Add(Me.ChkMayoTsanaga)
        Me.Controls.Add(Me.ChkMayoSava)
        Me.Controls.Add(Me.ChkDiamare)
        Me.Controls.Add(Me.ChkMayoKani)
        Me.Controls.Add(Me.ChkMayoDanay)
        Me.Controls.Add(Me.ChkLogonEtChari)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.DepartCamer)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(950, 650)
        Me.MinimumSize = New System.Drawing.Size(950, 650)
        Me.Name = "FDepartementCameroun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Education Civique et Morale"
        CType(Me.DepartCamer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartCamerCacher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
