<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceDevoirF1F5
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceDevoirF1F5))
        Me.BtnEnglishPresentTensePrimaire = New System.Windows.Forms.Button()
        Me.BtnEnglishHomonymPrimaire = New System.Windows.Forms.Button()
        Me.BtnEnglishAntonymPrimaire = New System.Windows.Forms.Button()
        Me.BtnEnglishArticlesPrimaire = New System.Windows.Forms.Button()
        Me.BtnLettrePrimaire = New System.Windows.Forms.Button()
        Me.BtnArticleGenrePrimaire = New System.Windows.Forms.Button()
        Me.BtnAntoSynoHomoPrimaire = New System.Windows.Forms.Button()
        Me.BtnPlurielPrimaire = New System.Windows.Forms.Button()
        Me.BtnPronomPrimaire = New System.Windows.Forms.Button()
        Me.BtnPresentSimpleIndicaPrimaire = New System.Windows.Forms.Button()
        Me.BtnFuturSimpleIndicaPrimaire = New System.Windows.Forms.Button()
        Me.BtnImparfaitSimpleIndicaPrimaire = New System.Windows.Forms.Button()
        Me.BtnPasseSimpleIndicaPrimaire = New System.Windows.Forms.Button()
        Me.BtnPasseComposeIndicaPrimaire = New System.Windows.Forms.Button()
        Me.BtnEnglishPastTensePrimaire = New System.Windows.Forms.Button()
        Me.BtnEnglishPastParticiplePrimaire = New System.Windows.Forms.Button()
        Me.BtnLesVerbes = New System.Windows.Forms.Button()
        Me.BtnLesAccords = New System.Windows.Forms.Button()
        Me.BtnFrancaisAnglais = New System.Windows.Forms.Button()
        Me.BtnAnglaisFrancais = New System.Windows.Forms.Button()
        Me.BtnCultureGenerale1 = New System.Windows.Forms.Button()
        Me.BtnCultureGenerale2 = New System.Windows.Forms.Button()
        Me.BtnTicN1 = New System.Windows.Forms.Button()
        Me.BtnTicN2 = New System.Windows.Forms.Button()
        Me.MathsHomeWorks = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'BtnEnglishPresentTensePrimaire
        '
        Me.BtnEnglishPresentTensePrimaire.BackColor = System.Drawing.Color.Teal
        Me.BtnEnglishPresentTensePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnglishPresentTensePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnEnglishPresentTensePrimaire.Location = New System.Drawing.Point(487, 129)
        Me.BtnEnglishPresentTensePrimaire.Name = "BtnEnglishPresentTensePrimaire"
        Me.BtnEnglishPresentTensePrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnEnglishPresentTensePrimaire.TabIndex = 23
        Me.BtnEnglishPresentTensePrimaire.Text = "Present tense"
        Me.BtnEnglishPresentTensePrimaire.UseVisualStyleBackColor = False
        '
        'BtnEnglishHomonymPrimaire
        '
        Me.BtnEnglishHomonymPrimaire.BackColor = System.Drawing.Color.Teal
        Me.BtnEnglishHomonymPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnglishHomonymPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnEnglishHomonymPrimaire.Location = New System.Drawing.Point(487, 90)
        Me.BtnEnglishHomonymPrimaire.Name = "BtnEnglishHomonymPrimaire"
        Me.BtnEnglishHomonymPrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnEnglishHomonymPrimaire.TabIndex = 22
        Me.BtnEnglishHomonymPrimaire.Text = "Homonyms"
        Me.BtnEnglishHomonymPrimaire.UseVisualStyleBackColor = False
        '
        'BtnEnglishAntonymPrimaire
        '
        Me.BtnEnglishAntonymPrimaire.BackColor = System.Drawing.Color.Teal
        Me.BtnEnglishAntonymPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnglishAntonymPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnEnglishAntonymPrimaire.Location = New System.Drawing.Point(487, 51)
        Me.BtnEnglishAntonymPrimaire.Name = "BtnEnglishAntonymPrimaire"
        Me.BtnEnglishAntonymPrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnEnglishAntonymPrimaire.TabIndex = 25
        Me.BtnEnglishAntonymPrimaire.Text = "Antonyms"
        Me.BtnEnglishAntonymPrimaire.UseVisualStyleBackColor = False
        '
        'BtnEnglishArticlesPrimaire
        '
        Me.BtnEnglishArticlesPrimaire.BackColor = System.Drawing.Color.Teal
        Me.BtnEnglishArticlesPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnglishArticlesPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnEnglishArticlesPrimaire.Location = New System.Drawing.Point(487, 12)
        Me.BtnEnglishArticlesPrimaire.Name = "BtnEnglishArticlesPrimaire"
        Me.BtnEnglishArticlesPrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnEnglishArticlesPrimaire.TabIndex = 24
        Me.BtnEnglishArticlesPrimaire.Text = "Articles"
        Me.BtnEnglishArticlesPrimaire.UseVisualStyleBackColor = False
        '
        'BtnLettrePrimaire
        '
        Me.BtnLettrePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLettrePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLettrePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnLettrePrimaire.Location = New System.Drawing.Point(186, 12)
        Me.BtnLettrePrimaire.Name = "BtnLettrePrimaire"
        Me.BtnLettrePrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnLettrePrimaire.TabIndex = 24
        Me.BtnLettrePrimaire.Text = "Les Lettres et les Mots"
        Me.BtnLettrePrimaire.UseVisualStyleBackColor = False
        '
        'BtnArticleGenrePrimaire
        '
        Me.BtnArticleGenrePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnArticleGenrePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnArticleGenrePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnArticleGenrePrimaire.Location = New System.Drawing.Point(186, 51)
        Me.BtnArticleGenrePrimaire.Name = "BtnArticleGenrePrimaire"
        Me.BtnArticleGenrePrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnArticleGenrePrimaire.TabIndex = 25
        Me.BtnArticleGenrePrimaire.Text = "Les Articles et Les Genres"
        Me.BtnArticleGenrePrimaire.UseVisualStyleBackColor = False
        '
        'BtnAntoSynoHomoPrimaire
        '
        Me.BtnAntoSynoHomoPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAntoSynoHomoPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAntoSynoHomoPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnAntoSynoHomoPrimaire.Location = New System.Drawing.Point(186, 90)
        Me.BtnAntoSynoHomoPrimaire.Name = "BtnAntoSynoHomoPrimaire"
        Me.BtnAntoSynoHomoPrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnAntoSynoHomoPrimaire.TabIndex = 22
        Me.BtnAntoSynoHomoPrimaire.Text = "Antonyme-Synonyme-Homonyme"
        Me.BtnAntoSynoHomoPrimaire.UseVisualStyleBackColor = False
        '
        'BtnPlurielPrimaire
        '
        Me.BtnPlurielPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPlurielPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlurielPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnPlurielPrimaire.Location = New System.Drawing.Point(186, 129)
        Me.BtnPlurielPrimaire.Name = "BtnPlurielPrimaire"
        Me.BtnPlurielPrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnPlurielPrimaire.TabIndex = 23
        Me.BtnPlurielPrimaire.Text = "Le pluriel des noms"
        Me.BtnPlurielPrimaire.UseVisualStyleBackColor = False
        '
        'BtnPronomPrimaire
        '
        Me.BtnPronomPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPronomPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPronomPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnPronomPrimaire.Location = New System.Drawing.Point(186, 166)
        Me.BtnPronomPrimaire.Name = "BtnPronomPrimaire"
        Me.BtnPronomPrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnPronomPrimaire.TabIndex = 23
        Me.BtnPronomPrimaire.Text = "Les Pronoms"
        Me.BtnPronomPrimaire.UseVisualStyleBackColor = False
        '
        'BtnPresentSimpleIndicaPrimaire
        '
        Me.BtnPresentSimpleIndicaPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPresentSimpleIndicaPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPresentSimpleIndicaPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnPresentSimpleIndicaPrimaire.Location = New System.Drawing.Point(186, 283)
        Me.BtnPresentSimpleIndicaPrimaire.Name = "BtnPresentSimpleIndicaPrimaire"
        Me.BtnPresentSimpleIndicaPrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnPresentSimpleIndicaPrimaire.TabIndex = 23
        Me.BtnPresentSimpleIndicaPrimaire.Text = "Le Présent Simple de l'indicatif"
        Me.BtnPresentSimpleIndicaPrimaire.UseVisualStyleBackColor = False
        '
        'BtnFuturSimpleIndicaPrimaire
        '
        Me.BtnFuturSimpleIndicaPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnFuturSimpleIndicaPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFuturSimpleIndicaPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnFuturSimpleIndicaPrimaire.Location = New System.Drawing.Point(186, 322)
        Me.BtnFuturSimpleIndicaPrimaire.Name = "BtnFuturSimpleIndicaPrimaire"
        Me.BtnFuturSimpleIndicaPrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnFuturSimpleIndicaPrimaire.TabIndex = 23
        Me.BtnFuturSimpleIndicaPrimaire.Text = "Le Futur Simple de l'indicatif"
        Me.BtnFuturSimpleIndicaPrimaire.UseVisualStyleBackColor = False
        '
        'BtnImparfaitSimpleIndicaPrimaire
        '
        Me.BtnImparfaitSimpleIndicaPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnImparfaitSimpleIndicaPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImparfaitSimpleIndicaPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnImparfaitSimpleIndicaPrimaire.Location = New System.Drawing.Point(186, 361)
        Me.BtnImparfaitSimpleIndicaPrimaire.Name = "BtnImparfaitSimpleIndicaPrimaire"
        Me.BtnImparfaitSimpleIndicaPrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnImparfaitSimpleIndicaPrimaire.TabIndex = 23
        Me.BtnImparfaitSimpleIndicaPrimaire.Text = "L'Imparfait Simple de l'indicatif"
        Me.BtnImparfaitSimpleIndicaPrimaire.UseVisualStyleBackColor = False
        '
        'BtnPasseSimpleIndicaPrimaire
        '
        Me.BtnPasseSimpleIndicaPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPasseSimpleIndicaPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPasseSimpleIndicaPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnPasseSimpleIndicaPrimaire.Location = New System.Drawing.Point(186, 400)
        Me.BtnPasseSimpleIndicaPrimaire.Name = "BtnPasseSimpleIndicaPrimaire"
        Me.BtnPasseSimpleIndicaPrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnPasseSimpleIndicaPrimaire.TabIndex = 23
        Me.BtnPasseSimpleIndicaPrimaire.Text = "Le Passé Simple de l'indicatif"
        Me.BtnPasseSimpleIndicaPrimaire.UseVisualStyleBackColor = False
        '
        'BtnPasseComposeIndicaPrimaire
        '
        Me.BtnPasseComposeIndicaPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPasseComposeIndicaPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPasseComposeIndicaPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnPasseComposeIndicaPrimaire.Location = New System.Drawing.Point(186, 439)
        Me.BtnPasseComposeIndicaPrimaire.Name = "BtnPasseComposeIndicaPrimaire"
        Me.BtnPasseComposeIndicaPrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnPasseComposeIndicaPrimaire.TabIndex = 23
        Me.BtnPasseComposeIndicaPrimaire.Text = "Le Passé Composé de l'indicatif"
        Me.BtnPasseComposeIndicaPrimaire.UseVisualStyleBackColor = False
        '
        'BtnEnglishPastTensePrimaire
        '
        Me.BtnEnglishPastTensePrimaire.BackColor = System.Drawing.Color.Teal
        Me.BtnEnglishPastTensePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnglishPastTensePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnEnglishPastTensePrimaire.Location = New System.Drawing.Point(487, 166)
        Me.BtnEnglishPastTensePrimaire.Name = "BtnEnglishPastTensePrimaire"
        Me.BtnEnglishPastTensePrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnEnglishPastTensePrimaire.TabIndex = 23
        Me.BtnEnglishPastTensePrimaire.Text = "Past Tense"
        Me.BtnEnglishPastTensePrimaire.UseVisualStyleBackColor = False
        '
        'BtnEnglishPastParticiplePrimaire
        '
        Me.BtnEnglishPastParticiplePrimaire.BackColor = System.Drawing.Color.Teal
        Me.BtnEnglishPastParticiplePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnglishPastParticiplePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnEnglishPastParticiplePrimaire.Location = New System.Drawing.Point(487, 204)
        Me.BtnEnglishPastParticiplePrimaire.Name = "BtnEnglishPastParticiplePrimaire"
        Me.BtnEnglishPastParticiplePrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnEnglishPastParticiplePrimaire.TabIndex = 23
        Me.BtnEnglishPastParticiplePrimaire.Text = "Past Participle"
        Me.BtnEnglishPastParticiplePrimaire.UseVisualStyleBackColor = False
        '
        'BtnLesVerbes
        '
        Me.BtnLesVerbes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLesVerbes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLesVerbes.ForeColor = System.Drawing.Color.White
        Me.BtnLesVerbes.Location = New System.Drawing.Point(186, 204)
        Me.BtnLesVerbes.Name = "BtnLesVerbes"
        Me.BtnLesVerbes.Size = New System.Drawing.Size(291, 33)
        Me.BtnLesVerbes.TabIndex = 23
        Me.BtnLesVerbes.Text = "Les verbes"
        Me.BtnLesVerbes.UseVisualStyleBackColor = False
        '
        'BtnLesAccords
        '
        Me.BtnLesAccords.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnLesAccords.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLesAccords.ForeColor = System.Drawing.Color.White
        Me.BtnLesAccords.Location = New System.Drawing.Point(186, 243)
        Me.BtnLesAccords.Name = "BtnLesAccords"
        Me.BtnLesAccords.Size = New System.Drawing.Size(291, 33)
        Me.BtnLesAccords.TabIndex = 23
        Me.BtnLesAccords.Text = "Les accords"
        Me.BtnLesAccords.UseVisualStyleBackColor = False
        '
        'BtnFrancaisAnglais
        '
        Me.BtnFrancaisAnglais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnFrancaisAnglais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFrancaisAnglais.ForeColor = System.Drawing.Color.White
        Me.BtnFrancaisAnglais.Location = New System.Drawing.Point(666, 12)
        Me.BtnFrancaisAnglais.Name = "BtnFrancaisAnglais"
        Me.BtnFrancaisAnglais.Size = New System.Drawing.Size(188, 33)
        Me.BtnFrancaisAnglais.TabIndex = 24
        Me.BtnFrancaisAnglais.Text = "Français-Anglais"
        Me.BtnFrancaisAnglais.UseVisualStyleBackColor = False
        '
        'BtnAnglaisFrancais
        '
        Me.BtnAnglaisFrancais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnAnglaisFrancais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnglaisFrancais.ForeColor = System.Drawing.Color.White
        Me.BtnAnglaisFrancais.Location = New System.Drawing.Point(666, 51)
        Me.BtnAnglaisFrancais.Name = "BtnAnglaisFrancais"
        Me.BtnAnglaisFrancais.Size = New System.Drawing.Size(188, 33)
        Me.BtnAnglaisFrancais.TabIndex = 24
        Me.BtnAnglaisFrancais.Text = "English-French"
        Me.BtnAnglaisFrancais.UseVisualStyleBackColor = False
        '
        'BtnCultureGenerale1
        '
        Me.BtnCultureGenerale1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnCultureGenerale1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCultureGenerale1.ForeColor = System.Drawing.Color.White
        Me.BtnCultureGenerale1.Location = New System.Drawing.Point(666, 90)
        Me.BtnCultureGenerale1.Name = "BtnCultureGenerale1"
        Me.BtnCultureGenerale1.Size = New System.Drawing.Size(188, 33)
        Me.BtnCultureGenerale1.TabIndex = 24
        Me.BtnCultureGenerale1.Text = "General Culture L1"
        Me.BtnCultureGenerale1.UseVisualStyleBackColor = False
        '
        'BtnCultureGenerale2
        '
        Me.BtnCultureGenerale2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnCultureGenerale2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCultureGenerale2.ForeColor = System.Drawing.Color.White
        Me.BtnCultureGenerale2.Location = New System.Drawing.Point(666, 129)
        Me.BtnCultureGenerale2.Name = "BtnCultureGenerale2"
        Me.BtnCultureGenerale2.Size = New System.Drawing.Size(188, 33)
        Me.BtnCultureGenerale2.TabIndex = 24
        Me.BtnCultureGenerale2.Text = "General Culture L2"
        Me.BtnCultureGenerale2.UseVisualStyleBackColor = False
        '
        'BtnTicN1
        '
        Me.BtnTicN1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnTicN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTicN1.ForeColor = System.Drawing.Color.White
        Me.BtnTicN1.Location = New System.Drawing.Point(666, 168)
        Me.BtnTicN1.Name = "BtnTicN1"
        Me.BtnTicN1.Size = New System.Drawing.Size(188, 33)
        Me.BtnTicN1.TabIndex = 24
        Me.BtnTicN1.Text = "ICT L1"
        Me.BtnTicN1.UseVisualStyleBackColor = False
        '
        'BtnTicN2
        '
        Me.BtnTicN2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnTicN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTicN2.ForeColor = System.Drawing.Color.White
        Me.BtnTicN2.Location = New System.Drawing.Point(666, 207)
        Me.BtnTicN2.Name = "BtnTicN2"
        Me.BtnTicN2.Size = New System.Drawing.Size(188, 33)
        Me.BtnTicN2.TabIndex = 24
        Me.BtnTicN2.Text = "ICT L2"
        Me.BtnTicN2.UseVisualStyleBackColor = False
        '
        'MathsHomeWorks
        '
        Me.MathsHomeWorks.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MathsHomeWorks.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MathsHomeWorks.ForeColor = System.Drawing.Color.White
        Me.MathsHomeWorks.FormattingEnabled = True
        Me.MathsHomeWorks.Location = New System.Drawing.Point(4, 15)
        Me.MathsHomeWorks.Name = "MathsHomeWorks"
        Me.MathsHomeWorks.Size = New System.Drawing.Size(176, 30)
        Me.MathsHomeWorks.TabIndex = 26
        Me.MathsHomeWorks.Text = "Mathematics"
        '
        'InterfaceDevoirF1F5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 511)
        Me.Controls.Add(Me.MathsHomeWorks)
        Me.Controls.Add(Me.BtnLesAccords)
        Me.Controls.Add(Me.BtnLesVerbes)
        Me.Controls.Add(Me.BtnPasseComposeIndicaPrimaire)
        Me.Controls.Add(Me.BtnPasseSimpleIndicaPrimaire)
        Me.Controls.Add(Me.BtnImparfaitSimpleIndicaPrimaire)
        Me.Controls.Add(Me.BtnFuturSimpleIndicaPrimaire)
        Me.Controls.Add(Me.BtnPresentSimpleIndicaPrimaire)
        Me.Controls.Add(Me.BtnPronomPrimaire)
        Me.Controls.Add(Me.BtnPlurielPrimaire)
        Me.Controls.Add(Me.BtnAntoSynoHomoPrimaire)
        Me.Controls.Add(Me.BtnEnglishPastParticiplePrimaire)
        Me.Controls.Add(Me.BtnEnglishPastTensePrimaire)
        Me.Controls.Add(Me.BtnEnglishPresentTensePrimaire)
        Me.Controls.Add(Me.BtnArticleGenrePrimaire)
        Me.Controls.Add(Me.BtnEnglishHomonymPrimaire)
        Me.Controls.Add(Me.BtnLettrePrimaire)
        Me.Controls.Add(Me.BtnEnglishAntonymPrimaire)
        Me.Controls.Add(Me.BtnCultureGenerale2)
        Me.Controls.Add(Me.BtnTicN2)
        Me.Controls.Add(Me.BtnTicN1)
        Me.Controls.Add(Me.BtnCultureGenerale1)
        Me.Controls.Add(Me.BtnAnglaisFrancais)
        Me.Controls.Add(Me.BtnFrancaisAnglais)
        Me.Controls.Add(Me.BtnEnglishArticlesPrimaire)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 550)
        Me.MinimumSize = New System.Drawing.Size(900, 550)
        Me.Name = "InterfaceDevoirF1F5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface HomeWork"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnEnglishPresentTensePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnEnglishHomonymPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnEnglishAntonymPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnEnglishArticlesPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnLettrePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnArticleGenrePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnAntoSynoHomoPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnPlurielPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnPronomPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnPresentSimpleIndicaPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnFuturSimpleIndicaPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnImparfaitSimpleIndicaPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnPasseSimpleIndicaPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnPasseComposeIndicaPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnEnglishPastTensePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnEnglishPastParticiplePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnLesVerbes As System.Windows.Forms.Button
    Friend WithEvents BtnLesAccords As System.Windows.Forms.Button
    Friend WithEvents BtnFrancaisAnglais As System.Windows.Forms.Button
    Friend WithEvents BtnAnglaisFrancais As System.Windows.Forms.Button
    Friend WithEvents BtnCultureGenerale1 As System.Windows.Forms.Button
    Friend WithEvents BtnCultureGenerale2 As System.Windows.Forms.Button
    Friend WithEvents BtnTicN1 As System.Windows.Forms.Button
    Friend WithEvents BtnTicN2 As System.Windows.Forms.Button
    Friend WithEvents MathsHomeWorks As System.Windows.Forms.ComboBox
End Class
