<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceMaternelle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceMaternelle))
        Me.TabMatiere = New System.Windows.Forms.TabControl()
        Me.LeconsMF = New System.Windows.Forms.TabPage()
        Me.BtnColoriageLettre = New System.Windows.Forms.Button()
        Me.BtnColoriageMaison = New System.Windows.Forms.Button()
        Me.BtnColoriageTete = New System.Windows.Forms.Button()
        Me.BtnCompterFruit = New System.Windows.Forms.Button()
        Me.BtnCompterLettre = New System.Windows.Forms.Button()
        Me.BtnColoriageNombres = New System.Windows.Forms.Button()
        Me.BtnEcritureNombre = New System.Windows.Forms.Button()
        Me.BtnAddition = New System.Windows.Forms.Button()
        Me.BtnSoustraction = New System.Windows.Forms.Button()
        Me.BtnAlphabetSon1 = New System.Windows.Forms.Button()
        Me.BtnAlphabetSon2 = New System.Windows.Forms.Button()
        Me.BtnAlphabetSon3 = New System.Windows.Forms.Button()
        Me.BtnAlphabetLettre1 = New System.Windows.Forms.Button()
        Me.BtnAlphabetLettre2 = New System.Windows.Forms.Button()
        Me.BtnAlphabetLettre3 = New System.Windows.Forms.Button()
        Me.BtnLecturePartie1 = New System.Windows.Forms.Button()
        Me.BtnLecture = New System.Windows.Forms.Button()
        Me.BtnCouleurs = New System.Windows.Forms.Button()
        Me.BtnElementIdentique = New System.Windows.Forms.Button()
        Me.JeuxMathsMF = New System.Windows.Forms.ComboBox()
        Me.SyllabesMF = New System.Windows.Forms.ComboBox()
        Me.BtnDevoirMaternelle = New System.Windows.Forms.Button()
        Me.BtnObjets = New System.Windows.Forms.Button()
        Me.TabMatiere.SuspendLayout()
        Me.LeconsMF.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.LeconsMF)
        Me.TabMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMatiere.Location = New System.Drawing.Point(12, 0)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(566, 314)
        Me.TabMatiere.TabIndex = 0
        '
        'LeconsMF
        '
        Me.LeconsMF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LeconsMF.Controls.Add(Me.BtnColoriageLettre)
        Me.LeconsMF.Controls.Add(Me.BtnColoriageMaison)
        Me.LeconsMF.Controls.Add(Me.BtnColoriageTete)
        Me.LeconsMF.Controls.Add(Me.BtnCompterFruit)
        Me.LeconsMF.Controls.Add(Me.BtnCompterLettre)
        Me.LeconsMF.Controls.Add(Me.BtnColoriageNombres)
        Me.LeconsMF.Controls.Add(Me.BtnEcritureNombre)
        Me.LeconsMF.Controls.Add(Me.BtnAddition)
        Me.LeconsMF.Controls.Add(Me.BtnSoustraction)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetSon1)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetSon2)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetSon3)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetLettre1)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetLettre2)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetLettre3)
        Me.LeconsMF.Controls.Add(Me.BtnLecturePartie1)
        Me.LeconsMF.Controls.Add(Me.BtnLecture)
        Me.LeconsMF.Controls.Add(Me.BtnCouleurs)
        Me.LeconsMF.Controls.Add(Me.BtnElementIdentique)
        Me.LeconsMF.Controls.Add(Me.JeuxMathsMF)
        Me.LeconsMF.Controls.Add(Me.SyllabesMF)
        Me.LeconsMF.Controls.Add(Me.BtnDevoirMaternelle)
        Me.LeconsMF.Controls.Add(Me.BtnObjets)
        Me.LeconsMF.Location = New System.Drawing.Point(4, 27)
        Me.LeconsMF.Name = "LeconsMF"
        Me.LeconsMF.Padding = New System.Windows.Forms.Padding(3)
        Me.LeconsMF.Size = New System.Drawing.Size(558, 283)
        Me.LeconsMF.TabIndex = 0
        Me.LeconsMF.Text = "Leçons"
        '
        'BtnColoriageLettre
        '
        Me.BtnColoriageLettre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnColoriageLettre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColoriageLettre.ForeColor = System.Drawing.Color.White
        Me.BtnColoriageLettre.Location = New System.Drawing.Point(6, 6)
        Me.BtnColoriageLettre.Name = "BtnColoriageLettre"
        Me.BtnColoriageLettre.Size = New System.Drawing.Size(182, 32)
        Me.BtnColoriageLettre.TabIndex = 0
        Me.BtnColoriageLettre.Text = "Colorier les lettres"
        Me.BtnColoriageLettre.UseVisualStyleBackColor = False
        '
        'BtnColoriageMaison
        '
        Me.BtnColoriageMaison.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnColoriageMaison.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColoriageMaison.ForeColor = System.Drawing.Color.White
        Me.BtnColoriageMaison.Location = New System.Drawing.Point(192, 6)
        Me.BtnColoriageMaison.Name = "BtnColoriageMaison"
        Me.BtnColoriageMaison.Size = New System.Drawing.Size(182, 32)
        Me.BtnColoriageMaison.TabIndex = 1
        Me.BtnColoriageMaison.Text = "Colorier une maison"
        Me.BtnColoriageMaison.UseVisualStyleBackColor = False
        '
        'BtnColoriageTete
        '
        Me.BtnColoriageTete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnColoriageTete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColoriageTete.ForeColor = System.Drawing.Color.White
        Me.BtnColoriageTete.Location = New System.Drawing.Point(378, 6)
        Me.BtnColoriageTete.Name = "BtnColoriageTete"
        Me.BtnColoriageTete.Size = New System.Drawing.Size(182, 32)
        Me.BtnColoriageTete.TabIndex = 2
        Me.BtnColoriageTete.Text = "Colorier les formes"
        Me.BtnColoriageTete.UseVisualStyleBackColor = False
        '
        'BtnCompterFruit
        '
        Me.BtnCompterFruit.BackColor = System.Drawing.Color.Teal
        Me.BtnCompterFruit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCompterFruit.ForeColor = System.Drawing.Color.White
        Me.BtnCompterFruit.Location = New System.Drawing.Point(6, 40)
        Me.BtnCompterFruit.Name = "BtnCompterFruit"
        Me.BtnCompterFruit.Size = New System.Drawing.Size(182, 32)
        Me.BtnCompterFruit.TabIndex = 3
        Me.BtnCompterFruit.Text = "Compter les carrés"
        Me.BtnCompterFruit.UseVisualStyleBackColor = False
        '
        'BtnCompterLettre
        '
        Me.BtnCompterLettre.BackColor = System.Drawing.Color.Teal
        Me.BtnCompterLettre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCompterLettre.ForeColor = System.Drawing.Color.White
        Me.BtnCompterLettre.Location = New System.Drawing.Point(192, 40)
        Me.BtnCompterLettre.Name = "BtnCompterLettre"
        Me.BtnCompterLettre.Size = New System.Drawing.Size(182, 32)
        Me.BtnCompterLettre.TabIndex = 4
        Me.BtnCompterLettre.Text = "Compter les lettres"
        Me.BtnCompterLettre.UseVisualStyleBackColor = False
        '
        'BtnColoriageNombres
        '
        Me.BtnColoriageNombres.BackColor = System.Drawing.Color.Teal
        Me.BtnColoriageNombres.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColoriageNombres.ForeColor = System.Drawing.Color.White
        Me.BtnColoriageNombres.Location = New System.Drawing.Point(378, 40)
        Me.BtnColoriageNombres.Name = "BtnColoriageNombres"
        Me.BtnColoriageNombres.Size = New System.Drawing.Size(182, 32)
        Me.BtnColoriageNombres.TabIndex = 5
        Me.BtnColoriageNombres.Text = "Colorier les nombres"
        Me.BtnColoriageNombres.UseVisualStyleBackColor = False
        '
        'BtnEcritureNombre
        '
        Me.BtnEcritureNombre.BackColor = System.Drawing.Color.Red
        Me.BtnEcritureNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEcritureNombre.ForeColor = System.Drawing.Color.White
        Me.BtnEcritureNombre.Location = New System.Drawing.Point(6, 74)
        Me.BtnEcritureNombre.Name = "BtnEcritureNombre"
        Me.BtnEcritureNombre.Size = New System.Drawing.Size(182, 32)
        Me.BtnEcritureNombre.TabIndex = 6
        Me.BtnEcritureNombre.Text = "Ecriture des nombres"
        Me.BtnEcritureNombre.UseVisualStyleBackColor = False
        '
        'BtnAddition
        '
        Me.BtnAddition.BackColor = System.Drawing.Color.Red
        Me.BtnAddition.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddition.ForeColor = System.Drawing.Color.White
        Me.BtnAddition.Location = New System.Drawing.Point(192, 74)
        Me.BtnAddition.Name = "BtnAddition"
        Me.BtnAddition.Size = New System.Drawing.Size(182, 32)
        Me.BtnAddition.TabIndex = 7
        Me.BtnAddition.Text = "Addition"
        Me.BtnAddition.UseVisualStyleBackColor = False
        '
        'BtnSoustraction
        '
        Me.BtnSoustraction.BackColor = System.Drawing.Color.Red
        Me.BtnSoustraction.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSoustraction.ForeColor = System.Drawing.Color.White
        Me.BtnSoustraction.Location = New System.Drawing.Point(378, 74)
        Me.BtnSoustraction.Name = "BtnSoustraction"
        Me.BtnSoustraction.Size = New System.Drawing.Size(182, 32)
        Me.BtnSoustraction.TabIndex = 8
        Me.BtnSoustraction.Text = "Soustraction"
        Me.BtnSoustraction.UseVisualStyleBackColor = False
        '
        'BtnAlphabetSon1
        '
        Me.BtnAlphabetSon1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAlphabetSon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetSon1.ForeColor = System.Drawing.Color.White
        Me.BtnAlphabetSon1.Location = New System.Drawing.Point(6, 108)
        Me.BtnAlphabetSon1.Name = "BtnAlphabetSon1"
        Me.BtnAlphabetSon1.Size = New System.Drawing.Size(182, 32)
        Me.BtnAlphabetSon1.TabIndex = 9
        Me.BtnAlphabetSon1.Text = "Alphabet : le son - 1"
        Me.BtnAlphabetSon1.UseVisualStyleBackColor = False
        '
        'BtnAlphabetSon2
        '
        Me.BtnAlphabetSon2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAlphabetSon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetSon2.ForeColor = System.Drawing.Color.White
        Me.BtnAlphabetSon2.Location = New System.Drawing.Point(192, 108)
        Me.BtnAlphabetSon2.Name = "BtnAlphabetSon2"
        Me.BtnAlphabetSon2.Size = New System.Drawing.Size(182, 32)
        Me.BtnAlphabetSon2.TabIndex = 10
        Me.BtnAlphabetSon2.Text = "Alphabet : le son - 2"
        Me.BtnAlphabetSon2.UseVisualStyleBackColor = False
        '
        'BtnAlphabetSon3
        '
        Me.BtnAlphabetSon3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAlphabetSon3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetSon3.ForeColor = System.Drawing.Color.White
        Me.BtnAlphabetSon3.Location = New System.Drawing.Point(378, 108)
        Me.BtnAlphabetSon3.Name = "BtnAlphabetSon3"
        Me.BtnAlphabetSon3.Size = New System.Drawing.Size(182, 32)
        Me.BtnAlphabetSon3.TabIndex = 11
        Me.BtnAlphabetSon3.Text = "Alphabet : le son - 3"
        Me.BtnAlphabetSon3.UseVisualStyleBackColor = False
        '
        'BtnAlphabetLettre1
        '
        Me.BtnAlphabetLettre1.BackColor = System.Drawing.Color.Olive
        Me.BtnAlphabetLettre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetLettre1.ForeColor = System.Drawing.Color.White
        Me.BtnAlphabetLettre1.Location = New System.Drawing.Point(6, 142)
        Me.BtnAlphabetLettre1.Name = "BtnAlphabetLettre1"
        Me.BtnAlphabetLettre1.Size = New System.Drawing.Size(182, 32)
        Me.BtnAlphabetLettre1.TabIndex = 12
        Me.BtnAlphabetLettre1.Text = "Alphabet : la lettre - 1"
        Me.BtnAlphabetLettre1.UseVisualStyleBackColor = False
        '
        'BtnAlphabetLettre2
        '
        Me.BtnAlphabetLettre2.BackColor = System.Drawing.Color.Olive
        Me.BtnAlphabetLettre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetLettre2.ForeColor = System.Drawing.Color.White
        Me.BtnAlphabetLettre2.Location = New System.Drawing.Point(192, 142)
        Me.BtnAlphabetLettre2.Name = "BtnAlphabetLettre2"
        Me.BtnAlphabetLettre2.Size = New System.Drawing.Size(182, 32)
        Me.BtnAlphabetLettre2.TabIndex = 13
        Me.BtnAlphabetLettre2.Text = "Alphabet : la lettre - 2"
        Me.BtnAlphabetLettre2.UseVisualStyleBackColor = False
        '
        'BtnAlphabetLettre3
        '
        Me.BtnAlphabetLettre3.BackColor = System.Drawing.Color.Olive
        Me.BtnAlphabetLettre3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetLettre3.ForeColor = System.Drawing.Color.White
        Me.BtnAlphabetLettre3.Location = New System.Drawing.Point(378, 142)
        Me.BtnAlphabetLettre3.Name = "BtnAlphabetLettre3"
        Me.BtnAlphabetLettre3.Size = New System.Drawing.Size(182, 32)
        Me.BtnAlphabetLettre3.TabIndex = 14
        Me.BtnAlphabetLettre3.Text = "Alphabet : la lettre - 3"
        Me.BtnAlphabetLettre3.UseVisualStyleBackColor = False
        '
        'BtnLecturePartie1
        '
        Me.BtnLecturePartie1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLecturePartie1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLecturePartie1.ForeColor = System.Drawing.Color.White
        Me.BtnLecturePartie1.Location = New System.Drawing.Point(6, 176)
        Me.BtnLecturePartie1.Name = "BtnLecturePartie1"
        Me.BtnLecturePartie1.Size = New System.Drawing.Size(182, 32)
        Me.BtnLecturePartie1.TabIndex = 15
        Me.BtnLecturePartie1.Text = "Lecture en images"
        Me.BtnLecturePartie1.UseVisualStyleBackColor = False
        '
        'BtnLecture
        '
        Me.BtnLecture.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLecture.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLecture.ForeColor = System.Drawing.Color.White
        Me.BtnLecture.Location = New System.Drawing.Point(192, 176)
        Me.BtnLecture.Name = "BtnLecture"
        Me.BtnLecture.Size = New System.Drawing.Size(182, 32)
        Me.BtnLecture.TabIndex = 16
        Me.BtnLecture.Text = "Lecture"
        Me.BtnLecture.UseVisualStyleBackColor = False
        '
        'BtnCouleurs
        '
        Me.BtnCouleurs.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCouleurs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCouleurs.ForeColor = System.Drawing.Color.White
        Me.BtnCouleurs.Location = New System.Drawing.Point(378, 176)
        Me.BtnCouleurs.Name = "BtnCouleurs"
        Me.BtnCouleurs.Size = New System.Drawing.Size(182, 32)
        Me.BtnCouleurs.TabIndex = 17
        Me.BtnCouleurs.Text = "Les couleurs"
        Me.BtnCouleurs.UseVisualStyleBackColor = False
        '
        'BtnElementIdentique
        '
        Me.BtnElementIdentique.BackColor = System.Drawing.Color.Magenta
        Me.BtnElementIdentique.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElementIdentique.ForeColor = System.Drawing.Color.White
        Me.BtnElementIdentique.Location = New System.Drawing.Point(6, 210)
        Me.BtnElementIdentique.Name = "BtnElementIdentique"
        Me.BtnElementIdentique.Size = New System.Drawing.Size(182, 32)
        Me.BtnElementIdentique.TabIndex = 18
        Me.BtnElementIdentique.Text = "Eléments identiques"
        Me.BtnElementIdentique.UseVisualStyleBackColor = False
        '
        'JeuxMathsMF
        '
        Me.JeuxMathsMF.BackColor = System.Drawing.Color.Red
        Me.JeuxMathsMF.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JeuxMathsMF.ForeColor = System.Drawing.Color.White
        Me.JeuxMathsMF.FormattingEnabled = True
        Me.JeuxMathsMF.Location = New System.Drawing.Point(192, 210)
        Me.JeuxMathsMF.Name = "JeuxMathsMF"
        Me.JeuxMathsMF.Size = New System.Drawing.Size(182, 27)
        Me.JeuxMathsMF.TabIndex = 19
        Me.JeuxMathsMF.Text = "Jeux mathématiques"
        '
        'SyllabesMF
        '
        Me.SyllabesMF.BackColor = System.Drawing.Color.Magenta
        Me.SyllabesMF.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SyllabesMF.ForeColor = System.Drawing.Color.White
        Me.SyllabesMF.FormattingEnabled = True
        Me.SyllabesMF.Location = New System.Drawing.Point(378, 210)
        Me.SyllabesMF.Name = "SyllabesMF"
        Me.SyllabesMF.Size = New System.Drawing.Size(182, 27)
        Me.SyllabesMF.TabIndex = 20
        Me.SyllabesMF.Text = "Les syllabes"
        '
        'BtnDevoirMaternelle
        '
        Me.BtnDevoirMaternelle.BackColor = System.Drawing.Color.Blue
        Me.BtnDevoirMaternelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevoirMaternelle.ForeColor = System.Drawing.Color.White
        Me.BtnDevoirMaternelle.Location = New System.Drawing.Point(6, 244)
        Me.BtnDevoirMaternelle.Name = "BtnDevoirMaternelle"
        Me.BtnDevoirMaternelle.Size = New System.Drawing.Size(182, 32)
        Me.BtnDevoirMaternelle.TabIndex = 21
        Me.BtnDevoirMaternelle.Text = "Devoirs"
        Me.BtnDevoirMaternelle.UseVisualStyleBackColor = False
        '
        'BtnObjets
        '
        Me.BtnObjets.BackColor = System.Drawing.Color.Blue
        Me.BtnObjets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnObjets.ForeColor = System.Drawing.Color.White
        Me.BtnObjets.Location = New System.Drawing.Point(192, 244)
        Me.BtnObjets.Name = "BtnObjets"
        Me.BtnObjets.Size = New System.Drawing.Size(182, 32)
        Me.BtnObjets.TabIndex = 22
        Me.BtnObjets.Text = "Les objets"
        Me.BtnObjets.UseVisualStyleBackColor = False
        '
        'InterfaceMaternelle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 320)
        Me.Controls.Add(Me.TabMatiere)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(606, 359)
        Me.MinimumSize = New System.Drawing.Size(606, 359)
        Me.Name = "InterfaceMaternelle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les matières de la Maternelle"
        Me.TabMatiere.ResumeLayout(False)
        Me.LeconsMF.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents LeconsMF As System.Windows.Forms.TabPage
    Friend WithEvents BtnColoriageLettre As System.Windows.Forms.Button
    Friend WithEvents BtnColoriageMaison As System.Windows.Forms.Button
    Friend WithEvents BtnColoriageTete As System.Windows.Forms.Button
    Friend WithEvents BtnCompterFruit As System.Windows.Forms.Button
    Friend WithEvents BtnCompterLettre As System.Windows.Forms.Button
    Friend WithEvents BtnColoriageNombres As System.Windows.Forms.Button
    Friend WithEvents BtnEcritureNombre As System.Windows.Forms.Button
    Friend WithEvents BtnAddition As System.Windows.Forms.Button
    Friend WithEvents BtnSoustraction As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetSon1 As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetSon2 As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetSon3 As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetLettre1 As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetLettre2 As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetLettre3 As System.Windows.Forms.Button
    Friend WithEvents BtnLecturePartie1 As System.Windows.Forms.Button
    Friend WithEvents BtnLecture As System.Windows.Forms.Button
    Friend WithEvents BtnCouleurs As System.Windows.Forms.Button
    Friend WithEvents BtnElementIdentique As System.Windows.Forms.Button
    Friend WithEvents JeuxMathsMF As System.Windows.Forms.ComboBox
    Friend WithEvents SyllabesMF As System.Windows.Forms.ComboBox
    Friend WithEvents BtnDevoirMaternelle As System.Windows.Forms.Button
    Friend WithEvents BtnObjets As System.Windows.Forms.Button
End Class
