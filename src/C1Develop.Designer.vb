<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C1Develop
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C1Develop))
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.reduire = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.choix = New System.Windows.Forms.ComboBox()
        Me.masquer = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tampon1 = New System.Windows.Forms.TextBox()
        Me.Tampon2 = New System.Windows.Forms.TextBox()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Enonce = New System.Windows.Forms.Label()
        Me.ReponseOk1 = New System.Windows.Forms.Label()
        Me.ReponseOk2 = New System.Windows.Forms.Label()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.Masquer1 = New System.Windows.Forms.TextBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(437, 417)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 5
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'BtnOperation
        '
        Me.BtnOperation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnOperation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation.ForeColor = System.Drawing.Color.White
        Me.BtnOperation.Location = New System.Drawing.Point(235, 417)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(134, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Opérations"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Olive
        Me.Label3.Location = New System.Drawing.Point(13, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Ta réponse :"
        '
        'reduire
        '
        Me.reduire.AutoSize = True
        Me.reduire.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reduire.ForeColor = System.Drawing.Color.Blue
        Me.reduire.Location = New System.Drawing.Point(13, 64)
        Me.reduire.Name = "reduire"
        Me.reduire.Size = New System.Drawing.Size(256, 25)
        Me.reduire.TabIndex = 8
        Me.reduire.Text = "Développe puis réduit :"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(301, 325)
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
        Me.TexteTrouver.Location = New System.Drawing.Point(301, 325)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
        Me.TexteTrouver.TabIndex = 8
        Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(427, 9)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 1
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(301, 325)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'Tampon1Ok
        '
        Me.Tampon1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Ok.Enabled = False
        Me.Tampon1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon1Ok.Location = New System.Drawing.Point(740, 77)
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.ReadOnly = True
        Me.Tampon1Ok.Size = New System.Drawing.Size(43, 23)
        Me.Tampon1Ok.TabIndex = 4
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Enabled = False
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon2Ok.Location = New System.Drawing.Point(739, 106)
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.ReadOnly = True
        Me.Tampon2Ok.Size = New System.Drawing.Size(43, 23)
        Me.Tampon2Ok.TabIndex = 4
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'choix
        '
        Me.choix.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.choix.ForeColor = System.Drawing.Color.Fuchsia
        Me.choix.FormattingEnabled = True
        Me.choix.Location = New System.Drawing.Point(31, 7)
        Me.choix.Name = "choix"
        Me.choix.Size = New System.Drawing.Size(320, 28)
        Me.choix.TabIndex = 11
        '
        'masquer
        '
        Me.masquer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer.Location = New System.Drawing.Point(18, 64)
        Me.masquer.Multiline = True
        Me.masquer.Name = "masquer"
        Me.masquer.Size = New System.Drawing.Size(765, 333)
        Me.masquer.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Olive
        Me.Label2.Location = New System.Drawing.Point(13, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 25)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Réponse :"
        '
        'Tampon1
        '
        Me.Tampon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1.Enabled = False
        Me.Tampon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon1.Location = New System.Drawing.Point(702, 77)
        Me.Tampon1.Name = "Tampon1"
        Me.Tampon1.ReadOnly = True
        Me.Tampon1.Size = New System.Drawing.Size(43, 23)
        Me.Tampon1.TabIndex = 4
        Me.Tampon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon2
        '
        Me.Tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2.Enabled = False
        Me.Tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon2.Location = New System.Drawing.Point(702, 106)
        Me.Tampon2.Name = "Tampon2"
        Me.Tampon2.ReadOnly = True
        Me.Tampon2.Size = New System.Drawing.Size(43, 23)
        Me.Tampon2.TabIndex = 4
        Me.Tampon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(105, 281)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(105, 281)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
        '
        'Enonce
        '
        Me.Enonce.AutoSize = True
        Me.Enonce.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.Teal
        Me.Enonce.Location = New System.Drawing.Point(285, 66)
        Me.Enonce.Name = "Enonce"
        Me.Enonce.Size = New System.Drawing.Size(21, 24)
        Me.Enonce.TabIndex = 8
        Me.Enonce.Text = "0"
        '
        'ReponseOk1
        '
        Me.ReponseOk1.AutoSize = True
        Me.ReponseOk1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk1.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk1.Location = New System.Drawing.Point(142, 177)
        Me.ReponseOk1.Name = "ReponseOk1"
        Me.ReponseOk1.Size = New System.Drawing.Size(21, 24)
        Me.ReponseOk1.TabIndex = 8
        Me.ReponseOk1.Text = "0"
        '
        'ReponseOk2
        '
        Me.ReponseOk2.AutoSize = True
        Me.ReponseOk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseOk2.Location = New System.Drawing.Point(142, 211)
        Me.ReponseOk2.Name = "ReponseOk2"
        Me.ReponseOk2.Size = New System.Drawing.Size(21, 24)
        Me.ReponseOk2.TabIndex = 8
        Me.ReponseOk2.Text = "0"
        '
        'Reponse
        '
        Me.Reponse.BackColor = System.Drawing.Color.White
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(169, 113)
        Me.Reponse.Multiline = True
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(424, 28)
        Me.Reponse.TabIndex = 13
        Me.Reponse.Text = "0"
        '
        'Masquer2
        '
        Me.Masquer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masquer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer2.Location = New System.Drawing.Point(12, 54)
        Me.Masquer2.Multiline = True
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.Size = New System.Drawing.Size(749, 92)
        Me.Masquer2.TabIndex = 12
        '
        'Masquer1
        '
        Me.Masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer1.Location = New System.Drawing.Point(12, 152)
        Me.Masquer1.Multiline = True
        Me.Masquer1.Name = "Masquer1"
        Me.Masquer1.Size = New System.Drawing.Size(749, 92)
        Me.Masquer1.TabIndex = 12
        '
        'C1Develop
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 461)
        Me.Controls.Add(Me.masquer)
        Me.Controls.Add(Me.Masquer1)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.choix)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.ReponseOk2)
        Me.Controls.Add(Me.ReponseOk1)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.reduire)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnOperation)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Tampon2)
        Me.Controls.Add(Me.Tampon1)
        Me.Controls.Add(Me.Tampon2Ok)
        Me.Controls.Add(Me.Tampon1Ok)
        Me.Controls.Add(Me.Chrono)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(810, 500)
        Me.MinimumSize = New System.Drawing.Size(810, 500)
        Me.Name = "C1Develop"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Développer puis réduire"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents reduire As System.Windows.Forms.Label
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents choix As System.Windows.Forms.ComboBox
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tampon1 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2 As System.Windows.Forms.TextBox
    Friend WithEvents Enonce As System.Windows.Forms.Label
    Friend WithEvents ReponseOk1 As System.Windows.Forms.Label
    Friend WithEvents ReponseOk2 As System.Windows.Forms.Label
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer1 As System.Windows.Forms.TextBox
End Class
