<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MFLecturePartie1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MFLecturePartie1))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BtnSuivant = New System.Windows.Forms.Button
        Me.Ane = New System.Windows.Forms.PictureBox
        Me.aigle = New System.Windows.Forms.PictureBox
        Me.masquer = New System.Windows.Forms.TextBox
        Me.nomImage = New System.Windows.Forms.PictureBox
        Me.BtnLecture = New System.Windows.Forms.Button
        Me.ananas = New System.Windows.Forms.PictureBox
        Me.abeille = New System.Windows.Forms.PictureBox
        Me.baffle = New System.Windows.Forms.PictureBox
        Me.Ballon = New System.Windows.Forms.PictureBox
        Me.banane = New System.Windows.Forms.PictureBox
        Me.barrage = New System.Windows.Forms.PictureBox
        Me.bateau = New System.Windows.Forms.PictureBox
        Me.beignet = New System.Windows.Forms.PictureBox
        Me.buffle = New System.Windows.Forms.PictureBox
        Me.cacao = New System.Windows.Forms.PictureBox
        Me.cafe = New System.Windows.Forms.PictureBox
        Me.cameroun = New System.Windows.Forms.PictureBox
        Me.camion = New System.Windows.Forms.PictureBox
        Me.canard = New System.Windows.Forms.PictureBox
        Me.chameau = New System.Windows.Forms.PictureBox
        Me.champ = New System.Windows.Forms.PictureBox
        Me.chat = New System.Windows.Forms.PictureBox
        Me.chefferie = New System.Windows.Forms.PictureBox
        Me.cheval = New System.Windows.Forms.PictureBox
        Me.chevre = New System.Windows.Forms.PictureBox
        Me.chien = New System.Windows.Forms.PictureBox
        Me.chute = New System.Windows.Forms.PictureBox
        Me.cleUSB = New System.Windows.Forms.PictureBox
        Me.coq = New System.Windows.Forms.PictureBox
        Me.daim = New System.Windows.Forms.PictureBox
        Me.daine = New System.Windows.Forms.PictureBox
        Me.dindon = New System.Windows.Forms.PictureBox
        Me.drapeau = New System.Windows.Forms.PictureBox
        Me.ecureuil = New System.Windows.Forms.PictureBox
        Me.elephant = New System.Windows.Forms.PictureBox
        Me.fleur = New System.Windows.Forms.PictureBox
        Me.foret = New System.Windows.Forms.PictureBox
        Me.fourmi = New System.Windows.Forms.PictureBox
        Me.fruit = New System.Windows.Forms.PictureBox
        Me.gateau = New System.Windows.Forms.PictureBox
        Me.girafe = New System.Windows.Forms.PictureBox
        Me.huile = New System.Windows.Forms.PictureBox
        Me.ile = New System.Windows.Forms.PictureBox
        Me.insecte = New System.Windows.Forms.PictureBox
        Me.lait = New System.Windows.Forms.PictureBox
        Me.lapin = New System.Windows.Forms.PictureBox
        Me.lievre = New System.Windows.Forms.PictureBox
        Me.lion = New System.Windows.Forms.PictureBox
        Me.manege = New System.Windows.Forms.PictureBox
        Me.mangue = New System.Windows.Forms.PictureBox
        Me.montagne = New System.Windows.Forms.PictureBox
        Me.mouton = New System.Windows.Forms.PictureBox
        Me.musee = New System.Windows.Forms.PictureBox
        Me.oeuf = New System.Windows.Forms.PictureBox
        Me.oiseau = New System.Windows.Forms.PictureBox
        Me.titre = New System.Windows.Forms.PictureBox
        CType(Me.Ane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aigle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nomImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ananas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.abeille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.baffle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ballon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.banane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barrage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bateau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.beignet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.buffle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cacao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cafe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cameroun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.camion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.canard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chameau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.champ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chefferie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cheval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chevre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chien, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cleUSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.coq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.daim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.daine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dindon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.drapeau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ecureuil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.elephant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fleur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.foret, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fourmi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fruit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gateau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.girafe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.huile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.insecte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lapin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lievre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.manege, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mangue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.montagne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mouton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.musee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.oeuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.oiseau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.titre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(186, 453)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(128, 37)
        Me.BtnSuivant.TabIndex = 16
        Me.BtnSuivant.Text = "Suivant"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'Ane
        '
        Me.Ane.Image = CType(resources.GetObject("Ane.Image"), System.Drawing.Image)
        Me.Ane.Location = New System.Drawing.Point(126, 84)
        Me.Ane.Name = "Ane"
        Me.Ane.Size = New System.Drawing.Size(485, 294)
        Me.Ane.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ane.TabIndex = 9
        Me.Ane.TabStop = False
        '
        'aigle
        '
        Me.aigle.Image = CType(resources.GetObject("aigle.Image"), System.Drawing.Image)
        Me.aigle.Location = New System.Drawing.Point(126, 84)
        Me.aigle.Name = "aigle"
        Me.aigle.Size = New System.Drawing.Size(485, 294)
        Me.aigle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.aigle.TabIndex = 9
        Me.aigle.TabStop = False
        '
        'masquer
        '
        Me.masquer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer.Location = New System.Drawing.Point(53, 290)
        Me.masquer.Multiline = True
        Me.masquer.Name = "masquer"
        Me.masquer.Size = New System.Drawing.Size(617, 109)
        Me.masquer.TabIndex = 17
        '
        'nomImage
        '
        Me.nomImage.Image = CType(resources.GetObject("nomImage.Image"), System.Drawing.Image)
        Me.nomImage.Location = New System.Drawing.Point(126, 12)
        Me.nomImage.Name = "nomImage"
        Me.nomImage.Size = New System.Drawing.Size(485, 47)
        Me.nomImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.nomImage.TabIndex = 9
        Me.nomImage.TabStop = False
        '
        'BtnLecture
        '
        Me.BtnLecture.BackColor = System.Drawing.Color.Teal
        Me.BtnLecture.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLecture.ForeColor = System.Drawing.Color.White
        Me.BtnLecture.Location = New System.Drawing.Point(401, 453)
        Me.BtnLecture.Name = "BtnLecture"
        Me.BtnLecture.Size = New System.Drawing.Size(128, 37)
        Me.BtnLecture.TabIndex = 16
        Me.BtnLecture.Text = "Lecture"
        Me.BtnLecture.UseVisualStyleBackColor = False
        '
        'ananas
        '
        Me.ananas.Image = CType(resources.GetObject("ananas.Image"), System.Drawing.Image)
        Me.ananas.Location = New System.Drawing.Point(126, 84)
        Me.ananas.Name = "ananas"
        Me.ananas.Size = New System.Drawing.Size(485, 294)
        Me.ananas.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ananas.TabIndex = 9
        Me.ananas.TabStop = False
        '
        'abeille
        '
        Me.abeille.Image = CType(resources.GetObject("abeille.Image"), System.Drawing.Image)
        Me.abeille.Location = New System.Drawing.Point(126, 84)
        Me.abeille.Name = "abeille"
        Me.abeille.Size = New System.Drawing.Size(485, 294)
        Me.abeille.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.abeille.TabIndex = 9
        Me.abeille.TabStop = False
        '
        'baffle
        '
        Me.baffle.Image = CType(resources.GetObject("baffle.Image"), System.Drawing.Image)
        Me.baffle.Location = New System.Drawing.Point(126, 84)
        Me.baffle.Name = "baffle"
        Me.baffle.Size = New System.Drawing.Size(485, 294)
        Me.baffle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.baffle.TabIndex = 9
        Me.baffle.TabStop = False
        '
        'Ballon
        '
        Me.Ballon.Image = CType(resources.GetObject("Ballon.Image"), System.Drawing.Image)
        Me.Ballon.Location = New System.Drawing.Point(126, 84)
        Me.Ballon.Name = "Ballon"
        Me.Ballon.Size = New System.Drawing.Size(485, 294)
        Me.Ballon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ballon.TabIndex = 9
        Me.Ballon.TabStop = False
        '
        'banane
        '
        Me.banane.Image = CType(resources.GetObject("banane.Image"), System.Drawing.Image)
        Me.banane.Location = New System.Drawing.Point(126, 84)
        Me.banane.Name = "banane"
        Me.banane.Size = New System.Drawing.Size(485, 294)
        Me.banane.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.banane.TabIndex = 9
        Me.banane.TabStop = False
        '
        'barrage
        '
        Me.barrage.Image = CType(resources.GetObject("barrage.Image"), System.Drawing.Image)
        Me.barrage.Location = New System.Drawing.Point(126, 84)
        Me.barrage.Name = "barrage"
        Me.barrage.Size = New System.Drawing.Size(485, 294)
        Me.barrage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.barrage.TabIndex = 9
        Me.barrage.TabStop = False
        '
        'bateau
        '
        Me.bateau.Image = CType(resources.GetObject("bateau.Image"), System.Drawing.Image)
        Me.bateau.Location = New System.Drawing.Point(126, 84)
        Me.bateau.Name = "bateau"
        Me.bateau.Size = New System.Drawing.Size(485, 294)
        Me.bateau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bateau.TabIndex = 9
        Me.bateau.TabStop = False
        '
        'beignet
        '
        Me.beignet.Image = CType(resources.GetObject("beignet.Image"), System.Drawing.Image)
        Me.beignet.Location = New System.Drawing.Point(126, 84)
        Me.beignet.Name = "beignet"
        Me.beignet.Size = New System.Drawing.Size(485, 294)
        Me.beignet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.beignet.TabIndex = 9
        Me.beignet.TabStop = False
        '
        'buffle
        '
        Me.buffle.Image = CType(resources.GetObject("buffle.Image"), System.Drawing.Image)
        Me.buffle.Location = New System.Drawing.Point(126, 84)
        Me.buffle.Name = "buffle"
        Me.buffle.Size = New System.Drawing.Size(485, 294)
        Me.buffle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.buffle.TabIndex = 9
        Me.buffle.TabStop = False
        '
        'cacao
        '
        Me.cacao.Image = CType(resources.GetObject("cacao.Image"), System.Drawing.Image)
        Me.cacao.Location = New System.Drawing.Point(126, 84)
        Me.cacao.Name = "cacao"
        Me.cacao.Size = New System.Drawing.Size(485, 294)
        Me.cacao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cacao.TabIndex = 9
        Me.cacao.TabStop = False
        '
        'cafe
        '
        Me.cafe.Image = CType(resources.GetObject("cafe.Image"), System.Drawing.Image)
        Me.cafe.Location = New System.Drawing.Point(126, 84)
        Me.cafe.Name = "cafe"
        Me.cafe.Size = New System.Drawing.Size(485, 294)
        Me.cafe.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cafe.TabIndex = 9
        Me.cafe.TabStop = False
        '
        'cameroun
        '
        Me.cameroun.Image = CType(resources.GetObject("cameroun.Image"), System.Drawing.Image)
        Me.cameroun.Location = New System.Drawing.Point(126, 84)
        Me.cameroun.Name = "cameroun"
        Me.cameroun.Size = New System.Drawing.Size(485, 294)
        Me.cameroun.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cameroun.TabIndex = 9
        Me.cameroun.TabStop = False
        '
        'camion
        '
        Me.camion.Image = CType(resources.GetObject("camion.Image"), System.Drawing.Image)
        Me.camion.Location = New System.Drawing.Point(126, 84)
        Me.camion.Name = "camion"
        Me.camion.Size = New System.Drawing.Size(485, 294)
        Me.camion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.camion.TabIndex = 9
        Me.camion.TabStop = False
        '
        'canard
        '
        Me.canard.Image = CType(resources.GetObject("canard.Image"), System.Drawing.Image)
        Me.canard.Location = New System.Drawing.Point(126, 84)
        Me.canard.Name = "canard"
        Me.canard.Size = New System.Drawing.Size(485, 294)
        Me.canard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.canard.TabIndex = 9
        Me.canard.TabStop = False
        '
        'chameau
        '
        Me.chameau.Image = CType(resources.GetObject("chameau.Image"), System.Drawing.Image)
        Me.chameau.Location = New System.Drawing.Point(126, 84)
        Me.chameau.Name = "chameau"
        Me.chameau.Size = New System.Drawing.Size(485, 294)
        Me.chameau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.chameau.TabIndex = 9
        Me.chameau.TabStop = False
        '
        'champ
        '
        Me.champ.Image = CType(resources.GetObject("champ.Image"), System.Drawing.Image)
        Me.champ.Location = New System.Drawing.Point(126, 84)
        Me.champ.Name = "champ"
        Me.champ.Size = New System.Drawing.Size(485, 294)
        Me.champ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.champ.TabIndex = 9
        Me.champ.TabStop = False
        '
        'chat
        '
        Me.chat.Image = CType(resources.GetObject("chat.Image"), System.Drawing.Image)
        Me.chat.Location = New System.Drawing.Point(126, 84)
        Me.chat.Name = "chat"
        Me.chat.Size = New System.Drawing.Size(485, 294)
        Me.chat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.chat.TabIndex = 9
        Me.chat.TabStop = False
        '
        'chefferie
        '
        Me.chefferie.Image = CType(resources.GetObject("chefferie.Image"), System.Drawing.Image)
        Me.chefferie.Location = New System.Drawing.Point(126, 84)
        Me.chefferie.Name = "chefferie"
        Me.chefferie.Size = New System.Drawing.Size(485, 294)
        Me.chefferie.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.chefferie.TabIndex = 9
        Me.chefferie.TabStop = False
        '
        'cheval
        '
        Me.cheval.Image = CType(resources.GetObject("cheval.Image"), System.Drawing.Image)
        Me.cheval.Location = New System.Drawing.Point(126, 84)
        Me.cheval.Name = "cheval"
        Me.cheval.Size = New System.Drawing.Size(485, 294)
        Me.cheval.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cheval.TabIndex = 9
        Me.cheval.TabStop = False
        '
        'chevre
        '
        Me.chevre.Image = CType(resources.GetObject("chevre.Image"), System.Drawing.Image)
        Me.chevre.Location = New System.Drawing.Point(126, 84)
        Me.chevre.Name = "chevre"
        Me.chevre.Size = New System.Drawing.Size(485, 294)
        Me.chevre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.chevre.TabIndex = 9
        Me.chevre.TabStop = False
        '
        'chien
        '
        Me.chien.Image = CType(resources.GetObject("chien.Image"), System.Drawing.Image)
        Me.chien.Location = New System.Drawing.Point(126, 84)
        Me.chien.Name = "chien"
        Me.chien.Size = New System.Drawing.Size(485, 294)
        Me.chien.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.chien.TabIndex = 9
        Me.chien.TabStop = False
        '
        'chute
        '
        Me.chute.Image = CType(resources.GetObject("chute.Image"), System.Drawing.Image)
        Me.chute.Location = New System.Drawing.Point(126, 84)
        Me.chute.Name = "chute"
        Me.chute.Size = New System.Drawing.Size(485, 294)
        Me.chute.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.chute.TabIndex = 9
        Me.chute.TabStop = False
        '
        'cleUSB
        '
        Me.cleUSB.Image = CType(resources.GetObject("cleUSB.Image"), System.Drawing.Image)
        Me.cleUSB.Location = New System.Drawing.Point(126, 84)
        Me.cleUSB.Name = "cleUSB"
        Me.cleUSB.Size = New System.Drawing.Size(485, 294)
        Me.cleUSB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cleUSB.TabIndex = 9
        Me.cleUSB.TabStop = False
        '
        'coq
        '
        Me.coq.Image = CType(resources.GetObject("coq.Image"), System.Drawing.Image)
        Me.coq.Location = New System.Drawing.Point(126, 84)
        Me.coq.Name = "coq"
        Me.coq.Size = New System.Drawing.Size(485, 294)
        Me.coq.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.coq.TabIndex = 9
        Me.coq.TabStop = False
        '
        'daim
        '
        Me.daim.Image = CType(resources.GetObject("daim.Image"), System.Drawing.Image)
        Me.daim.Location = New System.Drawing.Point(126, 84)
        Me.daim.Name = "daim"
        Me.daim.Size = New System.Drawing.Size(485, 294)
        Me.daim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.daim.TabIndex = 9
        Me.daim.TabStop = False
        '
        'daine
        '
        Me.daine.Image = CType(resources.GetObject("daine.Image"), System.Drawing.Image)
        Me.daine.Location = New System.Drawing.Point(126, 84)
        Me.daine.Name = "daine"
        Me.daine.Size = New System.Drawing.Size(485, 294)
        Me.daine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.daine.TabIndex = 9
        Me.daine.TabStop = False
        '
        'dindon
        '
        Me.dindon.Image = CType(resources.GetObject("dindon.Image"), System.Drawing.Image)
        Me.dindon.Location = New System.Drawing.Point(126, 84)
        Me.dindon.Name = "dindon"
        Me.dindon.Size = New System.Drawing.Size(485, 294)
        Me.dindon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.dindon.TabIndex = 9
        Me.dindon.TabStop = False
        '
        'drapeau
        '
        Me.drapeau.Image = CType(resources.GetObject("drapeau.Image"), System.Drawing.Image)
        Me.drapeau.Location = New System.Drawing.Point(126, 84)
        Me.drapeau.Name = "drapeau"
        Me.drapeau.Size = New System.Drawing.Size(485, 294)
        Me.drapeau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.drapeau.TabIndex = 9
        Me.drapeau.TabStop = False
        '
        'ecureuil
        '
        Me.ecureuil.Image = CType(resources.GetObject("ecureuil.Image"), System.Drawing.Image)
        Me.ecureuil.Location = New System.Drawing.Point(126, 84)
        Me.ecureuil.Name = "ecureuil"
        Me.ecureuil.Size = New System.Drawing.Size(485, 294)
        Me.ecureuil.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ecureuil.TabIndex = 9
        Me.ecureuil.TabStop = False
        '
        'elephant
        '
        Me.elephant.Image = CType(resources.GetObject("elephant.Image"), System.Drawing.Image)
        Me.elephant.Location = New System.Drawing.Point(126, 84)
        Me.elephant.Name = "elephant"
        Me.elephant.Size = New System.Drawing.Size(485, 294)
        Me.elephant.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.elephant.TabIndex = 9
        Me.elephant.TabStop = False
        '
        'fleur
        '
        Me.fleur.Image = CType(resources.GetObject("fleur.Image"), System.Drawing.Image)
        Me.fleur.Location = New System.Drawing.Point(126, 84)
        Me.fleur.Name = "fleur"
        Me.fleur.Size = New System.Drawing.Size(485, 294)
        Me.fleur.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fleur.TabIndex = 9
        Me.fleur.TabStop = False
        '
        'foret
        '
        Me.foret.Image = CType(resources.GetObject("foret.Image"), System.Drawing.Image)
        Me.foret.Location = New System.Drawing.Point(126, 84)
        Me.foret.Name = "foret"
        Me.foret.Size = New System.Drawing.Size(485, 294)
        Me.foret.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.foret.TabIndex = 9
        Me.foret.TabStop = False
        '
        'fourmi
        '
        Me.fourmi.Image = CType(resources.GetObject("fourmi.Image"), System.Drawing.Image)
        Me.fourmi.Location = New System.Drawing.Point(126, 84)
        Me.fourmi.Name = "fourmi"
        Me.fourmi.Size = New System.Drawing.Size(485, 294)
        Me.fourmi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fourmi.TabIndex = 9
        Me.fourmi.TabStop = False
        '
        'fruit
        '
        Me.fruit.Image = CType(resources.GetObject("fruit.Image"), System.Drawing.Image)
        Me.fruit.Location = New System.Drawing.Point(126, 84)
        Me.fruit.Name = "fruit"
        Me.fruit.Size = New System.Drawing.Size(485, 294)
        Me.fruit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fruit.TabIndex = 9
        Me.fruit.TabStop = False
        '
        'gateau
        '
        Me.gateau.Image = CType(resources.GetObject("gateau.Image"), System.Drawing.Image)
        Me.gateau.Location = New System.Drawing.Point(126, 84)
        Me.gateau.Name = "gateau"
        Me.gateau.Size = New System.Drawing.Size(485, 294)
        Me.gateau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.gateau.TabIndex = 9
        Me.gateau.TabStop = False
        '
        'girafe
        '
        Me.girafe.Image = CType(resources.GetObject("girafe.Image"), System.Drawing.Image)
        Me.girafe.Location = New System.Drawing.Point(126, 84)
        Me.girafe.Name = "girafe"
        Me.girafe.Size = New System.Drawing.Size(485, 294)
        Me.girafe.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.girafe.TabIndex = 9
        Me.girafe.TabStop = False
        '
        'huile
        '
        Me.huile.Image = CType(resources.GetObject("huile.Image"), System.Drawing.Image)
        Me.huile.Location = New System.Drawing.Point(126, 84)
        Me.huile.Name = "huile"
        Me.huile.Size = New System.Drawing.Size(485, 294)
        Me.huile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.huile.TabIndex = 9
        Me.huile.TabStop = False
        '
        'ile
        '
        Me.ile.Image = CType(resources.GetObject("ile.Image"), System.Drawing.Image)
        Me.ile.Location = New System.Drawing.Point(126, 84)
        Me.ile.Name = "ile"
        Me.ile.Size = New System.Drawing.Size(485, 294)
        Me.ile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ile.TabIndex = 9
        Me.ile.TabStop = False
        '
        'insecte
        '
        Me.insecte.Image = CType(resources.GetObject("insecte.Image"), System.Drawing.Image)
        Me.insecte.Location = New System.Drawing.Point(126, 84)
        Me.insecte.Name = "insecte"
        Me.insecte.Size = New System.Drawing.Size(485, 294)
        Me.insecte.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.insecte.TabIndex = 9
        Me.insecte.TabStop = False
        '
        'lait
        '
        Me.lait.Image = CType(resources.GetObject("lait.Image"), System.Drawing.Image)
        Me.lait.Location = New System.Drawing.Point(126, 84)
        Me.lait.Name = "lait"
        Me.lait.Size = New System.Drawing.Size(485, 294)
        Me.lait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lait.TabIndex = 9
        Me.lait.TabStop = False
        '
        'lapin
        '
        Me.lapin.Image = CType(resources.GetObject("lapin.Image"), System.Drawing.Image)
        Me.lapin.Location = New System.Drawing.Point(126, 84)
        Me.lapin.Name = "lapin"
        Me.lapin.Size = New System.Drawing.Size(485, 294)
        Me.lapin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lapin.TabIndex = 9
        Me.lapin.TabStop = False
        '
        'lievre
        '
        Me.lievre.Image = CType(resources.GetObject("lievre.Image"), System.Drawing.Image)
        Me.lievre.Location = New System.Drawing.Point(126, 84)
        Me.lievre.Name = "lievre"
        Me.lievre.Size = New System.Drawing.Size(485, 294)
        Me.lievre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lievre.TabIndex = 9
        Me.lievre.TabStop = False
        '
        'lion
        '
        Me.lion.Image = CType(resources.GetObject("lion.Image"), System.Drawing.Image)
        Me.lion.Location = New System.Drawing.Point(126, 84)
        Me.lion.Name = "lion"
        Me.lion.Size = New System.Drawing.Size(485, 294)
        Me.lion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lion.TabIndex = 9
        Me.lion.TabStop = False
        '
        'manege
        '
        Me.manege.Image = CType(resources.GetObject("manege.Image"), System.Drawing.Image)
        Me.manege.Location = New System.Drawing.Point(126, 84)
        Me.manege.Name = "manege"
        Me.manege.Size = New System.Drawing.Size(485, 294)
        Me.manege.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.manege.TabIndex = 9
        Me.manege.TabStop = False
        '
        'mangue
        '
        Me.mangue.Image = CType(resources.GetObject("mangue.Image"), System.Drawing.Image)
        Me.mangue.Location = New System.Drawing.Point(126, 84)
        Me.mangue.Name = "mangue"
        Me.mangue.Size = New System.Drawing.Size(485, 294)
        Me.mangue.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.mangue.TabIndex = 9
        Me.mangue.TabStop = False
        '
        'montagne
        '
        Me.montagne.Image = CType(resources.GetObject("montagne.Image"), System.Drawing.Image)
        Me.montagne.Location = New System.Drawing.Point(126, 84)
        Me.montagne.Name = "montagne"
        Me.montagne.Size = New System.Drawing.Size(485, 294)
        Me.montagne.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.montagne.TabIndex = 9
        Me.montagne.TabStop = False
        '
        'mouton
        '
        Me.mouton.Image = CType(resources.GetObject("mouton.Image"), System.Drawing.Image)
        Me.mouton.Location = New System.Drawing.Point(126, 84)
        Me.mouton.Name = "mouton"
        Me.mouton.Size = New System.Drawing.Size(485, 294)
        Me.mouton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.mouton.TabIndex = 9
        Me.mouton.TabStop = False
        '
        'musee
        '
        Me.musee.Image = CType(resources.GetObject("musee.Image"), System.Drawing.Image)
        Me.musee.Location = New System.Drawing.Point(126, 84)
        Me.musee.Name = "musee"
        Me.musee.Size = New System.Drawing.Size(485, 294)
        Me.musee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.musee.TabIndex = 9
        Me.musee.TabStop = False
        '
        'oeuf
        '
        Me.oeuf.Image = CType(resources.GetObject("oeuf.Image"), System.Drawing.Image)
        Me.oeuf.Location = New System.Drawing.Point(126, 84)
        Me.oeuf.Name = "oeuf"
        Me.oeuf.Size = New System.Drawing.Size(485, 294)
        Me.oeuf.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.oeuf.TabIndex = 9
        Me.oeuf.TabStop = False
        '
        'oiseau
        '
        Me.oiseau.Image = CType(resources.GetObject("oiseau.Image"), System.Drawing.Image)
        Me.oiseau.Location = New System.Drawing.Point(126, 84)
        Me.oiseau.Name = "oiseau"
        Me.oiseau.Size = New System.Drawing.Size(485, 294)
        Me.oiseau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.oiseau.TabIndex = 9
        Me.oiseau.TabStop = False
        '
        'titre
        '
        Me.titre.Image = CType(resources.GetObject("titre.Image"), System.Drawing.Image)
        Me.titre.Location = New System.Drawing.Point(96, 65)
        Me.titre.Name = "titre"
        Me.titre.Size = New System.Drawing.Size(544, 350)
        Me.titre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.titre.TabIndex = 9
        Me.titre.TabStop = False
        '
        'MFLecturePartie1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(734, 511)
        Me.Controls.Add(Me.masquer)
        Me.Controls.Add(Me.BtnLecture)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.nomImage)
        Me.Controls.Add(Me.titre)
        Me.Controls.Add(Me.daine)
        Me.Controls.Add(Me.daim)
        Me.Controls.Add(Me.coq)
        Me.Controls.Add(Me.cleUSB)
        Me.Controls.Add(Me.chute)
        Me.Controls.Add(Me.chien)
        Me.Controls.Add(Me.chevre)
        Me.Controls.Add(Me.cheval)
        Me.Controls.Add(Me.chefferie)
        Me.Controls.Add(Me.chat)
        Me.Controls.Add(Me.champ)
        Me.Controls.Add(Me.chameau)
        Me.Controls.Add(Me.canard)
        Me.Controls.Add(Me.camion)
        Me.Controls.Add(Me.cameroun)
        Me.Controls.Add(Me.cafe)
        Me.Controls.Add(Me.cacao)
        Me.Controls.Add(Me.buffle)
        Me.Controls.Add(Me.beignet)
        Me.Controls.Add(Me.bateau)
        Me.Controls.Add(Me.barrage)
        Me.Controls.Add(Me.banane)
        Me.Controls.Add(Me.Ballon)
        Me.Controls.Add(Me.baffle)
        Me.Controls.Add(Me.abeille)
        Me.Controls.Add(Me.ananas)
        Me.Controls.Add(Me.aigle)
        Me.Controls.Add(Me.Ane)
        Me.Controls.Add(Me.oiseau)
        Me.Controls.Add(Me.oeuf)
        Me.Controls.Add(Me.musee)
        Me.Controls.Add(Me.mouton)
        Me.Controls.Add(Me.montagne)
        Me.Controls.Add(Me.mangue)
        Me.Controls.Add(Me.manege)
        Me.Controls.Add(Me.lion)
        Me.Controls.Add(Me.lievre)
        Me.Controls.Add(Me.lapin)
        Me.Controls.Add(Me.lait)
        Me.Controls.Add(Me.insecte)
        Me.Controls.Add(Me.ile)
        Me.Controls.Add(Me.huile)
        Me.Controls.Add(Me.girafe)
        Me.Controls.Add(Me.gateau)
        Me.Controls.Add(Me.fruit)
        Me.Controls.Add(Me.fourmi)
        Me.Controls.Add(Me.foret)
        Me.Controls.Add(Me.fleur)
        Me.Controls.Add(Me.elephant)
        Me.Controls.Add(Me.ecureuil)
        Me.Controls.Add(Me.drapeau)
        Me.Controls.Add(Me.dindon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(750, 550)
        Me.MinimumSize = New System.Drawing.Size(750, 550)
        Me.Name = "MFLecturePartie1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lecture avec image"
        CType(Me.Ane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aigle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nomImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ananas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.abeille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.baffle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ballon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.banane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barrage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bateau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.beignet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.buffle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cacao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cafe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cameroun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.camion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.canard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chameau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.champ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chefferie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cheval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chevre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chien, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cleUSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.coq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.daim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.daine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dindon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.drapeau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ecureuil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.elephant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fleur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.foret, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fourmi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fruit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gateau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.girafe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.huile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.insecte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lapin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lievre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.manege, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mangue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.montagne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mouton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.musee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.oeuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.oiseau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.titre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents Ane As System.Windows.Forms.PictureBox
    Friend WithEvents aigle As System.Windows.Forms.PictureBox
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents nomImage As System.Windows.Forms.PictureBox
    Friend WithEvents BtnLecture As System.Windows.Forms.Button
    Friend WithEvents ananas As System.Windows.Forms.PictureBox
    Friend WithEvents abeille As System.Windows.Forms.PictureBox
    Friend WithEvents baffle As System.Windows.Forms.PictureBox
    Friend WithEvents Ballon As System.Windows.Forms.PictureBox
    Friend WithEvents banane As System.Windows.Forms.PictureBox
    Friend WithEvents barrage As System.Windows.Forms.PictureBox
    Friend WithEvents bateau As System.Windows.Forms.PictureBox
    Friend WithEvents beignet As System.Windows.Forms.PictureBox
    Friend WithEvents buffle As System.Windows.Forms.PictureBox
    Friend WithEvents cacao As System.Windows.Forms.PictureBox
    Friend WithEvents cafe As System.Windows.Forms.PictureBox
    Friend WithEvents cameroun As System.Windows.Forms.PictureBox
    Friend WithEvents camion As System.Windows.Forms.PictureBox
    Friend WithEvents canard As System.Windows.Forms.PictureBox
    Friend WithEvents chameau As System.Windows.Forms.PictureBox
    Friend WithEvents champ As System.Windows.Forms.PictureBox
    Friend WithEvents chat As System.Windows.Forms.PictureBox
    Friend WithEvents chefferie As System.Windows.Forms.PictureBox
    Friend WithEvents cheval As System.Windows.Forms.PictureBox
    Friend WithEvents chevre As System.Windows.Forms.PictureBox
    Friend WithEvents chien As System.Windows.Forms.PictureBox
    Friend WithEvents chute As System.Windows.Forms.PictureBox
    Friend WithEvents cleUSB As System.Windows.Forms.PictureBox
    Friend WithEvents coq As System.Windows.Forms.PictureBox
    Friend WithEvents daim As System.Windows.Forms.PictureBox
    Friend WithEvents daine As System.Windows.Forms.PictureBox
    Friend WithEvents dindon As System.Windows.Forms.PictureBox
    Friend WithEvents drapeau As System.Windows.Forms.PictureBox
    Friend WithEvents ecureuil As System.Windows.Forms.PictureBox
    Friend WithEvents elephant As System.Windows.Forms.PictureBox
    Friend WithEvents fleur As System.Windows.Forms.PictureBox
    Friend WithEvents foret As System.Windows.Forms.PictureBox
    Friend WithEvents fourmi As System.Windows.Forms.PictureBox
    Friend WithEvents fruit As System.Windows.Forms.PictureBox
    Friend WithEvents gateau As System.Windows.Forms.PictureBox
    Friend WithEvents girafe As System.Windows.Forms.PictureBox
    Friend WithEvents huile As System.Windows.Forms.PictureBox
    Friend WithEvents ile As System.Windows.Forms.PictureBox
    Friend WithEvents insecte As System.Windows.Forms.PictureBox
    Friend WithEvents lait As System.Windows.Forms.PictureBox
    Friend WithEvents lapin As System.Windows.Forms.PictureBox
    Friend WithEvents lievre As System.Windows.Forms.PictureBox
    Friend WithEvents lion As System.Windows.Forms.PictureBox
    Friend WithEvents manege As System.Windows.Forms.PictureBox
    Friend WithEvents mangue As System.Windows.Forms.PictureBox
    Friend WithEvents montagne As System.Windows.Forms.PictureBox
    Friend WithEvents mouton As System.Windows.Forms.PictureBox
    Friend WithEvents musee As System.Windows.Forms.PictureBox
    Friend WithEvents oeuf As System.Windows.Forms.PictureBox
    Friend WithEvents oiseau As System.Windows.Forms.PictureBox
    Friend WithEvents titre As System.Windows.Forms.PictureBox
End Class
