<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxEcrisIntrus22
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
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxEcrisIntrus22))
    Me.BtnReponse = New System.Windows.Forms.Button()
    Me.BtnSuivant = New System.Windows.Forms.Button()
    Me.Reponse = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.TexteRater = New System.Windows.Forms.Label()
    Me.TexteTrouver = New System.Windows.Forms.Label()
    Me.ImageRater = New System.Windows.Forms.PictureBox()
    Me.ImageTrouver = New System.Windows.Forms.PictureBox()
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.Chrono = New System.Windows.Forms.TextBox()
    Me.TempsFini = New System.Windows.Forms.Label()
    Me.Enonce1 = New System.Windows.Forms.TextBox()
    Me.ReponseOk = New System.Windows.Forms.TextBox()
    Me.ListView1 = New System.Windows.Forms.ListView()
    Me.Tampon = New System.Windows.Forms.TextBox()
    Me.Tampon2 = New System.Windows.Forms.TextBox()
    Me.ReponseOk2 = New System.Windows.Forms.TextBox()
    Me.Enonce2 = New System.Windows.Forms.TextBox()
    Me.Enonce3 = New System.Windows.Forms.TextBox()
    Me.Enonce4 = New System.Windows.Forms.TextBox()
    Me.Methode = New System.Windows.Forms.TextBox()
    CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BtnReponse
    '
    Me.BtnReponse.BackColor = System.Drawing.Color.Teal
    Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnReponse.ForeColor = System.Drawing.Color.White
    Me.BtnReponse.Location = New System.Drawing.Point(293, 414)
    Me.BtnReponse.Name = "BtnReponse"
    Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
    Me.BtnReponse.TabIndex = 5
    Me.BtnReponse.Text = "Réponse"
    Me.BtnReponse.UseVisualStyleBackColor = False
    '
    'BtnSuivant
    '
    Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnSuivant.ForeColor = System.Drawing.Color.White
    Me.BtnSuivant.Location = New System.Drawing.Point(93, 414)
    Me.BtnSuivant.Name = "BtnSuivant"
    Me.BtnSuivant.Size = New System.Drawing.Size(134, 33)
    Me.BtnSuivant.TabIndex = 6
    Me.BtnSuivant.Text = "Suivant"
    Me.BtnSuivant.UseVisualStyleBackColor = False
    '
    'Reponse
    '
    Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Reponse.Location = New System.Drawing.Point(271, 109)
    Me.Reponse.Name = "Reponse"
    Me.Reponse.Size = New System.Drawing.Size(135, 28)
    Me.Reponse.TabIndex = 7
    Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.Olive
    Me.Label3.Location = New System.Drawing.Point(9, 107)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(252, 25)
    Me.Label3.TabIndex = 8
    Me.Label3.Text = "Quelle est ta réponse :"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.Color.Blue
    Me.Label4.Location = New System.Drawing.Point(153, 9)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(177, 25)
    Me.Label4.TabIndex = 8
    Me.Label4.Text = "Qui est l'intrus?"
    '
    'TexteRater
    '
    Me.TexteRater.AutoSize = True
    Me.TexteRater.BackColor = System.Drawing.Color.Red
    Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TexteRater.ForeColor = System.Drawing.Color.White
    Me.TexteRater.Location = New System.Drawing.Point(231, 322)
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
    Me.TexteTrouver.Location = New System.Drawing.Point(231, 322)
    Me.TexteTrouver.Name = "TexteTrouver"
    Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
    Me.TexteTrouver.TabIndex = 8
    Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
    '
    'ImageRater
    '
    Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
    Me.ImageRater.Location = New System.Drawing.Point(35, 279)
    Me.ImageRater.Name = "ImageRater"
    Me.ImageRater.Size = New System.Drawing.Size(135, 116)
    Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.ImageRater.TabIndex = 10
    Me.ImageRater.TabStop = False
    '
    'ImageTrouver
    '
    Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
    Me.ImageTrouver.Location = New System.Drawing.Point(35, 278)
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
    Me.Chrono.Location = New System.Drawing.Point(417, 109)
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
    Me.TempsFini.Location = New System.Drawing.Point(231, 322)
    Me.TempsFini.Name = "TempsFini"
    Me.TempsFini.Size = New System.Drawing.Size(227, 24)
    Me.TempsFini.TabIndex = 8
    Me.TempsFini.Text = "Désolé, le temps est fini !!!"
    '
    'Enonce1
    '
    Me.Enonce1.BackColor = System.Drawing.Color.White
    Me.Enonce1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Enonce1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Enonce1.ForeColor = System.Drawing.Color.Red
    Me.Enonce1.Location = New System.Drawing.Point(12, 56)
    Me.Enonce1.Name = "Enonce1"
    Me.Enonce1.ReadOnly = True
    Me.Enonce1.Size = New System.Drawing.Size(66, 31)
    Me.Enonce1.TabIndex = 7
    Me.Enonce1.Text = "le"
    Me.Enonce1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'ReponseOk
    '
    Me.ReponseOk.BackColor = System.Drawing.Color.White
    Me.ReponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ReponseOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.ReponseOk.Location = New System.Drawing.Point(390, 56)
    Me.ReponseOk.Name = "ReponseOk"
    Me.ReponseOk.ReadOnly = True
    Me.ReponseOk.Size = New System.Drawing.Size(67, 31)
    Me.ReponseOk.TabIndex = 7
    Me.ReponseOk.Text = "le"
    Me.ReponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'ListView1
    '
    Me.ListView1.Location = New System.Drawing.Point(379, 367)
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
    Me.Tampon.Location = New System.Drawing.Point(187, 279)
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
    Me.Tampon2.Location = New System.Drawing.Point(328, 279)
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
    Me.ReponseOk2.Location = New System.Drawing.Point(287, 291)
    Me.ReponseOk2.Name = "ReponseOk2"
    Me.ReponseOk2.Size = New System.Drawing.Size(135, 28)
    Me.ReponseOk2.TabIndex = 7
    Me.ReponseOk2.Text = "le"
    Me.ReponseOk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.ReponseOk2.Visible = False
    '
    'Enonce2
    '
    Me.Enonce2.BackColor = System.Drawing.Color.White
    Me.Enonce2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Enonce2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Enonce2.ForeColor = System.Drawing.Color.Magenta
    Me.Enonce2.Location = New System.Drawing.Point(93, 56)
    Me.Enonce2.Name = "Enonce2"
    Me.Enonce2.ReadOnly = True
    Me.Enonce2.Size = New System.Drawing.Size(66, 31)
    Me.Enonce2.TabIndex = 7
    Me.Enonce2.Text = "le"
    Me.Enonce2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Enonce3
    '
    Me.Enonce3.BackColor = System.Drawing.Color.White
    Me.Enonce3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Enonce3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Enonce3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Enonce3.Location = New System.Drawing.Point(179, 56)
    Me.Enonce3.Name = "Enonce3"
    Me.Enonce3.ReadOnly = True
    Me.Enonce3.Size = New System.Drawing.Size(66, 31)
    Me.Enonce3.TabIndex = 7
    Me.Enonce3.Text = "le"
    Me.Enonce3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Enonce4
    '
    Me.Enonce4.BackColor = System.Drawing.Color.White
    Me.Enonce4.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Enonce4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Enonce4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Enonce4.Location = New System.Drawing.Point(260, 56)
    Me.Enonce4.Name = "Enonce4"
    Me.Enonce4.ReadOnly = True
    Me.Enonce4.Size = New System.Drawing.Size(66, 31)
    Me.Enonce4.TabIndex = 7
    Me.Enonce4.Text = "le"
    Me.Enonce4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Methode
    '
    Me.Methode.BackColor = System.Drawing.Color.White
    Me.Methode.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Methode.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Methode.ForeColor = System.Drawing.Color.Teal
    Me.Methode.Location = New System.Drawing.Point(14, 150)
    Me.Methode.Multiline = True
    Me.Methode.Name = "Methode"
    Me.Methode.ReadOnly = True
    Me.Methode.Size = New System.Drawing.Size(459, 102)
    Me.Methode.TabIndex = 7
    Me.Methode.Text = "le"
    Me.Methode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'JeuxEcrisIntrus22
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(484, 461)
    Me.Controls.Add(Me.ListView1)
    Me.Controls.Add(Me.ImageRater)
    Me.Controls.Add(Me.ImageTrouver)
    Me.Controls.Add(Me.TempsFini)
    Me.Controls.Add(Me.TexteTrouver)
    Me.Controls.Add(Me.TexteRater)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Tampon2)
    Me.Controls.Add(Me.Tampon)
    Me.Controls.Add(Me.ReponseOk2)
    Me.Controls.Add(Me.Enonce4)
    Me.Controls.Add(Me.ReponseOk)
    Me.Controls.Add(Me.Enonce3)
    Me.Controls.Add(Me.Methode)
    Me.Controls.Add(Me.Enonce2)
    Me.Controls.Add(Me.Enonce1)
    Me.Controls.Add(Me.Reponse)
    Me.Controls.Add(Me.BtnSuivant)
    Me.Controls.Add(Me.BtnReponse)
    Me.Controls.Add(Me.Chrono)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MaximumSize = New System.Drawing.Size(500, 500)
    Me.MinimumSize = New System.Drawing.Size(500, 500)
    Me.Name = "EcrisIntrus22"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Qui est l'intrus ?"
    CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents BtnReponse As System.Windows.Forms.Button
  Friend WithEvents BtnSuivant As System.Windows.Forms.Button
  Friend WithEvents Reponse As System.Windows.Forms.TextBox
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
  Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
  Friend WithEvents TexteRater As System.Windows.Forms.Label
  Friend WithEvents TexteTrouver As System.Windows.Forms.Label
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents Chrono As System.Windows.Forms.TextBox
  Friend WithEvents TempsFini As System.Windows.Forms.Label
  Friend WithEvents Enonce1 As System.Windows.Forms.TextBox
  Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
  Friend WithEvents ListView1 As System.Windows.Forms.ListView
  Friend WithEvents Tampon As System.Windows.Forms.TextBox
  Friend WithEvents Tampon2 As System.Windows.Forms.TextBox
  Friend WithEvents ReponseOk2 As System.Windows.Forms.TextBox
  Friend WithEvents Enonce2 As System.Windows.Forms.TextBox
  Friend WithEvents Enonce3 As System.Windows.Forms.TextBox
  Friend WithEvents Enonce4 As System.Windows.Forms.TextBox
  Friend WithEvents Methode As System.Windows.Forms.TextBox
End Class
