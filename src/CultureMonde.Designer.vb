<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CultureMonde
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CultureMonde))
		Me.BtnSuivant = New System.Windows.Forms.Button()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Enonce = New System.Windows.Forms.Label()
		Me.Lecons = New System.Windows.Forms.ComboBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Chrono = New System.Windows.Forms.TextBox()
		Me.Reponse = New System.Windows.Forms.Label()
		Me.BtnReponse = New System.Windows.Forms.Button()
		Me.ListView1 = New System.Windows.Forms.ListView()
		Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ListView2 = New System.Windows.Forms.ListView()
		Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ListView3 = New System.Windows.Forms.ListView()
		Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
		Me.Tampon1 = New System.Windows.Forms.TextBox()
		Me.ComboReponse = New System.Windows.Forms.ComboBox()
		Me.Consignes = New System.Windows.Forms.Label()
		Me.ImageRater = New System.Windows.Forms.PictureBox()
		Me.ImageTrouver = New System.Windows.Forms.PictureBox()
		Me.TempsFini = New System.Windows.Forms.Label()
		Me.TexteTrouver = New System.Windows.Forms.Label()
		Me.TexteRater = New System.Windows.Forms.Label()
		CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BtnSuivant
		'
		Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnSuivant.ForeColor = System.Drawing.Color.White
		Me.BtnSuivant.Location = New System.Drawing.Point(76, 426)
		Me.BtnSuivant.Name = "BtnSuivant"
		Me.BtnSuivant.Size = New System.Drawing.Size(134, 33)
		Me.BtnSuivant.TabIndex = 6
		Me.BtnSuivant.Text = "Suivant"
		Me.BtnSuivant.UseVisualStyleBackColor = False
		'
		'Timer1
		'
		Me.Timer1.Interval = 1000
		'
		'Enonce
		'
		Me.Enonce.BackColor = System.Drawing.Color.White
		Me.Enonce.Font = New System.Drawing.Font("Times New Roman", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Enonce.ForeColor = System.Drawing.Color.Olive
		Me.Enonce.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Enonce.Location = New System.Drawing.Point(12, 97)
		Me.Enonce.Name = "Enonce"
		Me.Enonce.Size = New System.Drawing.Size(460, 65)
		Me.Enonce.TabIndex = 8
		Me.Enonce.Text = "Enoncé"
		Me.Enonce.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lecons
		'
		Me.Lecons.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Lecons.ForeColor = System.Drawing.Color.Fuchsia
		Me.Lecons.FormattingEnabled = True
		Me.Lecons.Location = New System.Drawing.Point(118, 10)
		Me.Lecons.Name = "Lecons"
		Me.Lecons.Size = New System.Drawing.Size(333, 28)
		Me.Lecons.TabIndex = 16
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.Blue
		Me.Label9.Location = New System.Drawing.Point(4, 9)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(109, 29)
		Me.Label9.TabIndex = 15
		Me.Label9.Text = "Thème :"
		'
		'Chrono
		'
		Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Chrono.Enabled = False
		Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chrono.ForeColor = System.Drawing.Color.Teal
		Me.Chrono.Location = New System.Drawing.Point(225, 429)
		Me.Chrono.Name = "Chrono"
		Me.Chrono.ReadOnly = True
		Me.Chrono.Size = New System.Drawing.Size(56, 23)
		Me.Chrono.TabIndex = 1
		Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Reponse
		'
		Me.Reponse.BackColor = System.Drawing.Color.White
		Me.Reponse.Font = New System.Drawing.Font("Times New Roman", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Reponse.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.Reponse.Location = New System.Drawing.Point(11, 197)
		Me.Reponse.Name = "Reponse"
		Me.Reponse.Size = New System.Drawing.Size(461, 76)
		Me.Reponse.TabIndex = 8
		Me.Reponse.Text = "Réponse"
		Me.Reponse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'BtnReponse
		'
		Me.BtnReponse.BackColor = System.Drawing.Color.Teal
		Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BtnReponse.ForeColor = System.Drawing.Color.White
		Me.BtnReponse.Location = New System.Drawing.Point(297, 426)
		Me.BtnReponse.Name = "BtnReponse"
		Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
		Me.BtnReponse.TabIndex = 17
		Me.BtnReponse.Text = "Réponse"
		Me.BtnReponse.UseVisualStyleBackColor = False
		'
		'ListView1
		'
		Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
		Me.ListView1.GridLines = True
		Me.ListView1.Location = New System.Drawing.Point(274, 394)
		Me.ListView1.Name = "ListView1"
		Me.ListView1.Size = New System.Drawing.Size(48, 75)
		Me.ListView1.TabIndex = 18
		Me.ListView1.UseCompatibleStateImageBehavior = False
		Me.ListView1.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader1
		'
		Me.ColumnHeader1.Text = "Anglais"
		Me.ColumnHeader1.Width = 58
		'
		'ColumnHeader2
		'
		Me.ColumnHeader2.Text = "Français"
		Me.ColumnHeader2.Width = 78
		'
		'ListView2
		'
		Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12})
		Me.ListView2.GridLines = True
		Me.ListView2.Location = New System.Drawing.Point(358, 391)
		Me.ListView2.Name = "ListView2"
		Me.ListView2.Size = New System.Drawing.Size(52, 78)
		Me.ListView2.TabIndex = 18
		Me.ListView2.UseCompatibleStateImageBehavior = False
		Me.ListView2.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader11
		'
		Me.ColumnHeader11.Text = "Anglais"
		Me.ColumnHeader11.Width = 58
		'
		'ColumnHeader12
		'
		Me.ColumnHeader12.Text = "Français"
		Me.ColumnHeader12.Width = 78
		'
		'ListView3
		'
		Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
		Me.ListView3.GridLines = True
		Me.ListView3.Location = New System.Drawing.Point(429, 391)
		Me.ListView3.Name = "ListView3"
		Me.ListView3.Size = New System.Drawing.Size(52, 78)
		Me.ListView3.TabIndex = 18
		Me.ListView3.UseCompatibleStateImageBehavior = False
		Me.ListView3.View = System.Windows.Forms.View.Details
		'
		'ColumnHeader3
		'
		Me.ColumnHeader3.Text = "Anglais"
		Me.ColumnHeader3.Width = 58
		'
		'ColumnHeader4
		'
		Me.ColumnHeader4.Text = "Français"
		Me.ColumnHeader4.Width = 78
		'
		'Tampon1
		'
		Me.Tampon1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Tampon1.Enabled = False
		Me.Tampon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Tampon1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Tampon1.Location = New System.Drawing.Point(358, 171)
		Me.Tampon1.Name = "Tampon1"
		Me.Tampon1.ReadOnly = True
		Me.Tampon1.Size = New System.Drawing.Size(92, 23)
		Me.Tampon1.TabIndex = 19
		Me.Tampon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'ComboReponse
		'
		Me.ComboReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComboReponse.ForeColor = System.Drawing.Color.Fuchsia
		Me.ComboReponse.FormattingEnabled = True
		Me.ComboReponse.Location = New System.Drawing.Point(169, 166)
		Me.ComboReponse.Name = "ComboReponse"
		Me.ComboReponse.Size = New System.Drawing.Size(112, 28)
		Me.ComboReponse.TabIndex = 20
		'
		'Consignes
		'
		Me.Consignes.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Consignes.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Consignes.ForeColor = System.Drawing.Color.White
		Me.Consignes.Location = New System.Drawing.Point(12, 53)
		Me.Consignes.Name = "Consignes"
		Me.Consignes.Size = New System.Drawing.Size(460, 33)
		Me.Consignes.TabIndex = 8
		Me.Consignes.Text = "Enoncé"
		Me.Consignes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ImageRater
		'
		Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
		Me.ImageRater.Location = New System.Drawing.Point(58, 287)
		Me.ImageRater.Name = "ImageRater"
		Me.ImageRater.Size = New System.Drawing.Size(135, 116)
		Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.ImageRater.TabIndex = 32
		Me.ImageRater.TabStop = False
		'
		'ImageTrouver
		'
		Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
		Me.ImageTrouver.Location = New System.Drawing.Point(58, 287)
		Me.ImageTrouver.Name = "ImageTrouver"
		Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
		Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.ImageTrouver.TabIndex = 33
		Me.ImageTrouver.TabStop = False
		'
		'TempsFini
		'
		Me.TempsFini.AutoSize = True
		Me.TempsFini.BackColor = System.Drawing.Color.Magenta
		Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TempsFini.ForeColor = System.Drawing.Color.White
		Me.TempsFini.Location = New System.Drawing.Point(231, 330)
		Me.TempsFini.Name = "TempsFini"
		Me.TempsFini.Size = New System.Drawing.Size(227, 24)
		Me.TempsFini.TabIndex = 31
		Me.TempsFini.Text = "Désolé, le temps est fini !!!"
		'
		'TexteTrouver
		'
		Me.TexteTrouver.AutoSize = True
		Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TexteTrouver.ForeColor = System.Drawing.Color.White
		Me.TexteTrouver.Location = New System.Drawing.Point(254, 330)
		Me.TexteTrouver.Name = "TexteTrouver"
		Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
		Me.TexteTrouver.TabIndex = 30
		Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
		'
		'TexteRater
		'
		Me.TexteRater.AutoSize = True
		Me.TexteRater.BackColor = System.Drawing.Color.Red
		Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TexteRater.ForeColor = System.Drawing.Color.White
		Me.TexteRater.Location = New System.Drawing.Point(258, 330)
		Me.TexteRater.Name = "TexteRater"
		Me.TexteRater.Size = New System.Drawing.Size(191, 24)
		Me.TexteRater.TabIndex = 29
		Me.TexteRater.Text = "Maasa, tu as fait fort !!!"
		'
		'CultureMonde
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(484, 481)
		Me.Controls.Add(Me.ImageRater)
		Me.Controls.Add(Me.ImageTrouver)
		Me.Controls.Add(Me.TempsFini)
		Me.Controls.Add(Me.TexteTrouver)
		Me.Controls.Add(Me.TexteRater)
		Me.Controls.Add(Me.ComboReponse)
		Me.Controls.Add(Me.Tampon1)
		Me.Controls.Add(Me.ListView3)
		Me.Controls.Add(Me.ListView2)
		Me.Controls.Add(Me.ListView1)
		Me.Controls.Add(Me.BtnReponse)
		Me.Controls.Add(Me.Lecons)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Reponse)
		Me.Controls.Add(Me.Consignes)
		Me.Controls.Add(Me.Enonce)
		Me.Controls.Add(Me.BtnSuivant)
		Me.Controls.Add(Me.Chrono)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MaximumSize = New System.Drawing.Size(500, 520)
		Me.MinimumSize = New System.Drawing.Size(500, 520)
		Me.Name = "CultureMonde"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Culture du Monde"
		CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents BtnSuivant As System.Windows.Forms.Button
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents Enonce As System.Windows.Forms.Label
	Friend WithEvents Lecons As System.Windows.Forms.ComboBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Chrono As System.Windows.Forms.TextBox
	Friend WithEvents Reponse As System.Windows.Forms.Label
	Friend WithEvents BtnReponse As System.Windows.Forms.Button
	Friend WithEvents ListView1 As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ListView2 As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ListView3 As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
	Friend WithEvents Tampon1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboReponse As System.Windows.Forms.ComboBox
    Friend WithEvents Consignes As System.Windows.Forms.Label
	Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
	Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
	Friend WithEvents TempsFini As System.Windows.Forms.Label
	Friend WithEvents TexteTrouver As System.Windows.Forms.Label
	Friend WithEvents TexteRater As System.Windows.Forms.Label
End Class
