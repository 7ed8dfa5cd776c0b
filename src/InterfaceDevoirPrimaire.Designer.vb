<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceDevoirPrimaire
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceDevoirPrimaire))
        Me.BtnEnglishPresentTensePrimaire = New System.Windows.Forms.Button()
        Me.BtnEnglishHomonymPrimaire = New System.Windows.Forms.Button()
        Me.BtnEnglishAntonymPrimaire = New System.Windows.Forms.Button()
        Me.BtnEnglishArticlesPrimaire = New System.Windows.Forms.Button()
        Me.BtnDivisionPrimaire = New System.Windows.Forms.Button()
        Me.BtnMultiplicationPrimaire = New System.Windows.Forms.Button()
        Me.BtnSoustractionPrimaire = New System.Windows.Forms.Button()
        Me.BtnAdditionPrimaire = New System.Windows.Forms.Button()
        Me.BtnLettrePrimaire = New System.Windows.Forms.Button()
        Me.BtnArticleGenrePrimaire = New System.Windows.Forms.Button()
        Me.BtnAntoSynoHomoPrimaire = New System.Windows.Forms.Button()
        Me.BtnPlurielPrimaire = New System.Windows.Forms.Button()
        Me.BtnDecimauxPrimaire = New System.Windows.Forms.Button()
        Me.BtnConversionPrimaire = New System.Windows.Forms.Button()
        Me.BtnCarrePrimaire = New System.Windows.Forms.Button()
        Me.BtnRectanglePrimaire = New System.Windows.Forms.Button()
        Me.BtnCerclePrimaire = New System.Windows.Forms.Button()
        Me.BtnTrianglePrimaire = New System.Windows.Forms.Button()
        Me.BtnCommerce = New System.Windows.Forms.Button()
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
        Me.BtnQuestionnaire = New System.Windows.Forms.Button()
        Me.BtnAdjectifsPrimaire = New System.Windows.Forms.Button()
        Me.BtnAnalyseGrammaticalePrimaire = New System.Windows.Forms.Button()
        Me.BtnOrthographeAdverbePrimaire = New System.Windows.Forms.Button()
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
        'BtnDivisionPrimaire
        '
        Me.BtnDivisionPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDivisionPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDivisionPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnDivisionPrimaire.Location = New System.Drawing.Point(12, 129)
        Me.BtnDivisionPrimaire.Name = "BtnDivisionPrimaire"
        Me.BtnDivisionPrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnDivisionPrimaire.TabIndex = 19
        Me.BtnDivisionPrimaire.Text = "Division"
        Me.BtnDivisionPrimaire.UseVisualStyleBackColor = False
        '
        'BtnMultiplicationPrimaire
        '
        Me.BtnMultiplicationPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnMultiplicationPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMultiplicationPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnMultiplicationPrimaire.Location = New System.Drawing.Point(12, 90)
        Me.BtnMultiplicationPrimaire.Name = "BtnMultiplicationPrimaire"
        Me.BtnMultiplicationPrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnMultiplicationPrimaire.TabIndex = 18
        Me.BtnMultiplicationPrimaire.Text = "Multiplication"
        Me.BtnMultiplicationPrimaire.UseVisualStyleBackColor = False
        '
        'BtnSoustractionPrimaire
        '
        Me.BtnSoustractionPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSoustractionPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSoustractionPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnSoustractionPrimaire.Location = New System.Drawing.Point(12, 51)
        Me.BtnSoustractionPrimaire.Name = "BtnSoustractionPrimaire"
        Me.BtnSoustractionPrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnSoustractionPrimaire.TabIndex = 21
        Me.BtnSoustractionPrimaire.Text = "Soustraction"
        Me.BtnSoustractionPrimaire.UseVisualStyleBackColor = False
        '
        'BtnAdditionPrimaire
        '
        Me.BtnAdditionPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAdditionPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdditionPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnAdditionPrimaire.Location = New System.Drawing.Point(12, 12)
        Me.BtnAdditionPrimaire.Name = "BtnAdditionPrimaire"
        Me.BtnAdditionPrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnAdditionPrimaire.TabIndex = 20
        Me.BtnAdditionPrimaire.Text = "Addition"
        Me.BtnAdditionPrimaire.UseVisualStyleBackColor = False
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
        'BtnDecimauxPrimaire
        '
        Me.BtnDecimauxPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDecimauxPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDecimauxPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnDecimauxPrimaire.Location = New System.Drawing.Point(12, 166)
        Me.BtnDecimauxPrimaire.Name = "BtnDecimauxPrimaire"
        Me.BtnDecimauxPrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnDecimauxPrimaire.TabIndex = 19
        Me.BtnDecimauxPrimaire.Text = "Nombre décimaux"
        Me.BtnDecimauxPrimaire.UseVisualStyleBackColor = False
        '
        'BtnConversionPrimaire
        '
        Me.BtnConversionPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnConversionPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConversionPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnConversionPrimaire.Location = New System.Drawing.Point(12, 204)
        Me.BtnConversionPrimaire.Name = "BtnConversionPrimaire"
        Me.BtnConversionPrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnConversionPrimaire.TabIndex = 19
        Me.BtnConversionPrimaire.Text = "Conversion"
        Me.BtnConversionPrimaire.UseVisualStyleBackColor = False
        '
        'BtnCarrePrimaire
        '
        Me.BtnCarrePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCarrePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCarrePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnCarrePrimaire.Location = New System.Drawing.Point(12, 244)
        Me.BtnCarrePrimaire.Name = "BtnCarrePrimaire"
        Me.BtnCarrePrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnCarrePrimaire.TabIndex = 19
        Me.BtnCarrePrimaire.Text = "Carré"
        Me.BtnCarrePrimaire.UseVisualStyleBackColor = False
        '
        'BtnRectanglePrimaire
        '
        Me.BtnRectanglePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnRectanglePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRectanglePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnRectanglePrimaire.Location = New System.Drawing.Point(12, 283)
        Me.BtnRectanglePrimaire.Name = "BtnRectanglePrimaire"
        Me.BtnRectanglePrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnRectanglePrimaire.TabIndex = 19
        Me.BtnRectanglePrimaire.Text = "Rectangle"
        Me.BtnRectanglePrimaire.UseVisualStyleBackColor = False
        '
        'BtnCerclePrimaire
        '
        Me.BtnCerclePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCerclePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCerclePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnCerclePrimaire.Location = New System.Drawing.Point(12, 322)
        Me.BtnCerclePrimaire.Name = "BtnCerclePrimaire"
        Me.BtnCerclePrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnCerclePrimaire.TabIndex = 19
        Me.BtnCerclePrimaire.Text = "Cercle"
        Me.BtnCerclePrimaire.UseVisualStyleBackColor = False
        '
        'BtnTrianglePrimaire
        '
        Me.BtnTrianglePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnTrianglePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTrianglePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnTrianglePrimaire.Location = New System.Drawing.Point(12, 361)
        Me.BtnTrianglePrimaire.Name = "BtnTrianglePrimaire"
        Me.BtnTrianglePrimaire.Size = New System.Drawing.Size(168, 33)
        Me.BtnTrianglePrimaire.TabIndex = 19
        Me.BtnTrianglePrimaire.Text = "Triangle"
        Me.BtnTrianglePrimaire.UseVisualStyleBackColor = False
        '
        'BtnCommerce
        '
        Me.BtnCommerce.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCommerce.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCommerce.ForeColor = System.Drawing.Color.White
        Me.BtnCommerce.Location = New System.Drawing.Point(12, 400)
        Me.BtnCommerce.Name = "BtnCommerce"
        Me.BtnCommerce.Size = New System.Drawing.Size(168, 33)
        Me.BtnCommerce.TabIndex = 19
        Me.BtnCommerce.Text = "Commerce"
        Me.BtnCommerce.UseVisualStyleBackColor = False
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
        Me.BtnAnglaisFrancais.Text = "Anglais-Français"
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
        Me.BtnCultureGenerale1.Text = "Culture générale N1"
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
        Me.BtnCultureGenerale2.Text = "Culture générale N2"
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
        Me.BtnTicN1.Text = "TIC N1"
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
        Me.BtnTicN2.Text = "TIC N2"
        Me.BtnTicN2.UseVisualStyleBackColor = False
        '
        'BtnQuestionnaire
        '
        Me.BtnQuestionnaire.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnQuestionnaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuestionnaire.ForeColor = System.Drawing.Color.White
        Me.BtnQuestionnaire.Location = New System.Drawing.Point(487, 283)
        Me.BtnQuestionnaire.Name = "BtnQuestionnaire"
        Me.BtnQuestionnaire.Size = New System.Drawing.Size(367, 33)
        Me.BtnQuestionnaire.TabIndex = 23
        Me.BtnQuestionnaire.Text = "Questionnaires"
        Me.BtnQuestionnaire.UseVisualStyleBackColor = False
        '
        'BtnAdjectifsPrimaire
        '
        Me.BtnAdjectifsPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAdjectifsPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdjectifsPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnAdjectifsPrimaire.Location = New System.Drawing.Point(487, 322)
        Me.BtnAdjectifsPrimaire.Name = "BtnAdjectifsPrimaire"
        Me.BtnAdjectifsPrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnAdjectifsPrimaire.TabIndex = 37
        Me.BtnAdjectifsPrimaire.Text = "Les Adjectifs"
        Me.BtnAdjectifsPrimaire.UseVisualStyleBackColor = False
        '
        'BtnAnalyseGrammaticalePrimaire
        '
        Me.BtnAnalyseGrammaticalePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAnalyseGrammaticalePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnalyseGrammaticalePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnAnalyseGrammaticalePrimaire.Location = New System.Drawing.Point(487, 361)
        Me.BtnAnalyseGrammaticalePrimaire.Name = "BtnAnalyseGrammaticalePrimaire"
        Me.BtnAnalyseGrammaticalePrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnAnalyseGrammaticalePrimaire.TabIndex = 38
        Me.BtnAnalyseGrammaticalePrimaire.Text = "L'Analyse grammaticale"
        Me.BtnAnalyseGrammaticalePrimaire.UseVisualStyleBackColor = False
        '
        'BtnOrthographeAdverbePrimaire
        '
        Me.BtnOrthographeAdverbePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnOrthographeAdverbePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrthographeAdverbePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnOrthographeAdverbePrimaire.Location = New System.Drawing.Point(487, 400)
        Me.BtnOrthographeAdverbePrimaire.Name = "BtnOrthographeAdverbePrimaire"
        Me.BtnOrthographeAdverbePrimaire.Size = New System.Drawing.Size(291, 33)
        Me.BtnOrthographeAdverbePrimaire.TabIndex = 39
        Me.BtnOrthographeAdverbePrimaire.Text = "L'Orthographe des adverbes"
        Me.BtnOrthographeAdverbePrimaire.UseVisualStyleBackColor = False
        '
        'InterfaceDevoirPrimaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 511)
        Me.Controls.Add(Me.BtnAdjectifsPrimaire)
        Me.Controls.Add(Me.BtnAnalyseGrammaticalePrimaire)
        Me.Controls.Add(Me.BtnOrthographeAdverbePrimaire)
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
        Me.Controls.Add(Me.BtnQuestionnaire)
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
        Me.Controls.Add(Me.BtnCommerce)
        Me.Controls.Add(Me.BtnTrianglePrimaire)
        Me.Controls.Add(Me.BtnCerclePrimaire)
        Me.Controls.Add(Me.BtnRectanglePrimaire)
        Me.Controls.Add(Me.BtnCarrePrimaire)
        Me.Controls.Add(Me.BtnConversionPrimaire)
        Me.Controls.Add(Me.BtnDecimauxPrimaire)
        Me.Controls.Add(Me.BtnDivisionPrimaire)
        Me.Controls.Add(Me.BtnMultiplicationPrimaire)
        Me.Controls.Add(Me.BtnSoustractionPrimaire)
        Me.Controls.Add(Me.BtnAdditionPrimaire)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 550)
        Me.MinimumSize = New System.Drawing.Size(900, 550)
        Me.Name = "InterfaceDevoirPrimaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface devoir Primaire"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnEnglishPresentTensePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnEnglishHomonymPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnEnglishAntonymPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnEnglishArticlesPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnDivisionPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnMultiplicationPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnSoustractionPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnAdditionPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnLettrePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnArticleGenrePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnAntoSynoHomoPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnPlurielPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnDecimauxPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnConversionPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnCarrePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnRectanglePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnCerclePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnTrianglePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnCommerce As System.Windows.Forms.Button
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
    Friend WithEvents BtnQuestionnaire As System.Windows.Forms.Button
    Friend WithEvents BtnAdjectifsPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnAnalyseGrammaticalePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnOrthographeAdverbePrimaire As System.Windows.Forms.Button
End Class
