<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MFColoriageMaison
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MFColoriageMaison))
        Me.Enonce = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tampon = New System.Windows.Forms.TextBox()
        Me.tampon2 = New System.Windows.Forms.TextBox()
        Me.CouleurOrange = New System.Windows.Forms.RadioButton()
        Me.CouleurRouge = New System.Windows.Forms.RadioButton()
        Me.CouleurVerte = New System.Windows.Forms.RadioButton()
        Me.mur = New System.Windows.Forms.Panel()
        Me.Fenetre2 = New System.Windows.Forms.Panel()
        Me.Fenetre1 = New System.Windows.Forms.Panel()
        Me.Porte = New System.Windows.Forms.Panel()
        Me.CouleurNoire = New System.Windows.Forms.RadioButton()
        Me.CouleurJaune = New System.Windows.Forms.RadioButton()
        Me.CouleurRose = New System.Windows.Forms.RadioButton()
        Me.CouleurBleue = New System.Windows.Forms.RadioButton()
        Me.CouleurViolette = New System.Windows.Forms.RadioButton()
        Me.CouleurMarron = New System.Windows.Forms.RadioButton()
        Me.CouleurVertCiel = New System.Windows.Forms.RadioButton()
        Me.CouleurBlanche = New System.Windows.Forms.RadioButton()
        Me.Toiture = New System.Windows.Forms.PictureBox()
        Me.Sol = New System.Windows.Forms.Panel()
        Me.mur.SuspendLayout()
        CType(Me.Toiture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Enonce
        '
        Me.Enonce.AutoSize = True
        Me.Enonce.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Enonce.Location = New System.Drawing.Point(10, 432)
        Me.Enonce.Name = "Enonce"
        Me.Enonce.Size = New System.Drawing.Size(333, 28)
        Me.Enonce.TabIndex = 8
        Me.Enonce.Text = "Colorie la maison et sa cour"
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
        'mur
        '
        Me.mur.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mur.Controls.Add(Me.Fenetre2)
        Me.mur.Controls.Add(Me.Fenetre1)
        Me.mur.Controls.Add(Me.Porte)
        Me.mur.Location = New System.Drawing.Point(245, 156)
        Me.mur.Name = "mur"
        Me.mur.Size = New System.Drawing.Size(273, 207)
        Me.mur.TabIndex = 25
        '
        'Fenetre2
        '
        Me.Fenetre2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fenetre2.Location = New System.Drawing.Point(215, 25)
        Me.Fenetre2.Name = "Fenetre2"
        Me.Fenetre2.Size = New System.Drawing.Size(43, 33)
        Me.Fenetre2.TabIndex = 25
        '
        'Fenetre1
        '
        Me.Fenetre1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Fenetre1.Location = New System.Drawing.Point(15, 25)
        Me.Fenetre1.Name = "Fenetre1"
        Me.Fenetre1.Size = New System.Drawing.Size(43, 33)
        Me.Fenetre1.TabIndex = 25
        '
        'Porte
        '
        Me.Porte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Porte.Location = New System.Drawing.Point(113, 128)
        Me.Porte.Name = "Porte"
        Me.Porte.Size = New System.Drawing.Size(47, 78)
        Me.Porte.TabIndex = 25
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
        'Toiture
        '
        Me.Toiture.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Toiture.Image = CType(resources.GetObject("Toiture.Image"), System.Drawing.Image)
        Me.Toiture.Location = New System.Drawing.Point(224, 9)
        Me.Toiture.Name = "Toiture"
        Me.Toiture.Size = New System.Drawing.Size(317, 147)
        Me.Toiture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Toiture.TabIndex = 23
        Me.Toiture.TabStop = False
        '
        'Sol
        '
        Me.Sol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Sol.Location = New System.Drawing.Point(12, 162)
        Me.Sol.Name = "Sol"
        Me.Sol.Size = New System.Drawing.Size(770, 267)
        Me.Sol.TabIndex = 25
        '
        'MFColoriageMaison
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 461)
        Me.Controls.Add(Me.CouleurBlanche)
        Me.Controls.Add(Me.CouleurVertCiel)
        Me.Controls.Add(Me.CouleurMarron)
        Me.Controls.Add(Me.CouleurViolette)
        Me.Controls.Add(Me.CouleurBleue)
        Me.Controls.Add(Me.CouleurRose)
        Me.Controls.Add(Me.CouleurJaune)
        Me.Controls.Add(Me.CouleurNoire)
        Me.Controls.Add(Me.Toiture)
        Me.Controls.Add(Me.mur)
        Me.Controls.Add(Me.CouleurOrange)
        Me.Controls.Add(Me.CouleurRouge)
        Me.Controls.Add(Me.CouleurVerte)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.tampon2)
        Me.Controls.Add(Me.tampon)
        Me.Controls.Add(Me.Sol)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(810, 500)
        Me.MinimumSize = New System.Drawing.Size(810, 500)
        Me.Name = "MFColoriageMaison"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Colorier une maison"
        Me.mur.ResumeLayout(False)
        CType(Me.Toiture, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Toiture As System.Windows.Forms.PictureBox
    Friend WithEvents mur As System.Windows.Forms.Panel
    Friend WithEvents Fenetre2 As System.Windows.Forms.Panel
    Friend WithEvents Fenetre1 As System.Windows.Forms.Panel
    Friend WithEvents Porte As System.Windows.Forms.Panel
    Friend WithEvents CouleurNoire As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurJaune As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurRose As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurBleue As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurViolette As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurMarron As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurVertCiel As System.Windows.Forms.RadioButton
    Friend WithEvents CouleurBlanche As System.Windows.Forms.RadioButton
    Friend WithEvents Sol As System.Windows.Forms.Panel
End Class
