<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MFNombres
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MFNombres))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tampon1 = New System.Windows.Forms.TextBox
        Me.tampon2 = New System.Windows.Forms.TextBox
        Me.BtnSuivant = New System.Windows.Forms.Button
        Me.BtnPrecedent = New System.Windows.Forms.Button
        Me.Chiffre = New System.Windows.Forms.Label
        Me.Lettre = New System.Windows.Forms.Label
        Me.NbreFruit = New System.Windows.Forms.TextBox
        Me.BtnQuitter = New System.Windows.Forms.Button
        Me.deux = New System.Windows.Forms.PictureBox
        Me.VingtUn = New System.Windows.Forms.PictureBox
        Me.cinq = New System.Windows.Forms.PictureBox
        Me.Vingt = New System.Windows.Forms.PictureBox
        Me.sept = New System.Windows.Forms.PictureBox
        Me.VingtQuatre = New System.Windows.Forms.PictureBox
        Me.DixSept = New System.Windows.Forms.PictureBox
        Me.huit = New System.Windows.Forms.PictureBox
        Me.VingtDeux = New System.Windows.Forms.PictureBox
        Me.un = New System.Windows.Forms.PictureBox
        Me.VingtTrois = New System.Windows.Forms.PictureBox
        Me.quatre = New System.Windows.Forms.PictureBox
        Me.DixHuit = New System.Windows.Forms.PictureBox
        Me.trois = New System.Windows.Forms.PictureBox
        Me.seize = New System.Windows.Forms.PictureBox
        Me.VingtCinq = New System.Windows.Forms.PictureBox
        Me.six = New System.Windows.Forms.PictureBox
        Me.DixNeuf = New System.Windows.Forms.PictureBox
        Me.treize = New System.Windows.Forms.PictureBox
        Me.douze = New System.Windows.Forms.PictureBox
        Me.onze = New System.Windows.Forms.PictureBox
        Me.neuf = New System.Windows.Forms.PictureBox
        Me.quinze = New System.Windows.Forms.PictureBox
        Me.quatorze = New System.Windows.Forms.PictureBox
        Me.dix = New System.Windows.Forms.PictureBox
        Me.VingtSix = New System.Windows.Forms.PictureBox
        Me.Trente = New System.Windows.Forms.PictureBox
        Me.VingtSept = New System.Windows.Forms.PictureBox
        Me.VingtHuit = New System.Windows.Forms.PictureBox
        Me.VingtNeuf = New System.Windows.Forms.PictureBox
        CType(Me.deux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VingtUn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cinq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vingt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sept, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VingtQuatre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DixSept, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.huit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VingtDeux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.un, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VingtTrois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quatre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DixHuit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trois, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VingtCinq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.six, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DixNeuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.treize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.douze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.onze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.neuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quinze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quatorze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VingtSix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Trente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VingtSept, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VingtHuit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VingtNeuf, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(338, 416)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(131, 33)
        Me.BtnSuivant.TabIndex = 35
        Me.BtnSuivant.Text = "Suivant >>"
        Me.BtnSuivant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'BtnPrecedent
        '
        Me.BtnPrecedent.BackColor = System.Drawing.Color.Teal
        Me.BtnPrecedent.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrecedent.ForeColor = System.Drawing.Color.White
        Me.BtnPrecedent.Location = New System.Drawing.Point(134, 416)
        Me.BtnPrecedent.Name = "BtnPrecedent"
        Me.BtnPrecedent.Size = New System.Drawing.Size(155, 33)
        Me.BtnPrecedent.TabIndex = 34
        Me.BtnPrecedent.Text = "<< Précédent"
        Me.BtnPrecedent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPrecedent.UseVisualStyleBackColor = False
        '
        'Chiffre
        '
        Me.Chiffre.AutoSize = True
        Me.Chiffre.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chiffre.ForeColor = System.Drawing.Color.Magenta
        Me.Chiffre.Location = New System.Drawing.Point(12, 9)
        Me.Chiffre.Name = "Chiffre"
        Me.Chiffre.Size = New System.Drawing.Size(83, 88)
        Me.Chiffre.TabIndex = 24
        Me.Chiffre.Text = "0"
        Me.Chiffre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lettre
        '
        Me.Lettre.AutoSize = True
        Me.Lettre.Font = New System.Drawing.Font("Tempus Sans ITC", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lettre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lettre.Location = New System.Drawing.Point(446, 9)
        Me.Lettre.Name = "Lettre"
        Me.Lettre.Size = New System.Drawing.Size(118, 62)
        Me.Lettre.TabIndex = 24
        Me.Lettre.Text = "zéro"
        Me.Lettre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NbreFruit
        '
        Me.NbreFruit.BackColor = System.Drawing.Color.White
        Me.NbreFruit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NbreFruit.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbreFruit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NbreFruit.Location = New System.Drawing.Point(164, 26)
        Me.NbreFruit.Name = "NbreFruit"
        Me.NbreFruit.Size = New System.Drawing.Size(106, 38)
        Me.NbreFruit.TabIndex = 36
        Me.NbreFruit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnQuitter
        '
        Me.BtnQuitter.BackColor = System.Drawing.Color.Red
        Me.BtnQuitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuitter.ForeColor = System.Drawing.Color.White
        Me.BtnQuitter.Location = New System.Drawing.Point(526, 416)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(155, 33)
        Me.BtnQuitter.TabIndex = 34
        Me.BtnQuitter.Text = "Quitter"
        Me.BtnQuitter.UseVisualStyleBackColor = False
        '
        'deux
        '
        Me.deux.Image = CType(resources.GetObject("deux.Image"), System.Drawing.Image)
        Me.deux.Location = New System.Drawing.Point(264, 142)
        Me.deux.Name = "deux"
        Me.deux.Size = New System.Drawing.Size(30, 35)
        Me.deux.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.deux.TabIndex = 37
        Me.deux.TabStop = False
        '
        'VingtUn
        '
        Me.VingtUn.Image = CType(resources.GetObject("VingtUn.Image"), System.Drawing.Image)
        Me.VingtUn.Location = New System.Drawing.Point(353, 125)
        Me.VingtUn.Name = "VingtUn"
        Me.VingtUn.Size = New System.Drawing.Size(30, 35)
        Me.VingtUn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VingtUn.TabIndex = 37
        Me.VingtUn.TabStop = False
        '
        'cinq
        '
        Me.cinq.Image = CType(resources.GetObject("cinq.Image"), System.Drawing.Image)
        Me.cinq.Location = New System.Drawing.Point(295, 265)
        Me.cinq.Name = "cinq"
        Me.cinq.Size = New System.Drawing.Size(30, 35)
        Me.cinq.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cinq.TabIndex = 37
        Me.cinq.TabStop = False
        '
        'Vingt
        '
        Me.Vingt.Image = CType(resources.GetObject("Vingt.Image"), System.Drawing.Image)
        Me.Vingt.Location = New System.Drawing.Point(347, 248)
        Me.Vingt.Name = "Vingt"
        Me.Vingt.Size = New System.Drawing.Size(30, 35)
        Me.Vingt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Vingt.TabIndex = 37
        Me.Vingt.TabStop = False
        '
        'sept
        '
        Me.sept.Image = CType(resources.GetObject("sept.Image"), System.Drawing.Image)
        Me.sept.Location = New System.Drawing.Point(431, 230)
        Me.sept.Name = "sept"
        Me.sept.Size = New System.Drawing.Size(30, 35)
        Me.sept.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.sept.TabIndex = 37
        Me.sept.TabStop = False
        '
        'VingtQuatre
        '
        Me.VingtQuatre.Image = CType(resources.GetObject("VingtQuatre.Image"), System.Drawing.Image)
        Me.VingtQuatre.Location = New System.Drawing.Point(487, 230)
        Me.VingtQuatre.Name = "VingtQuatre"
        Me.VingtQuatre.Size = New System.Drawing.Size(30, 35)
        Me.VingtQuatre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VingtQuatre.TabIndex = 37
        Me.VingtQuatre.TabStop = False
        '
        'DixSept
        '
        Me.DixSept.Image = CType(resources.GetObject("DixSept.Image"), System.Drawing.Image)
        Me.DixSept.Location = New System.Drawing.Point(628, 142)
        Me.DixSept.Name = "DixSept"
        Me.DixSept.Size = New System.Drawing.Size(30, 35)
        Me.DixSept.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DixSept.TabIndex = 37
        Me.DixSept.TabStop = False
        '
        'huit
        '
        Me.huit.Image = CType(resources.GetObject("huit.Image"), System.Drawing.Image)
        Me.huit.Location = New System.Drawing.Point(431, 301)
        Me.huit.Name = "huit"
        Me.huit.Size = New System.Drawing.Size(30, 35)
        Me.huit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.huit.TabIndex = 37
        Me.huit.TabStop = False
        '
        'VingtDeux
        '
        Me.VingtDeux.Image = CType(resources.GetObject("VingtDeux.Image"), System.Drawing.Image)
        Me.VingtDeux.Location = New System.Drawing.Point(501, 320)
        Me.VingtDeux.Name = "VingtDeux"
        Me.VingtDeux.Size = New System.Drawing.Size(30, 35)
        Me.VingtDeux.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VingtDeux.TabIndex = 37
        Me.VingtDeux.TabStop = False
        '
        'un
        '
        Me.un.Image = CType(resources.GetObject("un.Image"), System.Drawing.Image)
        Me.un.Location = New System.Drawing.Point(523, 195)
        Me.un.Name = "un"
        Me.un.Size = New System.Drawing.Size(30, 35)
        Me.un.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.un.TabIndex = 37
        Me.un.TabStop = False
        '
        'VingtTrois
        '
        Me.VingtTrois.Image = CType(resources.GetObject("VingtTrois.Image"), System.Drawing.Image)
        Me.VingtTrois.Location = New System.Drawing.Point(468, 167)
        Me.VingtTrois.Name = "VingtTrois"
        Me.VingtTrois.Size = New System.Drawing.Size(30, 35)
        Me.VingtTrois.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VingtTrois.TabIndex = 37
        Me.VingtTrois.TabStop = False
        '
        'quatre
        '
        Me.quatre.Image = CType(resources.GetObject("quatre.Image"), System.Drawing.Image)
        Me.quatre.Location = New System.Drawing.Point(593, 330)
        Me.quatre.Name = "quatre"
        Me.quatre.Size = New System.Drawing.Size(30, 35)
        Me.quatre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.quatre.TabIndex = 37
        Me.quatre.TabStop = False
        '
        'DixHuit
        '
        Me.DixHuit.Image = CType(resources.GetObject("DixHuit.Image"), System.Drawing.Image)
        Me.DixHuit.Location = New System.Drawing.Point(225, 248)
        Me.DixHuit.Name = "DixHuit"
        Me.DixHuit.Size = New System.Drawing.Size(30, 35)
        Me.DixHuit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DixHuit.TabIndex = 37
        Me.DixHuit.TabStop = False
        '
        'trois
        '
        Me.trois.Image = CType(resources.GetObject("trois.Image"), System.Drawing.Image)
        Me.trois.Location = New System.Drawing.Point(264, 192)
        Me.trois.Name = "trois"
        Me.trois.Size = New System.Drawing.Size(30, 35)
        Me.trois.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.trois.TabIndex = 37
        Me.trois.TabStop = False
        '
        'seize
        '
        Me.seize.Image = CType(resources.GetObject("seize.Image"), System.Drawing.Image)
        Me.seize.Location = New System.Drawing.Point(648, 265)
        Me.seize.Name = "seize"
        Me.seize.Size = New System.Drawing.Size(30, 35)
        Me.seize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.seize.TabIndex = 37
        Me.seize.TabStop = False
        '
        'VingtCinq
        '
        Me.VingtCinq.Image = CType(resources.GetObject("VingtCinq.Image"), System.Drawing.Image)
        Me.VingtCinq.Location = New System.Drawing.Point(182, 182)
        Me.VingtCinq.Name = "VingtCinq"
        Me.VingtCinq.Size = New System.Drawing.Size(30, 35)
        Me.VingtCinq.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VingtCinq.TabIndex = 37
        Me.VingtCinq.TabStop = False
        '
        'six
        '
        Me.six.Image = CType(resources.GetObject("six.Image"), System.Drawing.Image)
        Me.six.Location = New System.Drawing.Point(186, 301)
        Me.six.Name = "six"
        Me.six.Size = New System.Drawing.Size(30, 35)
        Me.six.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.six.TabIndex = 37
        Me.six.TabStop = False
        '
        'DixNeuf
        '
        Me.DixNeuf.Image = CType(resources.GetObject("DixNeuf.Image"), System.Drawing.Image)
        Me.DixNeuf.Location = New System.Drawing.Point(330, 330)
        Me.DixNeuf.Name = "DixNeuf"
        Me.DixNeuf.Size = New System.Drawing.Size(30, 35)
        Me.DixNeuf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DixNeuf.TabIndex = 37
        Me.DixNeuf.TabStop = False
        '
        'treize
        '
        Me.treize.Image = CType(resources.GetObject("treize.Image"), System.Drawing.Image)
        Me.treize.Location = New System.Drawing.Point(431, 111)
        Me.treize.Name = "treize"
        Me.treize.Size = New System.Drawing.Size(30, 35)
        Me.treize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.treize.TabIndex = 37
        Me.treize.TabStop = False
        '
        'douze
        '
        Me.douze.Image = CType(resources.GetObject("douze.Image"), System.Drawing.Image)
        Me.douze.Location = New System.Drawing.Point(668, 210)
        Me.douze.Name = "douze"
        Me.douze.Size = New System.Drawing.Size(30, 35)
        Me.douze.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.douze.TabIndex = 37
        Me.douze.TabStop = False
        '
        'onze
        '
        Me.onze.Image = CType(resources.GetObject("onze.Image"), System.Drawing.Image)
        Me.onze.Location = New System.Drawing.Point(418, 172)
        Me.onze.Name = "onze"
        Me.onze.Size = New System.Drawing.Size(30, 35)
        Me.onze.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.onze.TabIndex = 37
        Me.onze.TabStop = False
        '
        'neuf
        '
        Me.neuf.Image = CType(resources.GetObject("neuf.Image"), System.Drawing.Image)
        Me.neuf.Location = New System.Drawing.Point(583, 100)
        Me.neuf.Name = "neuf"
        Me.neuf.Size = New System.Drawing.Size(30, 35)
        Me.neuf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.neuf.TabIndex = 37
        Me.neuf.TabStop = False
        '
        'quinze
        '
        Me.quinze.Image = CType(resources.GetObject("quinze.Image"), System.Drawing.Image)
        Me.quinze.Location = New System.Drawing.Point(558, 154)
        Me.quinze.Name = "quinze"
        Me.quinze.Size = New System.Drawing.Size(30, 35)
        Me.quinze.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.quinze.TabIndex = 37
        Me.quinze.TabStop = False
        '
        'quatorze
        '
        Me.quatorze.Image = CType(resources.GetObject("quatorze.Image"), System.Drawing.Image)
        Me.quatorze.Location = New System.Drawing.Point(523, 125)
        Me.quatorze.Name = "quatorze"
        Me.quatorze.Size = New System.Drawing.Size(30, 35)
        Me.quatorze.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.quatorze.TabIndex = 37
        Me.quatorze.TabStop = False
        '
        'dix
        '
        Me.dix.Image = CType(resources.GetObject("dix.Image"), System.Drawing.Image)
        Me.dix.Location = New System.Drawing.Point(347, 182)
        Me.dix.Name = "dix"
        Me.dix.Size = New System.Drawing.Size(30, 35)
        Me.dix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.dix.TabIndex = 37
        Me.dix.TabStop = False
        '
        'VingtSix
        '
        Me.VingtSix.Image = CType(resources.GetObject("VingtSix.Image"), System.Drawing.Image)
        Me.VingtSix.Location = New System.Drawing.Point(393, 265)
        Me.VingtSix.Name = "VingtSix"
        Me.VingtSix.Size = New System.Drawing.Size(30, 35)
        Me.VingtSix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VingtSix.TabIndex = 37
        Me.VingtSix.TabStop = False
        '
        'Trente
        '
        Me.Trente.Image = CType(resources.GetObject("Trente.Image"), System.Drawing.Image)
        Me.Trente.Location = New System.Drawing.Point(546, 265)
        Me.Trente.Name = "Trente"
        Me.Trente.Size = New System.Drawing.Size(30, 35)
        Me.Trente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Trente.TabIndex = 37
        Me.Trente.TabStop = False
        '
        'VingtSept
        '
        Me.VingtSept.Image = CType(resources.GetObject("VingtSept.Image"), System.Drawing.Image)
        Me.VingtSept.Location = New System.Drawing.Point(264, 320)
        Me.VingtSept.Name = "VingtSept"
        Me.VingtSept.Size = New System.Drawing.Size(30, 35)
        Me.VingtSept.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VingtSept.TabIndex = 37
        Me.VingtSept.TabStop = False
        '
        'VingtHuit
        '
        Me.VingtHuit.Image = CType(resources.GetObject("VingtHuit.Image"), System.Drawing.Image)
        Me.VingtHuit.Location = New System.Drawing.Point(153, 248)
        Me.VingtHuit.Name = "VingtHuit"
        Me.VingtHuit.Size = New System.Drawing.Size(30, 35)
        Me.VingtHuit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VingtHuit.TabIndex = 37
        Me.VingtHuit.TabStop = False
        '
        'VingtNeuf
        '
        Me.VingtNeuf.Image = CType(resources.GetObject("VingtNeuf.Image"), System.Drawing.Image)
        Me.VingtNeuf.Location = New System.Drawing.Point(593, 210)
        Me.VingtNeuf.Name = "VingtNeuf"
        Me.VingtNeuf.Size = New System.Drawing.Size(30, 35)
        Me.VingtNeuf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VingtNeuf.TabIndex = 37
        Me.VingtNeuf.TabStop = False
        '
        'MFNombres
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 461)
        Me.ControlBox = False
        Me.Controls.Add(Me.DixNeuf)
        Me.Controls.Add(Me.dix)
        Me.Controls.Add(Me.six)
        Me.Controls.Add(Me.VingtDeux)
        Me.Controls.Add(Me.VingtNeuf)
        Me.Controls.Add(Me.VingtCinq)
        Me.Controls.Add(Me.huit)
        Me.Controls.Add(Me.seize)
        Me.Controls.Add(Me.quatorze)
        Me.Controls.Add(Me.VingtHuit)
        Me.Controls.Add(Me.VingtQuatre)
        Me.Controls.Add(Me.trois)
        Me.Controls.Add(Me.DixSept)
        Me.Controls.Add(Me.quinze)
        Me.Controls.Add(Me.DixHuit)
        Me.Controls.Add(Me.neuf)
        Me.Controls.Add(Me.sept)
        Me.Controls.Add(Me.quatre)
        Me.Controls.Add(Me.VingtSept)
        Me.Controls.Add(Me.Vingt)
        Me.Controls.Add(Me.onze)
        Me.Controls.Add(Me.Trente)
        Me.Controls.Add(Me.VingtTrois)
        Me.Controls.Add(Me.douze)
        Me.Controls.Add(Me.cinq)
        Me.Controls.Add(Me.un)
        Me.Controls.Add(Me.treize)
        Me.Controls.Add(Me.VingtSix)
        Me.Controls.Add(Me.VingtUn)
        Me.Controls.Add(Me.deux)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Controls.Add(Me.NbreFruit)
        Me.Controls.Add(Me.Lettre)
        Me.Controls.Add(Me.Chiffre)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.BtnPrecedent)
        Me.Controls.Add(Me.tampon2)
        Me.Controls.Add(Me.tampon1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(810, 500)
        Me.MinimumSize = New System.Drawing.Size(810, 500)
        Me.Name = "MFNombres"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les nombres"
        CType(Me.deux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VingtUn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cinq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vingt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sept, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VingtQuatre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DixSept, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.huit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VingtDeux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.un, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VingtTrois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quatre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DixHuit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trois, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.seize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VingtCinq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.six, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DixNeuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.treize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.douze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.onze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.neuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quinze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quatorze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VingtSix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Trente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VingtSept, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VingtHuit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VingtNeuf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tampon1 As System.Windows.Forms.TextBox
    Friend WithEvents tampon2 As System.Windows.Forms.TextBox
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents BtnPrecedent As System.Windows.Forms.Button
    Friend WithEvents Chiffre As System.Windows.Forms.Label
    Friend WithEvents Lettre As System.Windows.Forms.Label
    Friend WithEvents NbreFruit As System.Windows.Forms.TextBox
    Friend WithEvents BtnQuitter As System.Windows.Forms.Button
    Friend WithEvents deux As System.Windows.Forms.PictureBox
    Friend WithEvents VingtUn As System.Windows.Forms.PictureBox
    Friend WithEvents cinq As System.Windows.Forms.PictureBox
    Friend WithEvents Vingt As System.Windows.Forms.PictureBox
    Friend WithEvents sept As System.Windows.Forms.PictureBox
    Friend WithEvents VingtQuatre As System.Windows.Forms.PictureBox
    Friend WithEvents DixSept As System.Windows.Forms.PictureBox
    Friend WithEvents huit As System.Windows.Forms.PictureBox
    Friend WithEvents VingtDeux As System.Windows.Forms.PictureBox
    Friend WithEvents un As System.Windows.Forms.PictureBox
    Friend WithEvents VingtTrois As System.Windows.Forms.PictureBox
    Friend WithEvents quatre As System.Windows.Forms.PictureBox
    Friend WithEvents DixHuit As System.Windows.Forms.PictureBox
    Friend WithEvents trois As System.Windows.Forms.PictureBox
    Friend WithEvents seize As System.Windows.Forms.PictureBox
    Friend WithEvents VingtCinq As System.Windows.Forms.PictureBox
    Friend WithEvents six As System.Windows.Forms.PictureBox
    Friend WithEvents DixNeuf As System.Windows.Forms.PictureBox
    Friend WithEvents treize As System.Windows.Forms.PictureBox
    Friend WithEvents douze As System.Windows.Forms.PictureBox
    Friend WithEvents onze As System.Windows.Forms.PictureBox
    Friend WithEvents neuf As System.Windows.Forms.PictureBox
    Friend WithEvents quinze As System.Windows.Forms.PictureBox
    Friend WithEvents quatorze As System.Windows.Forms.PictureBox
    Friend WithEvents dix As System.Windows.Forms.PictureBox
    Friend WithEvents VingtSix As System.Windows.Forms.PictureBox
    Friend WithEvents Trente As System.Windows.Forms.PictureBox
    Friend WithEvents VingtSept As System.Windows.Forms.PictureBox
    Friend WithEvents VingtHuit As System.Windows.Forms.PictureBox
    Friend WithEvents VingtNeuf As System.Windows.Forms.PictureBox
End Class
