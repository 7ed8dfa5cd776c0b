<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MAColoriageFigure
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAColoriageFigure))
        Me.Enonce = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tampon = New System.Windows.Forms.TextBox()
        Me.tampon2 = New System.Windows.Forms.TextBox()
        Me.CouleurOrange = New System.Windows.Forms.RadioButton()
        Me.CouleurRouge = New System.Windows.Forms.RadioButton()
        Me.CouleurVerte = New System.Windows.Forms.RadioButton()
        Me.CouleurNoire = New System.Windows.Forms.RadioButton()
        Me.CouleurJaune = New System.Windows.Forms.RadioButton()
        Me.CouleurRose = New System.Windows.Forms.RadioButton()
        Me.CouleurBleue = New System.Windows.Forms.RadioButton()
        Me.CouleurViolette = New System.Windows.Forms.RadioButton()
        Me.CouleurMarron = New System.Windows.Forms.RadioButton()
        Me.CouleurVertCiel = New System.Windows.Forms.RadioButton()
        Me.CouleurBlanche = New System.Windows.Forms.RadioButton()
        Me.Figure1 = New System.Windows.Forms.PictureBox()
        Me.Figure2 = New System.Windows.Forms.PictureBox()
        Me.Figure7 = New System.Windows.Forms.PictureBox()
        Me.Figure3 = New System.Windows.Forms.PictureBox()
        Me.Figure4 = New System.Windows.Forms.PictureBox()
        Me.Figure6 = New System.Windows.Forms.PictureBox()
        Me.Figure5 = New System.Windows.Forms.PictureBox()
        CType(Me.Figure1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Figure2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Figure7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Figure3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Figure4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Figure6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Figure5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Enonce
        '
        Me.Enonce.AutoSize = True
        Me.Enonce.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Enonce.Location = New System.Drawing.Point(41, 431)
        Me.Enonce.Name = "Enonce"
        Me.Enonce.Size = New System.Drawing.Size(206, 28)
        Me.Enonce.TabIndex = 8
        Me.Enonce.Text = "Color the figures"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'tampon
        '
        Me.tampon.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon.Enabled = False
        Me.tampon.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon.ForeColor = System.Drawing.Color.Teal
        Me.tampon.Location = New System.Drawing.Point(735, 417)
        Me.tampon.Name = "tampon"
        Me.tampon.ReadOnly = True
        Me.tampon.Size = New System.Drawing.Size(56, 23)
        Me.tampon.TabIndex = 1
        Me.tampon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tampon2
        '
        Me.tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon2.Enabled = False
        Me.tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon2.ForeColor = System.Drawing.Color.Teal
        Me.tampon2.Location = New System.Drawing.Point(733, 435)
        Me.tampon2.Name = "tampon2"
        Me.tampon2.ReadOnly = True
        Me.tampon2.Size = New System.Drawing.Size(56, 23)
        Me.tampon2.TabIndex = 1
        Me.tampon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CouleurOrange
        '
        Me.CouleurOrange.AutoSize = True
        Me.CouleurOrange.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CouleurOrange.Location = New System.Drawing.Point(430, 442)
        Me.CouleurOrange.Name = "CouleurOrange"
        Me.CouleurOrange.Size = New System.Drawing.Size(34, 17)
        Me.CouleurOrange.TabIndex = 20
        Me.CouleurOrange.TabStop = True
        Me.CouleurOrange.Text = "   "
        Me.CouleurOrange.UseVisualStyleBackColor = False
        '
        'CouleurRouge
        '
        Me.CouleurRouge.AutoSize = True
        Me.CouleurRouge.BackColor = System.Drawing.Color.Red
        Me.CouleurRouge.Location = New System.Drawing.Point(390, 442)
        Me.CouleurRouge.Name = "CouleurRouge"
        Me.CouleurRouge.Size = New System.Drawing.Size(34, 17)
        Me.CouleurRouge.TabIndex = 18
        Me.CouleurRouge.TabStop = True
        Me.CouleurRouge.Text = "   "
        Me.CouleurRouge.UseVisualStyleBackColor = False
        '
        'CouleurVerte
        '
        Me.CouleurVerte.AutoSize = True
        Me.CouleurVerte.BackColor = System.Drawing.Color.Lime
        Me.CouleurVerte.ForeColor = System.Drawing.Color.Lime
        Me.CouleurVerte.Location = New System.Drawing.Point(350, 441)
        Me.CouleurVerte.Name = "CouleurVerte"
        Me.CouleurVerte.Size = New System.Drawing.Size(34, 17)
        Me.CouleurVerte.TabIndex = 19
        Me.CouleurVerte.TabStop = True
        Me.CouleurVerte.Text = "   "
        Me.CouleurVerte.UseVisualStyleBackColor = False
        '
        'CouleurNoire
        '
        Me.CouleurNoire.AutoSize = True
        Me.CouleurNoire.BackColor = System.Drawing.Color.Black
        Me.CouleurNoire.Location = New System.Drawing.Point(508, 442)
        Me.CouleurNoire.Name = "CouleurNoire"
        Me.CouleurNoire.Size = New System.Drawing.Size(34, 17)
        Me.CouleurNoire.TabIndex = 20
        Me.CouleurNoire.TabStop = True
        Me.CouleurNoire.Text = "   "
        Me.CouleurNoire.UseVisualStyleBackColor = False
        '
        'CouleurJaune
        '
        Me.CouleurJaune.AutoSize = True
        Me.CouleurJaune.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CouleurJaune.Location = New System.Drawing.Point(551, 441)
        Me.CouleurJaune.Name = "CouleurJaune"
        Me.CouleurJaune.Size = New System.Drawing.Size(34, 17)
        Me.CouleurJaune.TabIndex = 20
        Me.CouleurJaune.TabStop = True
        Me.CouleurJaune.Text = "   "
        Me.CouleurJaune.UseVisualStyleBackColor = False
        '
        'CouleurRose
        '
        Me.CouleurRose.AutoSize = True
        Me.CouleurRose.BackColor = System.Drawing.Color.Magenta
        Me.CouleurRose.Location = New System.Drawing.Point(594, 441)
        Me.CouleurRose.Name = "CouleurRose"
        Me.CouleurRose.Size = New System.Drawing.Size(34, 17)
        Me.CouleurRose.TabIndex = 20
        Me.CouleurRose.TabStop = True
        Me.CouleurRose.Text = "   "
        Me.CouleurRose.UseVisualStyleBackColor = False
        '
        'CouleurBleue
        '
        Me.CouleurBleue.AutoSize = True
        Me.CouleurBleue.BackColor = System.Drawing.Color.Blue
        Me.CouleurBleue.Location = New System.Drawing.Point(634, 441)
        Me.CouleurBleue.Name = "CouleurBleue"
        Me.CouleurBleue.Size = New System.Drawing.Size(34, 17)
        Me.CouleurBleue.TabIndex = 20
        Me.CouleurBleue.TabStop = True
        Me.CouleurBleue.Text = "   "
        Me.CouleurBleue.UseVisualStyleBackColor = False
        '
        'CouleurViolette
        '
        Me.CouleurViolette.AutoSize = True
        Me.CouleurViolette.BackColor = System.Drawing.Color.DarkViolet
        Me.CouleurViolette.Location = New System.Drawing.Point(674, 441)
        Me.CouleurViolette.Name = "CouleurViolette"
        Me.CouleurViolette.Size = New System.Drawing.Size(34, 17)
        Me.CouleurViolette.TabIndex = 20
        Me.CouleurViolette.TabStop = True
        Me.CouleurViolette.Text = "   "
        Me.CouleurViolette.UseVisualStyleBackColor = False
        '
        'CouleurMarron
        '
        Me.CouleurMarron.AutoSize = True
        Me.CouleurMarron.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CouleurMarron.Location = New System.Drawing.Point(714, 441)
        Me.CouleurMarron.Name = "CouleurMarron"
        Me.CouleurMarron.Size = New System.Drawing.Size(34, 17)
        Me.CouleurMarron.TabIndex = 20
        Me.CouleurMarron.TabStop = True
        Me.CouleurMarron.Text = "   "
        Me.CouleurMarron.UseVisualStyleBackColor = False
        '
        'CouleurVertCiel
        '
        Me.CouleurVertCiel.AutoSize = True
        Me.CouleurVertCiel.BackColor = System.Drawing.Color.Teal
        Me.CouleurVertCiel.Location = New System.Drawing.Point(754, 441)
        Me.CouleurVertCiel.Name = "CouleurVertCiel"
        Me.CouleurVertCiel.Size = New System.Drawing.Size(34, 17)
        Me.CouleurVertCiel.TabIndex = 20
        Me.CouleurVertCiel.TabStop = True
        Me.CouleurVertCiel.Text = "   "
        Me.CouleurVertCiel.UseVisualStyleBackColor = False
        '
        'CouleurBlanche
        '
        Me.CouleurBlanche.AutoSize = True
        Me.CouleurBlanche.BackColor = System.Drawing.Color.White
        Me.CouleurBlanche.ForeColor = System.Drawing.Color.Lime
        Me.CouleurBlanche.Location = New System.Drawing.Point(470, 441)
        Me.CouleurBlanche.Name = "CouleurBlanche"
        Me.CouleurBlanche.Size = New System.Drawing.Size(34, 17)
        Me.CouleurBlanche.TabIndex = 19
        Me.CouleurBlanche.TabStop = True
        Me.CouleurBlanche.Text = "   "
        Me.CouleurBlanche.UseVisualStyleBackColor = False
        '
        'Figure1
        '
        Me.Figure1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Figure1.Location = New System.Drawing.Point(32, 23)
        Me.Figure1.Name = "Figure1"
        Me.Figure1.Size = New System.Drawing.Size(158, 120)
        Me.Figure1.TabIndex = 21
        Me.Figure1.TabStop = False
        '
        'Figure2
        '
        Me.Figure2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Figure2.Location = New System.Drawing.Point(286, 41)
        Me.Figure2.Name = "Figure2"
        Me.Figure2.Size = New System.Drawing.Size(238, 86)
        Me.Figure2.TabIndex = 21
        Me.Figure2.TabStop = False
        '
        'Figure7
        '
        Me.Figure7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Figure7.Image = CType(resources.GetObject("Figure7.Image"), System.Drawing.Image)
        Me.Figure7.Location = New System.Drawing.Point(44, 229)
        Me.Figure7.Name = "Figure7"
        Me.Figure7.Size = New System.Drawing.Size(185, 137)
        Me.Figure7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Figure7.TabIndex = 24
        Me.Figure7.TabStop = False
        '
        'Figure3
        '
        Me.Figure3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Figure3.Location = New System.Drawing.Point(286, 319)
        Me.Figure3.Name = "Figure3"
        Me.Figure3.Size = New System.Drawing.Size(238, 86)
        Me.Figure3.TabIndex = 21
        Me.Figure3.TabStop = False
        '
        'Figure4
        '
        Me.Figure4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Figure4.Location = New System.Drawing.Point(611, 68)
        Me.Figure4.Name = "Figure4"
        Me.Figure4.Size = New System.Drawing.Size(158, 120)
        Me.Figure4.TabIndex = 21
        Me.Figure4.TabStop = False
        '
        'Figure6
        '
        Me.Figure6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Figure6.Image = CType(resources.GetObject("Figure6.Image"), System.Drawing.Image)
        Me.Figure6.Location = New System.Drawing.Point(319, 152)
        Me.Figure6.Name = "Figure6"
        Me.Figure6.Size = New System.Drawing.Size(185, 137)
        Me.Figure6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Figure6.TabIndex = 24
        Me.Figure6.TabStop = False
        '
        'Figure5
        '
        Me.Figure5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Figure5.Image = CType(resources.GetObject("Figure5.Image"), System.Drawing.Image)
        Me.Figure5.Location = New System.Drawing.Point(584, 251)
        Me.Figure5.Name = "Figure5"
        Me.Figure5.Size = New System.Drawing.Size(185, 137)
        Me.Figure5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Figure5.TabIndex = 24
        Me.Figure5.TabStop = False
        '
        'MFColoriageFigure
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 461)
        Me.Controls.Add(Me.Figure5)
        Me.Controls.Add(Me.Figure6)
        Me.Controls.Add(Me.Figure7)
        Me.Controls.Add(Me.Figure3)
        Me.Controls.Add(Me.Figure2)
        Me.Controls.Add(Me.Figure4)
        Me.Controls.Add(Me.Figure1)
        Me.Controls.Add(Me.CouleurBlanche)
        Me.Controls.Add(Me.CouleurVertCiel)
        Me.Controls.Add(Me.CouleurMarron)
        Me.Controls.Add(Me.CouleurViolette)
        Me.Controls.Add(Me.CouleurBleue)
        Me.Controls.Add(Me.CouleurRose)
        Me.Controls.Add(Me.CouleurJaune)
        Me.Controls.Add(Me.CouleurNoire)
        Me.Controls.Add(Me.CouleurOrange)
        Me.Controls.Add(Me.CouleurRouge)
        Me.Controls.Add(Me.CouleurVerte)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.tampon2)
        Me.Controls.Add(Me.tampon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(810, 500)
        Me.MinimumSize = New System.Drawing.Size(810, 500)
        Me.Name = "MFColoriageFigure"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Colouring of the Geometrical figures"
        CType(Me.Figure1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Figure2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Figure7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Figure3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Figure4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Figure6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Figure5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Enonce As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tampon As System.Windows.Forms.TextBox
    Friend WithEvents tampon2 As System.Windows.Forms.TextBox
    Friend WithEvents CouleurOrange As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurRouge As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurVerte As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurNoire As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurJaune As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurRose As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurBleue As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurViolette As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurMarron As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurVertCiel As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurBlanche As System.Windows.Forms.RadioButton
    Friend WithEvents Figure1 As System.Windows.Forms.PictureBox
    Friend WithEvents Figure2 As System.Windows.Forms.PictureBox
    Friend WithEvents Figure7 As System.Windows.Forms.PictureBox
    Friend WithEvents Figure3 As System.Windows.Forms.PictureBox
    Friend WithEvents Figure4 As System.Windows.Forms.PictureBox
    Friend WithEvents Figure6 As System.Windows.Forms.PictureBox
    Friend WithEvents Figure5 As System.Windows.Forms.PictureBox
End Class
