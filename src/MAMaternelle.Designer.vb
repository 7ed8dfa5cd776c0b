<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MAMaternelle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAMaternelle))
        Me.TabMatiere = New System.Windows.Forms.TabControl()
        Me.LeconsMF = New System.Windows.Forms.TabPage()
        Me.BtnSyllabeV = New System.Windows.Forms.Button()
        Me.BtnSoustraction = New System.Windows.Forms.Button()
        Me.BtnAddition = New System.Windows.Forms.Button()
        Me.BtnEcritureNombre = New System.Windows.Forms.Button()
        Me.BtnCompterLettre = New System.Windows.Forms.Button()
        Me.BtnCompterFruit = New System.Windows.Forms.Button()
        Me.BtnLecturePartie1 = New System.Windows.Forms.Button()
        Me.BtnDevoirNursery = New System.Windows.Forms.Button()
        Me.BtnAlphabetLettre3 = New System.Windows.Forms.Button()
        Me.BtnAlphabetSon3 = New System.Windows.Forms.Button()
        Me.BtnAlphabetLettre2 = New System.Windows.Forms.Button()
        Me.BtnAlphabetSon2 = New System.Windows.Forms.Button()
        Me.BtnSyllabeGL = New System.Windows.Forms.Button()
        Me.BtnSyllabeM = New System.Windows.Forms.Button()
        Me.BtnSyllabeBF = New System.Windows.Forms.Button()
        Me.BtnAlphabetLettre1 = New System.Windows.Forms.Button()
        Me.BtnAlphabetSon1 = New System.Windows.Forms.Button()
        Me.BtnColoriageTete = New System.Windows.Forms.Button()
        Me.BtnColoriageNombres = New System.Windows.Forms.Button()
        Me.BtnColoriageMaison = New System.Windows.Forms.Button()
        Me.BtnColoriageLettre = New System.Windows.Forms.Button()
        Me.JeuxMathsMF = New System.Windows.Forms.ComboBox()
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
        Me.TabMatiere.Size = New System.Drawing.Size(855, 608)
        Me.TabMatiere.TabIndex = 0
        '
        'LeconsMF
        '
        Me.LeconsMF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LeconsMF.Controls.Add(Me.BtnSyllabeV)
        Me.LeconsMF.Controls.Add(Me.BtnSoustraction)
        Me.LeconsMF.Controls.Add(Me.BtnAddition)
        Me.LeconsMF.Controls.Add(Me.BtnEcritureNombre)
        Me.LeconsMF.Controls.Add(Me.BtnCompterLettre)
        Me.LeconsMF.Controls.Add(Me.BtnCompterFruit)
        Me.LeconsMF.Controls.Add(Me.BtnLecturePartie1)
        Me.LeconsMF.Controls.Add(Me.BtnDevoirNursery)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetLettre3)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetSon3)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetLettre2)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetSon2)
        Me.LeconsMF.Controls.Add(Me.BtnSyllabeGL)
        Me.LeconsMF.Controls.Add(Me.BtnSyllabeM)
        Me.LeconsMF.Controls.Add(Me.BtnSyllabeBF)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetLettre1)
        Me.LeconsMF.Controls.Add(Me.BtnAlphabetSon1)
        Me.LeconsMF.Controls.Add(Me.BtnColoriageTete)
        Me.LeconsMF.Controls.Add(Me.BtnColoriageNombres)
        Me.LeconsMF.Controls.Add(Me.BtnColoriageMaison)
        Me.LeconsMF.Controls.Add(Me.BtnColoriageLettre)
        Me.LeconsMF.Controls.Add(Me.JeuxMathsMF)
        Me.LeconsMF.Location = New System.Drawing.Point(4, 27)
        Me.LeconsMF.Name = "LeconsMF"
        Me.LeconsMF.Padding = New System.Windows.Forms.Padding(3)
        Me.LeconsMF.Size = New System.Drawing.Size(847, 577)
        Me.LeconsMF.TabIndex = 0
        Me.LeconsMF.Text = "Lessons"
        '
        'BtnSyllabeV
        '
        Me.BtnSyllabeV.BackColor = System.Drawing.Color.Magenta
        Me.BtnSyllabeV.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSyllabeV.ForeColor = System.Drawing.Color.White
        Me.BtnSyllabeV.Location = New System.Drawing.Point(309, 191)
        Me.BtnSyllabeV.Name = "BtnSyllabeV"
        Me.BtnSyllabeV.Size = New System.Drawing.Size(223, 32)
        Me.BtnSyllabeV.TabIndex = 16
        Me.BtnSyllabeV.Text = "Syllables of the letter VZ"
        Me.BtnSyllabeV.UseVisualStyleBackColor = False
        '
        'BtnSoustraction
        '
        Me.BtnSoustraction.BackColor = System.Drawing.Color.Red
        Me.BtnSoustraction.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSoustraction.ForeColor = System.Drawing.Color.White
        Me.BtnSoustraction.Location = New System.Drawing.Point(315, 64)
        Me.BtnSoustraction.Name = "BtnSoustraction"
        Me.BtnSoustraction.Size = New System.Drawing.Size(111, 32)
        Me.BtnSoustraction.TabIndex = 15
        Me.BtnSoustraction.Text = "Subtraction"
        Me.BtnSoustraction.UseVisualStyleBackColor = False
        '
        'BtnAddition
        '
        Me.BtnAddition.BackColor = System.Drawing.Color.Red
        Me.BtnAddition.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddition.ForeColor = System.Drawing.Color.White
        Me.BtnAddition.Location = New System.Drawing.Point(227, 63)
        Me.BtnAddition.Name = "BtnAddition"
        Me.BtnAddition.Size = New System.Drawing.Size(88, 32)
        Me.BtnAddition.TabIndex = 15
        Me.BtnAddition.Text = "Addition"
        Me.BtnAddition.UseVisualStyleBackColor = False
        '
        'BtnEcritureNombre
        '
        Me.BtnEcritureNombre.BackColor = System.Drawing.Color.Red
        Me.BtnEcritureNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEcritureNombre.ForeColor = System.Drawing.Color.White
        Me.BtnEcritureNombre.Location = New System.Drawing.Point(6, 64)
        Me.BtnEcritureNombre.Name = "BtnEcritureNombre"
        Me.BtnEcritureNombre.Size = New System.Drawing.Size(222, 32)
        Me.BtnEcritureNombre.TabIndex = 15
        Me.BtnEcritureNombre.Text = "Writing of the numbers"
        Me.BtnEcritureNombre.UseVisualStyleBackColor = False
        '
        'BtnCompterLettre
        '
        Me.BtnCompterLettre.BackColor = System.Drawing.Color.Teal
        Me.BtnCompterLettre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCompterLettre.ForeColor = System.Drawing.Color.White
        Me.BtnCompterLettre.Location = New System.Drawing.Point(179, 33)
        Me.BtnCompterLettre.Name = "BtnCompterLettre"
        Me.BtnCompterLettre.Size = New System.Drawing.Size(175, 32)
        Me.BtnCompterLettre.TabIndex = 15
        Me.BtnCompterLettre.Text = "Count the letter"
        Me.BtnCompterLettre.UseVisualStyleBackColor = False
        '
        'BtnCompterFruit
        '
        Me.BtnCompterFruit.BackColor = System.Drawing.Color.Teal
        Me.BtnCompterFruit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCompterFruit.ForeColor = System.Drawing.Color.White
        Me.BtnCompterFruit.Location = New System.Drawing.Point(5, 33)
        Me.BtnCompterFruit.Name = "BtnCompterFruit"
        Me.BtnCompterFruit.Size = New System.Drawing.Size(175, 32)
        Me.BtnCompterFruit.TabIndex = 15
        Me.BtnCompterFruit.Text = "Count the squares"
        Me.BtnCompterFruit.UseVisualStyleBackColor = False
        '
        'BtnLecturePartie1
        '
        Me.BtnLecturePartie1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnLecturePartie1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLecturePartie1.ForeColor = System.Drawing.Color.White
        Me.BtnLecturePartie1.Location = New System.Drawing.Point(309, 222)
        Me.BtnLecturePartie1.Name = "BtnLecturePartie1"
        Me.BtnLecturePartie1.Size = New System.Drawing.Size(223, 32)
        Me.BtnLecturePartie1.TabIndex = 15
        Me.BtnLecturePartie1.Text = "Reading with the images"
        Me.BtnLecturePartie1.UseVisualStyleBackColor = False
        '
        'BtnDevoirNursery
        '
        Me.BtnDevoirNursery.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDevoirNursery.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevoirNursery.ForeColor = System.Drawing.Color.White
        Me.BtnDevoirNursery.Location = New System.Drawing.Point(309, 253)
        Me.BtnDevoirNursery.Name = "BtnDevoirNursery"
        Me.BtnDevoirNursery.Size = New System.Drawing.Size(223, 32)
        Me.BtnDevoirNursery.TabIndex = 40
        Me.BtnDevoirNursery.Text = "Homework"
        Me.BtnDevoirNursery.UseVisualStyleBackColor = False
        '
        'BtnAlphabetLettre3
        '
        Me.BtnAlphabetLettre3.BackColor = System.Drawing.Color.Olive
        Me.BtnAlphabetLettre3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetLettre3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAlphabetLettre3.Location = New System.Drawing.Point(6, 253)
        Me.BtnAlphabetLettre3.Name = "BtnAlphabetLettre3"
        Me.BtnAlphabetLettre3.Size = New System.Drawing.Size(244, 32)
        Me.BtnAlphabetLettre3.TabIndex = 15
        Me.BtnAlphabetLettre3.Text = "Alphabet: the letter - Part 3"
        Me.BtnAlphabetLettre3.UseVisualStyleBackColor = False
        '
        'BtnAlphabetSon3
        '
        Me.BtnAlphabetSon3.BackColor = System.Drawing.Color.Olive
        Me.BtnAlphabetSon3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetSon3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAlphabetSon3.Location = New System.Drawing.Point(6, 222)
        Me.BtnAlphabetSon3.Name = "BtnAlphabetSon3"
        Me.BtnAlphabetSon3.Size = New System.Drawing.Size(244, 32)
        Me.BtnAlphabetSon3.TabIndex = 15
        Me.BtnAlphabetSon3.Text = "Alphabet:  the sound - Part 3"
        Me.BtnAlphabetSon3.UseVisualStyleBackColor = False
        '
        'BtnAlphabetLettre2
        '
        Me.BtnAlphabetLettre2.BackColor = System.Drawing.Color.Yellow
        Me.BtnAlphabetLettre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetLettre2.ForeColor = System.Drawing.Color.DarkRed
        Me.BtnAlphabetLettre2.Location = New System.Drawing.Point(6, 192)
        Me.BtnAlphabetLettre2.Name = "BtnAlphabetLettre2"
        Me.BtnAlphabetLettre2.Size = New System.Drawing.Size(244, 32)
        Me.BtnAlphabetLettre2.TabIndex = 15
        Me.BtnAlphabetLettre2.Text = "Alphabet: the letter - Part 2"
        Me.BtnAlphabetLettre2.UseVisualStyleBackColor = False
        '
        'BtnAlphabetSon2
        '
        Me.BtnAlphabetSon2.BackColor = System.Drawing.Color.Yellow
        Me.BtnAlphabetSon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetSon2.ForeColor = System.Drawing.Color.DarkRed
        Me.BtnAlphabetSon2.Location = New System.Drawing.Point(6, 161)
        Me.BtnAlphabetSon2.Name = "BtnAlphabetSon2"
        Me.BtnAlphabetSon2.Size = New System.Drawing.Size(244, 32)
        Me.BtnAlphabetSon2.TabIndex = 15
        Me.BtnAlphabetSon2.Text = "Alphabet:  the sound - Part 2"
        Me.BtnAlphabetSon2.UseVisualStyleBackColor = False
        '
        'BtnSyllabeGL
        '
        Me.BtnSyllabeGL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSyllabeGL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSyllabeGL.ForeColor = System.Drawing.Color.White
        Me.BtnSyllabeGL.Location = New System.Drawing.Point(308, 130)
        Me.BtnSyllabeGL.Name = "BtnSyllabeGL"
        Me.BtnSyllabeGL.Size = New System.Drawing.Size(224, 32)
        Me.BtnSyllabeGL.TabIndex = 15
        Me.BtnSyllabeGL.Text = "Syllables of the letter GL"
        Me.BtnSyllabeGL.UseVisualStyleBackColor = False
        '
        'BtnSyllabeM
        '
        Me.BtnSyllabeM.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSyllabeM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSyllabeM.ForeColor = System.Drawing.Color.White
        Me.BtnSyllabeM.Location = New System.Drawing.Point(309, 159)
        Me.BtnSyllabeM.Name = "BtnSyllabeM"
        Me.BtnSyllabeM.Size = New System.Drawing.Size(223, 32)
        Me.BtnSyllabeM.TabIndex = 15
        Me.BtnSyllabeM.Text = "Syllables of the letter MT"
        Me.BtnSyllabeM.UseVisualStyleBackColor = False
        '
        'BtnSyllabeBF
        '
        Me.BtnSyllabeBF.BackColor = System.Drawing.Color.Teal
        Me.BtnSyllabeBF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSyllabeBF.ForeColor = System.Drawing.Color.White
        Me.BtnSyllabeBF.Location = New System.Drawing.Point(308, 98)
        Me.BtnSyllabeBF.Name = "BtnSyllabeBF"
        Me.BtnSyllabeBF.Size = New System.Drawing.Size(224, 32)
        Me.BtnSyllabeBF.TabIndex = 15
        Me.BtnSyllabeBF.Text = "Syllables of the letter BF"
        Me.BtnSyllabeBF.UseVisualStyleBackColor = False
        '
        'BtnAlphabetLettre1
        '
        Me.BtnAlphabetLettre1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAlphabetLettre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetLettre1.ForeColor = System.Drawing.Color.White
        Me.BtnAlphabetLettre1.Location = New System.Drawing.Point(5, 130)
        Me.BtnAlphabetLettre1.Name = "BtnAlphabetLettre1"
        Me.BtnAlphabetLettre1.Size = New System.Drawing.Size(245, 32)
        Me.BtnAlphabetLettre1.TabIndex = 15
        Me.BtnAlphabetLettre1.Text = "Alphabet: the letter - Part 1"
        Me.BtnAlphabetLettre1.UseVisualStyleBackColor = False
        '
        'BtnAlphabetSon1
        '
        Me.BtnAlphabetSon1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAlphabetSon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlphabetSon1.ForeColor = System.Drawing.Color.White
        Me.BtnAlphabetSon1.Location = New System.Drawing.Point(5, 99)
        Me.BtnAlphabetSon1.Name = "BtnAlphabetSon1"
        Me.BtnAlphabetSon1.Size = New System.Drawing.Size(245, 32)
        Me.BtnAlphabetSon1.TabIndex = 15
        Me.BtnAlphabetSon1.Text = "Alphabet:  the sound - Part 1"
        Me.BtnAlphabetSon1.UseVisualStyleBackColor = False
        '
        'BtnColoriageTete
        '
        Me.BtnColoriageTete.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnColoriageTete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColoriageTete.ForeColor = System.Drawing.Color.White
        Me.BtnColoriageTete.Location = New System.Drawing.Point(351, 3)
        Me.BtnColoriageTete.Name = "BtnColoriageTete"
        Me.BtnColoriageTete.Size = New System.Drawing.Size(183, 32)
        Me.BtnColoriageTete.TabIndex = 15
        Me.BtnColoriageTete.Text = "Color the forms"
        Me.BtnColoriageTete.UseVisualStyleBackColor = False
        '
        'BtnColoriageNombres
        '
        Me.BtnColoriageNombres.BackColor = System.Drawing.Color.Teal
        Me.BtnColoriageNombres.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColoriageNombres.ForeColor = System.Drawing.Color.White
        Me.BtnColoriageNombres.Location = New System.Drawing.Point(351, 33)
        Me.BtnColoriageNombres.Name = "BtnColoriageNombres"
        Me.BtnColoriageNombres.Size = New System.Drawing.Size(183, 32)
        Me.BtnColoriageNombres.TabIndex = 15
        Me.BtnColoriageNombres.Text = "Color the numbers"
        Me.BtnColoriageNombres.UseVisualStyleBackColor = False
        '
        'BtnColoriageMaison
        '
        Me.BtnColoriageMaison.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnColoriageMaison.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColoriageMaison.ForeColor = System.Drawing.Color.White
        Me.BtnColoriageMaison.Location = New System.Drawing.Point(179, 3)
        Me.BtnColoriageMaison.Name = "BtnColoriageMaison"
        Me.BtnColoriageMaison.Size = New System.Drawing.Size(173, 32)
        Me.BtnColoriageMaison.TabIndex = 15
        Me.BtnColoriageMaison.Text = "Color a house"
        Me.BtnColoriageMaison.UseVisualStyleBackColor = False
        '
        'BtnColoriageLettre
        '
        Me.BtnColoriageLettre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnColoriageLettre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnColoriageLettre.ForeColor = System.Drawing.Color.White
        Me.BtnColoriageLettre.Location = New System.Drawing.Point(6, 3)
        Me.BtnColoriageLettre.Name = "BtnColoriageLettre"
        Me.BtnColoriageLettre.Size = New System.Drawing.Size(174, 32)
        Me.BtnColoriageLettre.TabIndex = 15
        Me.BtnColoriageLettre.Text = "Color the letters"
        Me.BtnColoriageLettre.UseVisualStyleBackColor = False
        '
        'JeuxMathsMF
        '
        Me.JeuxMathsMF.BackColor = System.Drawing.Color.Red
        Me.JeuxMathsMF.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JeuxMathsMF.ForeColor = System.Drawing.Color.White
        Me.JeuxMathsMF.FormattingEnabled = True
        Me.JeuxMathsMF.Location = New System.Drawing.Point(428, 66)
        Me.JeuxMathsMF.Name = "JeuxMathsMF"
        Me.JeuxMathsMF.Size = New System.Drawing.Size(104, 27)
        Me.JeuxMathsMF.TabIndex = 1
        Me.JeuxMathsMF.Text = "Plays"
        '
        'MAMaternelle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 331)
        Me.Controls.Add(Me.TabMatiere)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(580, 370)
        Me.MinimumSize = New System.Drawing.Size(580, 370)
        Me.Name = "Maternelle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Subjects of the Nursery school"
        Me.TabMatiere.ResumeLayout(False)
        Me.LeconsMF.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents LeconsMF As System.Windows.Forms.TabPage
    Friend WithEvents BtnAddition As System.Windows.Forms.Button
    Friend WithEvents BtnCompterFruit As System.Windows.Forms.Button
    Friend WithEvents BtnLecturePartie1 As System.Windows.Forms.Button
    Friend WithEvents BtnDevoirNursery As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetSon1 As System.Windows.Forms.Button
    Friend WithEvents BtnColoriageLettre As System.Windows.Forms.Button
    Friend WithEvents JeuxMathsMF As System.Windows.Forms.ComboBox
    Friend WithEvents BtnColoriageMaison As System.Windows.Forms.Button
    Friend WithEvents BtnColoriageNombres As System.Windows.Forms.Button
    Friend WithEvents BtnColoriageTete As System.Windows.Forms.Button
    Friend WithEvents BtnCompterLettre As System.Windows.Forms.Button
    Friend WithEvents BtnSoustraction As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetSon2 As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetSon3 As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetLettre3 As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetLettre2 As System.Windows.Forms.Button
    Friend WithEvents BtnAlphabetLettre1 As System.Windows.Forms.Button
    Friend WithEvents BtnEcritureNombre As System.Windows.Forms.Button
    Friend WithEvents BtnSyllabeBF As System.Windows.Forms.Button
    Friend WithEvents BtnSyllabeGL As System.Windows.Forms.Button
    Friend WithEvents BtnSyllabeV As System.Windows.Forms.Button
    Friend WithEvents BtnSyllabeM As System.Windows.Forms.Button
End Class
