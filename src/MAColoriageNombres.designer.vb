<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MAColoriageNombres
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
        Me.Enonce = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tampon = New System.Windows.Forms.TextBox()
        Me.BtnLecture1 = New System.Windows.Forms.Button()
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
        Me.Nombre0 = New System.Windows.Forms.Label()
        Me.Nombre1 = New System.Windows.Forms.Label()
        Me.Nombre2 = New System.Windows.Forms.Label()
        Me.Nombre3 = New System.Windows.Forms.Label()
        Me.Nombre4 = New System.Windows.Forms.Label()
        Me.Nombre5 = New System.Windows.Forms.Label()
        Me.Nombre6 = New System.Windows.Forms.Label()
        Me.Nombre8 = New System.Windows.Forms.Label()
        Me.Nombre7 = New System.Windows.Forms.Label()
        Me.Nombre9 = New System.Windows.Forms.Label()
        Me.Nombre11 = New System.Windows.Forms.Label()
        Me.Nombre16 = New System.Windows.Forms.Label()
        Me.Nombre12 = New System.Windows.Forms.Label()
        Me.Nombre17 = New System.Windows.Forms.Label()
        Me.Nombre14 = New System.Windows.Forms.Label()
        Me.Nombre13 = New System.Windows.Forms.Label()
        Me.Nombre18 = New System.Windows.Forms.Label()
        Me.Nombre15 = New System.Windows.Forms.Label()
        Me.Nombre19 = New System.Windows.Forms.Label()
        Me.Nombre20 = New System.Windows.Forms.Label()
        Me.Nombre25 = New System.Windows.Forms.Label()
        Me.Nombre21 = New System.Windows.Forms.Label()
        Me.Nombre26 = New System.Windows.Forms.Label()
        Me.Nombre23 = New System.Windows.Forms.Label()
        Me.Nombre22 = New System.Windows.Forms.Label()
        Me.Nombre27 = New System.Windows.Forms.Label()
        Me.Nombre28 = New System.Windows.Forms.Label()
        Me.Nombre24 = New System.Windows.Forms.Label()
        Me.Nombre29 = New System.Windows.Forms.Label()
        Me.Nombre30 = New System.Windows.Forms.Label()
        Me.Nombre10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Enonce
        '
        Me.Enonce.AutoSize = True
        Me.Enonce.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.Olive
        Me.Enonce.Location = New System.Drawing.Point(116, 383)
        Me.Enonce.Name = "Enonce"
        Me.Enonce.Size = New System.Drawing.Size(553, 32)
        Me.Enonce.TabIndex = 8
        Me.Enonce.Text = "Selected a color and colors the numbers."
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
        Me.tampon.Location = New System.Drawing.Point(732, 410)
        Me.tampon.Name = "tampon"
        Me.tampon.ReadOnly = True
        Me.tampon.Size = New System.Drawing.Size(56, 23)
        Me.tampon.TabIndex = 1
        Me.tampon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnLecture1
        '
        Me.BtnLecture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnLecture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLecture1.ForeColor = System.Drawing.Color.White
        Me.BtnLecture1.Location = New System.Drawing.Point(12, 426)
        Me.BtnLecture1.Name = "BtnLecture1"
        Me.BtnLecture1.Size = New System.Drawing.Size(309, 33)
        Me.BtnLecture1.TabIndex = 6
        Me.BtnLecture1.Text = "Here various colors:"
        Me.BtnLecture1.UseVisualStyleBackColor = False
        '
        'tampon2
        '
        Me.tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tampon2.Enabled = False
        Me.tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tampon2.ForeColor = System.Drawing.Color.Teal
        Me.tampon2.Location = New System.Drawing.Point(730, 428)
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
        Me.CouleurOrange.Location = New System.Drawing.Point(427, 435)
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
        Me.CouleurRouge.Location = New System.Drawing.Point(387, 435)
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
        Me.CouleurVerte.Location = New System.Drawing.Point(347, 434)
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
        Me.CouleurNoire.Location = New System.Drawing.Point(505, 435)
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
        Me.CouleurJaune.Location = New System.Drawing.Point(548, 434)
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
        Me.CouleurRose.Location = New System.Drawing.Point(591, 434)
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
        Me.CouleurBleue.Location = New System.Drawing.Point(631, 434)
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
        Me.CouleurViolette.Location = New System.Drawing.Point(671, 434)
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
        Me.CouleurMarron.Location = New System.Drawing.Point(711, 434)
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
        Me.CouleurVertCiel.Location = New System.Drawing.Point(751, 434)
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
        Me.CouleurBlanche.Location = New System.Drawing.Point(467, 434)
        Me.CouleurBlanche.Name = "CouleurBlanche"
        Me.CouleurBlanche.Size = New System.Drawing.Size(34, 17)
        Me.CouleurBlanche.TabIndex = 19
        Me.CouleurBlanche.TabStop = True
        Me.CouleurBlanche.Text = "   "
        Me.CouleurBlanche.UseVisualStyleBackColor = False
        '
        'Nombre0
        '
        Me.Nombre0.AutoSize = True
        Me.Nombre0.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre0.Location = New System.Drawing.Point(2, 9)
        Me.Nombre0.Name = "Nombre0"
        Me.Nombre0.Size = New System.Drawing.Size(83, 88)
        Me.Nombre0.TabIndex = 8
        Me.Nombre0.Text = "0"
        '
        'Nombre1
        '
        Me.Nombre1.AutoSize = True
        Me.Nombre1.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre1.Location = New System.Drawing.Point(91, 9)
        Me.Nombre1.Name = "Nombre1"
        Me.Nombre1.Size = New System.Drawing.Size(64, 88)
        Me.Nombre1.TabIndex = 8
        Me.Nombre1.Text = "1"
        '
        'Nombre2
        '
        Me.Nombre2.AutoSize = True
        Me.Nombre2.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre2.Location = New System.Drawing.Point(160, 9)
        Me.Nombre2.Name = "Nombre2"
        Me.Nombre2.Size = New System.Drawing.Size(77, 88)
        Me.Nombre2.TabIndex = 8
        Me.Nombre2.Text = "2"
        '
        'Nombre3
        '
        Me.Nombre3.AutoSize = True
        Me.Nombre3.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre3.Location = New System.Drawing.Point(243, 9)
        Me.Nombre3.Name = "Nombre3"
        Me.Nombre3.Size = New System.Drawing.Size(71, 88)
        Me.Nombre3.TabIndex = 8
        Me.Nombre3.Text = "3"
        '
        'Nombre4
        '
        Me.Nombre4.AutoSize = True
        Me.Nombre4.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre4.Location = New System.Drawing.Point(332, 9)
        Me.Nombre4.Name = "Nombre4"
        Me.Nombre4.Size = New System.Drawing.Size(77, 88)
        Me.Nombre4.TabIndex = 8
        Me.Nombre4.Text = "4"
        '
        'Nombre5
        '
        Me.Nombre5.AutoSize = True
        Me.Nombre5.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre5.Location = New System.Drawing.Point(419, 9)
        Me.Nombre5.Name = "Nombre5"
        Me.Nombre5.Size = New System.Drawing.Size(73, 88)
        Me.Nombre5.TabIndex = 8
        Me.Nombre5.Text = "5"
        '
        'Nombre6
        '
        Me.Nombre6.AutoSize = True
        Me.Nombre6.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre6.Location = New System.Drawing.Point(498, 9)
        Me.Nombre6.Name = "Nombre6"
        Me.Nombre6.Size = New System.Drawing.Size(72, 88)
        Me.Nombre6.TabIndex = 8
        Me.Nombre6.Text = "6"
        '
        'Nombre8
        '
        Me.Nombre8.AutoSize = True
        Me.Nombre8.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre8.Location = New System.Drawing.Point(645, 9)
        Me.Nombre8.Name = "Nombre8"
        Me.Nombre8.Size = New System.Drawing.Size(75, 88)
        Me.Nombre8.TabIndex = 8
        Me.Nombre8.Text = "8"
        '
        'Nombre7
        '
        Me.Nombre7.AutoSize = True
        Me.Nombre7.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre7.Location = New System.Drawing.Point(576, 9)
        Me.Nombre7.Name = "Nombre7"
        Me.Nombre7.Size = New System.Drawing.Size(73, 88)
        Me.Nombre7.TabIndex = 8
        Me.Nombre7.Text = "7"
        '
        'Nombre9
        '
        Me.Nombre9.AutoSize = True
        Me.Nombre9.Font = New System.Drawing.Font("Tempus Sans ITC", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre9.Location = New System.Drawing.Point(718, 9)
        Me.Nombre9.Name = "Nombre9"
        Me.Nombre9.Size = New System.Drawing.Size(73, 88)
        Me.Nombre9.TabIndex = 8
        Me.Nombre9.Text = "9"
        '
        'Nombre11
        '
        Me.Nombre11.AutoSize = True
        Me.Nombre11.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre11.Location = New System.Drawing.Point(108, 97)
        Me.Nombre11.Name = "Nombre11"
        Me.Nombre11.Size = New System.Drawing.Size(81, 78)
        Me.Nombre11.TabIndex = 8
        Me.Nombre11.Text = "11"
        '
        'Nombre16
        '
        Me.Nombre16.AutoSize = True
        Me.Nombre16.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre16.Location = New System.Drawing.Point(694, 97)
        Me.Nombre16.Name = "Nombre16"
        Me.Nombre16.Size = New System.Drawing.Size(88, 78)
        Me.Nombre16.TabIndex = 8
        Me.Nombre16.Text = "16"
        '
        'Nombre12
        '
        Me.Nombre12.AutoSize = True
        Me.Nombre12.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre12.Location = New System.Drawing.Point(222, 97)
        Me.Nombre12.Name = "Nombre12"
        Me.Nombre12.Size = New System.Drawing.Size(92, 78)
        Me.Nombre12.TabIndex = 8
        Me.Nombre12.Text = "12"
        '
        'Nombre17
        '
        Me.Nombre17.AutoSize = True
        Me.Nombre17.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre17.Location = New System.Drawing.Point(4, 175)
        Me.Nombre17.Name = "Nombre17"
        Me.Nombre17.Size = New System.Drawing.Size(88, 78)
        Me.Nombre17.TabIndex = 8
        Me.Nombre17.Text = "17"
        '
        'Nombre14
        '
        Me.Nombre14.AutoSize = True
        Me.Nombre14.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre14.Location = New System.Drawing.Point(469, 97)
        Me.Nombre14.Name = "Nombre14"
        Me.Nombre14.Size = New System.Drawing.Size(92, 78)
        Me.Nombre14.TabIndex = 8
        Me.Nombre14.Text = "14"
        '
        'Nombre13
        '
        Me.Nombre13.AutoSize = True
        Me.Nombre13.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre13.Location = New System.Drawing.Point(334, 97)
        Me.Nombre13.Name = "Nombre13"
        Me.Nombre13.Size = New System.Drawing.Size(87, 78)
        Me.Nombre13.TabIndex = 8
        Me.Nombre13.Text = "13"
        '
        'Nombre18
        '
        Me.Nombre18.AutoSize = True
        Me.Nombre18.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre18.Location = New System.Drawing.Point(108, 175)
        Me.Nombre18.Name = "Nombre18"
        Me.Nombre18.Size = New System.Drawing.Size(90, 78)
        Me.Nombre18.TabIndex = 8
        Me.Nombre18.Text = "18"
        '
        'Nombre15
        '
        Me.Nombre15.AutoSize = True
        Me.Nombre15.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre15.Location = New System.Drawing.Point(577, 97)
        Me.Nombre15.Name = "Nombre15"
        Me.Nombre15.Size = New System.Drawing.Size(88, 78)
        Me.Nombre15.TabIndex = 8
        Me.Nombre15.Text = "15"
        '
        'Nombre19
        '
        Me.Nombre19.AutoSize = True
        Me.Nombre19.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre19.Location = New System.Drawing.Point(222, 175)
        Me.Nombre19.Name = "Nombre19"
        Me.Nombre19.Size = New System.Drawing.Size(88, 78)
        Me.Nombre19.TabIndex = 8
        Me.Nombre19.Text = "19"
        '
        'Nombre20
        '
        Me.Nombre20.AutoSize = True
        Me.Nombre20.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre20.Location = New System.Drawing.Point(334, 175)
        Me.Nombre20.Name = "Nombre20"
        Me.Nombre20.Size = New System.Drawing.Size(109, 78)
        Me.Nombre20.TabIndex = 8
        Me.Nombre20.Text = "20"
        '
        'Nombre25
        '
        Me.Nombre25.AutoSize = True
        Me.Nombre25.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre25.Location = New System.Drawing.Point(108, 272)
        Me.Nombre25.Name = "Nombre25"
        Me.Nombre25.Size = New System.Drawing.Size(99, 78)
        Me.Nombre25.TabIndex = 8
        Me.Nombre25.Text = "25"
        '
        'Nombre21
        '
        Me.Nombre21.AutoSize = True
        Me.Nombre21.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre21.Location = New System.Drawing.Point(469, 175)
        Me.Nombre21.Name = "Nombre21"
        Me.Nombre21.Size = New System.Drawing.Size(92, 78)
        Me.Nombre21.TabIndex = 8
        Me.Nombre21.Text = "21"
        '
        'Nombre26
        '
        Me.Nombre26.AutoSize = True
        Me.Nombre26.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre26.Location = New System.Drawing.Point(222, 272)
        Me.Nombre26.Name = "Nombre26"
        Me.Nombre26.Size = New System.Drawing.Size(99, 78)
        Me.Nombre26.TabIndex = 8
        Me.Nombre26.Text = "26"
        '
        'Nombre23
        '
        Me.Nombre23.AutoSize = True
        Me.Nombre23.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre23.Location = New System.Drawing.Point(694, 175)
        Me.Nombre23.Name = "Nombre23"
        Me.Nombre23.Size = New System.Drawing.Size(98, 78)
        Me.Nombre23.TabIndex = 8
        Me.Nombre23.Text = "23"
        '
        'Nombre22
        '
        Me.Nombre22.AutoSize = True
        Me.Nombre22.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre22.Location = New System.Drawing.Point(567, 175)
        Me.Nombre22.Name = "Nombre22"
        Me.Nombre22.Size = New System.Drawing.Size(103, 78)
        Me.Nombre22.TabIndex = 8
        Me.Nombre22.Text = "22"
        '
        'Nombre27
        '
        Me.Nombre27.AutoSize = True
        Me.Nombre27.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre27.Location = New System.Drawing.Point(334, 272)
        Me.Nombre27.Name = "Nombre27"
        Me.Nombre27.Size = New System.Drawing.Size(99, 78)
        Me.Nombre27.TabIndex = 8
        Me.Nombre27.Text = "27"
        '
        'Nombre28
        '
        Me.Nombre28.AutoSize = True
        Me.Nombre28.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre28.Location = New System.Drawing.Point(460, 272)
        Me.Nombre28.Name = "Nombre28"
        Me.Nombre28.Size = New System.Drawing.Size(101, 78)
        Me.Nombre28.TabIndex = 8
        Me.Nombre28.Text = "28"
        '
        'Nombre24
        '
        Me.Nombre24.AutoSize = True
        Me.Nombre24.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre24.Location = New System.Drawing.Point(4, 272)
        Me.Nombre24.Name = "Nombre24"
        Me.Nombre24.Size = New System.Drawing.Size(103, 78)
        Me.Nombre24.TabIndex = 8
        Me.Nombre24.Text = "24"
        '
        'Nombre29
        '
        Me.Nombre29.AutoSize = True
        Me.Nombre29.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre29.Location = New System.Drawing.Point(571, 272)
        Me.Nombre29.Name = "Nombre29"
        Me.Nombre29.Size = New System.Drawing.Size(99, 78)
        Me.Nombre29.TabIndex = 8
        Me.Nombre29.Text = "29"
        '
        'Nombre30
        '
        Me.Nombre30.AutoSize = True
        Me.Nombre30.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre30.Location = New System.Drawing.Point(694, 272)
        Me.Nombre30.Name = "Nombre30"
        Me.Nombre30.Size = New System.Drawing.Size(104, 78)
        Me.Nombre30.TabIndex = 8
        Me.Nombre30.Text = "30"
        '
        'Nombre10
        '
        Me.Nombre10.AutoSize = True
        Me.Nombre10.Font = New System.Drawing.Font("Tempus Sans ITC", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Nombre10.Location = New System.Drawing.Point(4, 97)
        Me.Nombre10.Name = "Nombre10"
        Me.Nombre10.Size = New System.Drawing.Size(98, 78)
        Me.Nombre10.TabIndex = 8
        Me.Nombre10.Text = "10"
        '
        'MFColoriageNombres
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
        Me.Controls.Add(Me.CouleurOrange)
        Me.Controls.Add(Me.CouleurRouge)
        Me.Controls.Add(Me.CouleurVerte)
        Me.Controls.Add(Me.Nombre9)
        Me.Controls.Add(Me.Nombre24)
        Me.Controls.Add(Me.Nombre15)
        Me.Controls.Add(Me.Nombre4)
        Me.Controls.Add(Me.Nombre28)
        Me.Controls.Add(Me.Nombre19)
        Me.Controls.Add(Me.Nombre27)
        Me.Controls.Add(Me.Nombre18)
        Me.Controls.Add(Me.Nombre7)
        Me.Controls.Add(Me.Nombre22)
        Me.Controls.Add(Me.Nombre13)
        Me.Controls.Add(Me.Nombre2)
        Me.Controls.Add(Me.Nombre8)
        Me.Controls.Add(Me.Nombre23)
        Me.Controls.Add(Me.Nombre14)
        Me.Controls.Add(Me.Nombre3)
        Me.Controls.Add(Me.Nombre26)
        Me.Controls.Add(Me.Nombre17)
        Me.Controls.Add(Me.Nombre6)
        Me.Controls.Add(Me.Nombre30)
        Me.Controls.Add(Me.Nombre21)
        Me.Controls.Add(Me.Nombre12)
        Me.Controls.Add(Me.Nombre1)
        Me.Controls.Add(Me.Nombre25)
        Me.Controls.Add(Me.Nombre16)
        Me.Controls.Add(Me.Nombre5)
        Me.Controls.Add(Me.Nombre29)
        Me.Controls.Add(Me.Nombre20)
        Me.Controls.Add(Me.Nombre10)
        Me.Controls.Add(Me.Nombre11)
        Me.Controls.Add(Me.Nombre0)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.BtnLecture1)
        Me.Controls.Add(Me.tampon2)
        Me.Controls.Add(Me.tampon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(810, 500)
        Me.MinimumSize = New System.Drawing.Size(810, 500)
        Me.Name = "MFColoriageNombres"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "To color the numbers"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Enonce As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tampon As System.Windows.Forms.TextBox
    Friend WithEvents BtnLecture1 As System.Windows.Forms.Button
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
    Friend WithEvents Nombre0 As System.Windows.Forms.Label
    Friend WithEvents Nombre1 As System.Windows.Forms.Label
    Friend WithEvents Nombre2 As System.Windows.Forms.Label
    Friend WithEvents Nombre3 As System.Windows.Forms.Label
    Friend WithEvents Nombre4 As System.Windows.Forms.Label
    Friend WithEvents Nombre5 As System.Windows.Forms.Label
    Friend WithEvents Nombre6 As System.Windows.Forms.Label
    Friend WithEvents Nombre8 As System.Windows.Forms.Label
    Friend WithEvents Nombre7 As System.Windows.Forms.Label
    Friend WithEvents Nombre9 As System.Windows.Forms.Label
    Friend WithEvents Nombre11 As System.Windows.Forms.Label
    Friend WithEvents Nombre16 As System.Windows.Forms.Label
    Friend WithEvents Nombre12 As System.Windows.Forms.Label
    Friend WithEvents Nombre17 As System.Windows.Forms.Label
    Friend WithEvents Nombre14 As System.Windows.Forms.Label
    Friend WithEvents Nombre13 As System.Windows.Forms.Label
    Friend WithEvents Nombre18 As System.Windows.Forms.Label
    Friend WithEvents Nombre15 As System.Windows.Forms.Label
    Friend WithEvents Nombre19 As System.Windows.Forms.Label
    Friend WithEvents Nombre20 As System.Windows.Forms.Label
    Friend WithEvents Nombre25 As System.Windows.Forms.Label
    Friend WithEvents Nombre21 As System.Windows.Forms.Label
    Friend WithEvents Nombre26 As System.Windows.Forms.Label
    Friend WithEvents Nombre23 As System.Windows.Forms.Label
    Friend WithEvents Nombre22 As System.Windows.Forms.Label
    Friend WithEvents Nombre27 As System.Windows.Forms.Label
    Friend WithEvents Nombre28 As System.Windows.Forms.Label
    Friend WithEvents Nombre24 As System.Windows.Forms.Label
    Friend WithEvents Nombre29 As System.Windows.Forms.Label
    Friend WithEvents Nombre30 As System.Windows.Forms.Label
    Friend WithEvents Nombre10 As System.Windows.Forms.Label
End Class
