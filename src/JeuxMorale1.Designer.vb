<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxMorale1
    Inherits System.Windows.Forms.Form

    'Form écrase la méthode Dispose pour nettoyer la liste des composants.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxMorale1))
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Question = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.ReponseOk = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Tampon = New System.Windows.Forms.TextBox()
        Me.Tampon2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk2 = New System.Windows.Forms.TextBox()
        Me.Enonce1 = New System.Windows.Forms.Button()
        Me.Enonce2 = New System.Windows.Forms.Button()
        Me.Enonce3 = New System.Windows.Forms.Button()
        Me.Enonce4 = New System.Windows.Forms.Button()
        Me.Photo1 = New System.Windows.Forms.PictureBox()
        Me.Photo2 = New System.Windows.Forms.PictureBox()
        Me.Photo3 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Points = New System.Windows.Forms.TextBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Photo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Photo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Photo3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(344, 623)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 5
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        Me.BtnReponse.Visible = False
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(307, 484)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(134, 33)
        Me.BtnSuivant.TabIndex = 6
        Me.BtnSuivant.Text = "Rejouer"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'Reponse
        '
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(275, 621)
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
        Me.Label3.Location = New System.Drawing.Point(13, 619)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(252, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Quelle est ta réponse :"
        Me.Label3.Visible = False
        '
        'Question
        '
        Me.Question.AutoSize = True
        Me.Question.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Question.ForeColor = System.Drawing.Color.Blue
        Me.Question.Location = New System.Drawing.Point(290, 12)
        Me.Question.Name = "Question"
        Me.Question.Size = New System.Drawing.Size(287, 25)
        Me.Question.TabIndex = 8
        Me.Question.Text = "Clique sur la bonne image"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(458, 405)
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
        Me.TexteTrouver.Location = New System.Drawing.Point(458, 405)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
        Me.TexteTrouver.TabIndex = 8
        Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(262, 362)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(262, 361)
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
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(651, 9)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 28)
        Me.Chrono.TabIndex = 1
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(458, 405)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'ReponseOk
        '
        Me.ReponseOk.BackColor = System.Drawing.Color.White
        Me.ReponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseOk.Location = New System.Drawing.Point(514, 620)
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
        Me.ListView1.Location = New System.Drawing.Point(719, 618)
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
        Me.Tampon.Location = New System.Drawing.Point(510, 618)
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
        Me.Tampon2.Location = New System.Drawing.Point(651, 618)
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
        Me.ReponseOk2.Location = New System.Drawing.Point(33, 616)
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
        Me.Enonce1.Location = New System.Drawing.Point(146, 614)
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
        Me.Enonce2.Location = New System.Drawing.Point(174, 607)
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
        Me.Enonce3.Location = New System.Drawing.Point(313, 614)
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
        Me.Enonce4.Location = New System.Drawing.Point(390, 614)
        Me.Enonce4.Name = "Enonce4"
        Me.Enonce4.Size = New System.Drawing.Size(66, 43)
        Me.Enonce4.TabIndex = 5
        Me.Enonce4.Text = "Réponse"
        Me.Enonce4.UseVisualStyleBackColor = False
        Me.Enonce4.Visible = False
        '
        'Photo1
        '
        Me.Photo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Photo1.Image = CType(resources.GetObject("Photo1.Image"), System.Drawing.Image)
        Me.Photo1.Location = New System.Drawing.Point(5, 43)
        Me.Photo1.Name = "Photo1"
        Me.Photo1.Size = New System.Drawing.Size(438, 298)
        Me.Photo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo1.TabIndex = 10
        Me.Photo1.TabStop = False
        '
        'Photo2
        '
        Me.Photo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Photo2.Image = CType(resources.GetObject("Photo2.Image"), System.Drawing.Image)
        Me.Photo2.Location = New System.Drawing.Point(490, 43)
        Me.Photo2.Name = "Photo2"
        Me.Photo2.Size = New System.Drawing.Size(438, 298)
        Me.Photo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo2.TabIndex = 10
        Me.Photo2.TabStop = False
        '
        'Photo3
        '
        Me.Photo3.Image = CType(resources.GetObject("Photo3.Image"), System.Drawing.Image)
        Me.Photo3.Location = New System.Drawing.Point(97, 598)
        Me.Photo3.Name = "Photo3"
        Me.Photo3.Size = New System.Drawing.Size(172, 141)
        Me.Photo3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo3.TabIndex = 10
        Me.Photo3.TabStop = False
        Me.Photo3.Visible = False
        '
        'Points
        '
        Me.Points.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Points.Enabled = False
        Me.Points.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Points.ForeColor = System.Drawing.Color.Teal
        Me.Points.Location = New System.Drawing.Point(730, 9)
        Me.Points.Name = "Points"
        Me.Points.ReadOnly = True
        Me.Points.Size = New System.Drawing.Size(56, 28)
        Me.Points.TabIndex = 1
        Me.Points.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'JeuxMorale1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(934, 531)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.Photo3)
        Me.Controls.Add(Me.Photo2)
        Me.Controls.Add(Me.Photo1)
        Me.Controls.Add(Me.Question)
        Me.Controls.Add(Me.ReponseOk2)
        Me.Controls.Add(Me.Enonce2)
        Me.Controls.Add(Me.Enonce1)
        Me.Controls.Add(Me.Points)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Tampon2)
        Me.Controls.Add(Me.Tampon)
        Me.Controls.Add(Me.ReponseOk)
        Me.Controls.Add(Me.Enonce4)
        Me.Controls.Add(Me.Enonce3)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Reponse)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(950, 570)
        Me.MinimumSize = New System.Drawing.Size(950, 570)
        Me.Name = "JeuxMorale1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jeux sur la Moralité"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Photo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Photo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Photo3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Question As System.Windows.Forms.Label
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Tampon As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk2 As System.Windows.Forms.TextBox
    Friend WithEvents Enonce1 As System.Windows.Forms.Button
    Friend WithEvents Enonce2 As System.Windows.Forms.Button
    Friend WithEvents Enonce3 As System.Windows.Forms.Button
    Friend WithEvents Enonce4 As System.Windows.Forms.Button
    Friend WithEvents Photo1 As System.Windows.Forms.PictureBox
    Friend WithEvents Photo2 As System.Windows.Forms.PictureBox
    Friend WithEvents Photo3 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Points As System.Windows.Forms.TextBox
End Class
