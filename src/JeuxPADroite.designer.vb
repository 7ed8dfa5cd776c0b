<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxPADroite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxPADroite))
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.Nbre1 = New System.Windows.Forms.TextBox()
        Me.Nbre2 = New System.Windows.Forms.TextBox()
        Me.Distance1 = New System.Windows.Forms.Label()
        Me.TypeDroite = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Signe = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SolutionOk = New System.Windows.Forms.TextBox()
        Me.TamponSolution = New System.Windows.Forms.TextBox()
        Me.Solution = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.Droite1H = New System.Windows.Forms.PictureBox()
        Me.Choix = New System.Windows.Forms.GroupBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Droite2P = New System.Windows.Forms.PictureBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.CalculDistance1 = New System.Windows.Forms.PictureBox()
        Me.CalculDistance2 = New System.Windows.Forms.PictureBox()
        Me.Distance2 = New System.Windows.Forms.Label()
        Me.DistanceAB = New System.Windows.Forms.TextBox()
        Me.DistanceBC = New System.Windows.Forms.TextBox()
        Me.DistanceAC = New System.Windows.Forms.TextBox()
        Me.Masquer1 = New System.Windows.Forms.TextBox()
        Me.Droite3H = New System.Windows.Forms.PictureBox()
        Me.Droite4S = New System.Windows.Forms.PictureBox()
        Me.Droite5S = New System.Windows.Forms.PictureBox()
        Me.Droite6S = New System.Windows.Forms.PictureBox()
        Me.Droite7S = New System.Windows.Forms.PictureBox()
        Me.Droite8S = New System.Windows.Forms.PictureBox()
        Me.Droite9H = New System.Windows.Forms.PictureBox()
        Me.Droite10P = New System.Windows.Forms.PictureBox()
        Me.Droite11P = New System.Windows.Forms.PictureBox()
        Me.Droite12P = New System.Windows.Forms.PictureBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite1H, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Choix.SuspendLayout()
        CType(Me.Droite2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalculDistance1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalculDistance2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite3H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite4S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite5S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite6S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite7S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite8S, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite9H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite10P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite11P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Droite12P, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(692, 408)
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
        Me.BtnOperation.Location = New System.Drawing.Point(360, 408)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(134, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Opération"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(667, 311)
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
        Me.TexteTrouver.Location = New System.Drawing.Point(663, 311)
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
        Me.Chrono.Location = New System.Drawing.Point(421, 15)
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
        Me.TempsFini.Location = New System.Drawing.Point(640, 311)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'Nbre1
        '
        Me.Nbre1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre1.Enabled = False
        Me.Nbre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre1.ForeColor = System.Drawing.Color.Teal
        Me.Nbre1.Location = New System.Drawing.Point(462, 69)
        Me.Nbre1.Name = "Nbre1"
        Me.Nbre1.ReadOnly = True
        Me.Nbre1.Size = New System.Drawing.Size(101, 23)
        Me.Nbre1.TabIndex = 0
        Me.Nbre1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre2
        '
        Me.Nbre2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre2.Enabled = False
        Me.Nbre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre2.ForeColor = System.Drawing.Color.Teal
        Me.Nbre2.Location = New System.Drawing.Point(620, 69)
        Me.Nbre2.Name = "Nbre2"
        Me.Nbre2.ReadOnly = True
        Me.Nbre2.Size = New System.Drawing.Size(99, 23)
        Me.Nbre2.TabIndex = 0
        Me.Nbre2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Distance1
        '
        Me.Distance1.AutoSize = True
        Me.Distance1.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance1.ForeColor = System.Drawing.Color.Olive
        Me.Distance1.Location = New System.Drawing.Point(483, 38)
        Me.Distance1.Name = "Distance1"
        Me.Distance1.Size = New System.Drawing.Size(51, 32)
        Me.Distance1.TabIndex = 8
        Me.Distance1.Text = "AB"
        '
        'TypeDroite
        '
        Me.TypeDroite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeDroite.ForeColor = System.Drawing.Color.Fuchsia
        Me.TypeDroite.FormattingEnabled = True
        Me.TypeDroite.Location = New System.Drawing.Point(124, 12)
        Me.TypeDroite.Name = "TypeDroite"
        Me.TypeDroite.Size = New System.Drawing.Size(282, 28)
        Me.TypeDroite.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(4, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(118, 29)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Options :"
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(459, 274)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(457, 274)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
        '
        'Signe
        '
        Me.Signe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Signe.Enabled = False
        Me.Signe.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Signe.ForeColor = System.Drawing.Color.Teal
        Me.Signe.Location = New System.Drawing.Point(568, 71)
        Me.Signe.Name = "Signe"
        Me.Signe.ReadOnly = True
        Me.Signe.Size = New System.Drawing.Size(44, 23)
        Me.Signe.TabIndex = 0
        Me.Signe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Teal
        Me.TextBox1.Location = New System.Drawing.Point(727, 69)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(39, 23)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "="
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SolutionOk
        '
        Me.SolutionOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SolutionOk.Enabled = False
        Me.SolutionOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SolutionOk.ForeColor = System.Drawing.Color.Teal
        Me.SolutionOk.Location = New System.Drawing.Point(777, 69)
        Me.SolutionOk.Name = "SolutionOk"
        Me.SolutionOk.ReadOnly = True
        Me.SolutionOk.Size = New System.Drawing.Size(99, 23)
        Me.SolutionOk.TabIndex = 0
        Me.SolutionOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TamponSolution
        '
        Me.TamponSolution.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponSolution.Enabled = False
        Me.TamponSolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponSolution.ForeColor = System.Drawing.Color.Teal
        Me.TamponSolution.Location = New System.Drawing.Point(780, 132)
        Me.TamponSolution.Name = "TamponSolution"
        Me.TamponSolution.ReadOnly = True
        Me.TamponSolution.Size = New System.Drawing.Size(99, 23)
        Me.TamponSolution.TabIndex = 1
        Me.TamponSolution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Solution
        '
        Me.Solution.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Solution.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Solution.Location = New System.Drawing.Point(692, 146)
        Me.Solution.Name = "Solution"
        Me.Solution.Size = New System.Drawing.Size(125, 22)
        Me.Solution.TabIndex = 7
        Me.Solution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(461, 145)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Quelle est ta réponse :"
        '
        'Tampon1Ok
        '
        Me.Tampon1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Ok.Enabled = False
        Me.Tampon1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1Ok.Location = New System.Drawing.Point(89, 247)
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.ReadOnly = True
        Me.Tampon1Ok.Size = New System.Drawing.Size(71, 23)
        Me.Tampon1Ok.TabIndex = 1
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Droite1H
        '
        Me.Droite1H.Image = CType(resources.GetObject("Droite1H.Image"), System.Drawing.Image)
        Me.Droite1H.Location = New System.Drawing.Point(12, 53)
        Me.Droite1H.Name = "Droite1H"
        Me.Droite1H.Size = New System.Drawing.Size(422, 135)
        Me.Droite1H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite1H.TabIndex = 10
        Me.Droite1H.TabStop = False
        '
        'Choix
        '
        Me.Choix.Controls.Add(Me.RadioButton2)
        Me.Choix.Controls.Add(Me.RadioButton3)
        Me.Choix.Controls.Add(Me.RadioButton1)
        Me.Choix.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Choix.ForeColor = System.Drawing.Color.Teal
        Me.Choix.Location = New System.Drawing.Point(27, 328)
        Me.Choix.Name = "Choix"
        Me.Choix.Size = New System.Drawing.Size(276, 113)
        Me.Choix.TabIndex = 18
        Me.Choix.TabStop = False
        Me.Choix.Text = "Quelle est ta réponse"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RadioButton2.Location = New System.Drawing.Point(19, 58)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(191, 29)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Perpendiculaires"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.ForeColor = System.Drawing.Color.Blue
        Me.RadioButton3.Location = New System.Drawing.Point(19, 81)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(115, 29)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Obliques"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.ForeColor = System.Drawing.Color.Fuchsia
        Me.RadioButton1.Location = New System.Drawing.Point(19, 35)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(125, 29)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Parallèles"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Droite2P
        '
        Me.Droite2P.Image = CType(resources.GetObject("Droite2P.Image"), System.Drawing.Image)
        Me.Droite2P.Location = New System.Drawing.Point(12, 53)
        Me.Droite2P.Name = "Droite2P"
        Me.Droite2P.Size = New System.Drawing.Size(422, 264)
        Me.Droite2P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite2P.TabIndex = 10
        Me.Droite2P.TabStop = False
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Enabled = False
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(12, 247)
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.ReadOnly = True
        Me.Tampon2Ok.Size = New System.Drawing.Size(71, 23)
        Me.Tampon2Ok.TabIndex = 1
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CalculDistance1
        '
        Me.CalculDistance1.Image = CType(resources.GetObject("CalculDistance1.Image"), System.Drawing.Image)
        Me.CalculDistance1.Location = New System.Drawing.Point(10, 53)
        Me.CalculDistance1.Name = "CalculDistance1"
        Me.CalculDistance1.Size = New System.Drawing.Size(422, 197)
        Me.CalculDistance1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CalculDistance1.TabIndex = 10
        Me.CalculDistance1.TabStop = False
        '
        'CalculDistance2
        '
        Me.CalculDistance2.Image = CType(resources.GetObject("CalculDistance2.Image"), System.Drawing.Image)
        Me.CalculDistance2.Location = New System.Drawing.Point(12, 53)
        Me.CalculDistance2.Name = "CalculDistance2"
        Me.CalculDistance2.Size = New System.Drawing.Size(422, 197)
        Me.CalculDistance2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CalculDistance2.TabIndex = 10
        Me.CalculDistance2.TabStop = False
        '
        'Distance2
        '
        Me.Distance2.AutoSize = True
        Me.Distance2.Font = New System.Drawing.Font("Cambria", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Distance2.ForeColor = System.Drawing.Color.Olive
        Me.Distance2.Location = New System.Drawing.Point(643, 39)
        Me.Distance2.Name = "Distance2"
        Me.Distance2.Size = New System.Drawing.Size(48, 32)
        Me.Distance2.TabIndex = 8
        Me.Distance2.Text = "BC"
        '
        'DistanceAB
        '
        Me.DistanceAB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistanceAB.Enabled = False
        Me.DistanceAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceAB.ForeColor = System.Drawing.Color.Teal
        Me.DistanceAB.Location = New System.Drawing.Point(59, 185)
        Me.DistanceAB.Name = "DistanceAB"
        Me.DistanceAB.ReadOnly = True
        Me.DistanceAB.Size = New System.Drawing.Size(101, 23)
        Me.DistanceAB.TabIndex = 0
        Me.DistanceAB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DistanceBC
        '
        Me.DistanceBC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistanceBC.Enabled = False
        Me.DistanceBC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceBC.ForeColor = System.Drawing.Color.Teal
        Me.DistanceBC.Location = New System.Drawing.Point(276, 185)
        Me.DistanceBC.Name = "DistanceBC"
        Me.DistanceBC.ReadOnly = True
        Me.DistanceBC.Size = New System.Drawing.Size(101, 23)
        Me.DistanceBC.TabIndex = 0
        Me.DistanceBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DistanceAC
        '
        Me.DistanceAC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistanceAC.Enabled = False
        Me.DistanceAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistanceAC.ForeColor = System.Drawing.Color.Teal
        Me.DistanceAC.Location = New System.Drawing.Point(332, 87)
        Me.DistanceAC.Name = "DistanceAC"
        Me.DistanceAC.ReadOnly = True
        Me.DistanceAC.Size = New System.Drawing.Size(89, 23)
        Me.DistanceAC.TabIndex = 0
        Me.DistanceAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer1
        '
        Me.Masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer1.Enabled = False
        Me.Masquer1.Location = New System.Drawing.Point(454, 41)
        Me.Masquer1.Multiline = True
        Me.Masquer1.Name = "Masquer1"
        Me.Masquer1.Size = New System.Drawing.Size(422, 162)
        Me.Masquer1.TabIndex = 19
        '
        'Droite3H
        '
        Me.Droite3H.Image = CType(resources.GetObject("Droite3H.Image"), System.Drawing.Image)
        Me.Droite3H.Location = New System.Drawing.Point(12, 52)
        Me.Droite3H.Name = "Droite3H"
        Me.Droite3H.Size = New System.Drawing.Size(422, 115)
        Me.Droite3H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite3H.TabIndex = 10
        Me.Droite3H.TabStop = False
        '
        'Droite4S
        '
        Me.Droite4S.Image = CType(resources.GetObject("Droite4S.Image"), System.Drawing.Image)
        Me.Droite4S.Location = New System.Drawing.Point(10, 52)
        Me.Droite4S.Name = "Droite4S"
        Me.Droite4S.Size = New System.Drawing.Size(422, 264)
        Me.Droite4S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite4S.TabIndex = 10
        Me.Droite4S.TabStop = False
        '
        'Droite5S
        '
        Me.Droite5S.Image = CType(resources.GetObject("Droite5S.Image"), System.Drawing.Image)
        Me.Droite5S.Location = New System.Drawing.Point(12, 52)
        Me.Droite5S.Name = "Droite5S"
        Me.Droite5S.Size = New System.Drawing.Size(422, 264)
        Me.Droite5S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite5S.TabIndex = 10
        Me.Droite5S.TabStop = False
        '
        'Droite6S
        '
        Me.Droite6S.Image = CType(resources.GetObject("Droite6S.Image"), System.Drawing.Image)
        Me.Droite6S.Location = New System.Drawing.Point(12, 52)
        Me.Droite6S.Name = "Droite6S"
        Me.Droite6S.Size = New System.Drawing.Size(422, 264)
        Me.Droite6S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite6S.TabIndex = 10
        Me.Droite6S.TabStop = False
        '
        'Droite7S
        '
        Me.Droite7S.Image = CType(resources.GetObject("Droite7S.Image"), System.Drawing.Image)
        Me.Droite7S.Location = New System.Drawing.Point(12, 53)
        Me.Droite7S.Name = "Droite7S"
        Me.Droite7S.Size = New System.Drawing.Size(422, 264)
        Me.Droite7S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite7S.TabIndex = 10
        Me.Droite7S.TabStop = False
        '
        'Droite8S
        '
        Me.Droite8S.Image = CType(resources.GetObject("Droite8S.Image"), System.Drawing.Image)
        Me.Droite8S.Location = New System.Drawing.Point(10, 52)
        Me.Droite8S.Name = "Droite8S"
        Me.Droite8S.Size = New System.Drawing.Size(422, 264)
        Me.Droite8S.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite8S.TabIndex = 10
        Me.Droite8S.TabStop = False
        '
        'Droite9H
        '
        Me.Droite9H.Image = CType(resources.GetObject("Droite9H.Image"), System.Drawing.Image)
        Me.Droite9H.Location = New System.Drawing.Point(12, 53)
        Me.Droite9H.Name = "Droite9H"
        Me.Droite9H.Size = New System.Drawing.Size(422, 115)
        Me.Droite9H.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite9H.TabIndex = 10
        Me.Droite9H.TabStop = False
        '
        'Droite10P
        '
        Me.Droite10P.Image = CType(resources.GetObject("Droite10P.Image"), System.Drawing.Image)
        Me.Droite10P.Location = New System.Drawing.Point(10, 53)
        Me.Droite10P.Name = "Droite10P"
        Me.Droite10P.Size = New System.Drawing.Size(422, 264)
        Me.Droite10P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite10P.TabIndex = 10
        Me.Droite10P.TabStop = False
        '
        'Droite11P
        '
        Me.Droite11P.Image = CType(resources.GetObject("Droite11P.Image"), System.Drawing.Image)
        Me.Droite11P.Location = New System.Drawing.Point(12, 53)
        Me.Droite11P.Name = "Droite11P"
        Me.Droite11P.Size = New System.Drawing.Size(422, 264)
        Me.Droite11P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite11P.TabIndex = 10
        Me.Droite11P.TabStop = False
        '
        'Droite12P
        '
        Me.Droite12P.Image = CType(resources.GetObject("Droite12P.Image"), System.Drawing.Image)
        Me.Droite12P.Location = New System.Drawing.Point(12, 53)
        Me.Droite12P.Name = "Droite12P"
        Me.Droite12P.Size = New System.Drawing.Size(422, 264)
        Me.Droite12P.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Droite12P.TabIndex = 10
        Me.Droite12P.TabStop = False
        '
        'JeuxPADroite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 446)
        Me.Controls.Add(Me.Masquer1)
        Me.Controls.Add(Me.Choix)
        Me.Controls.Add(Me.TypeDroite)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Signe)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.SolutionOk)
        Me.Controls.Add(Me.Nbre2)
        Me.Controls.Add(Me.DistanceBC)
        Me.Controls.Add(Me.DistanceAC)
        Me.Controls.Add(Me.DistanceAB)
        Me.Controls.Add(Me.Nbre1)
        Me.Controls.Add(Me.Droite12P)
        Me.Controls.Add(Me.Droite11P)
        Me.Controls.Add(Me.Droite10P)
        Me.Controls.Add(Me.Droite9H)
        Me.Controls.Add(Me.Droite8S)
        Me.Controls.Add(Me.Droite7S)
        Me.Controls.Add(Me.Droite6S)
        Me.Controls.Add(Me.Droite5S)
        Me.Controls.Add(Me.Droite4S)
        Me.Controls.Add(Me.Droite3H)
        Me.Controls.Add(Me.CalculDistance2)
        Me.Controls.Add(Me.CalculDistance1)
        Me.Controls.Add(Me.Droite2P)
        Me.Controls.Add(Me.Droite1H)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Distance2)
        Me.Controls.Add(Me.Distance1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Solution)
        Me.Controls.Add(Me.BtnOperation)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.TamponSolution)
        Me.Controls.Add(Me.Tampon2Ok)
        Me.Controls.Add(Me.Tampon1Ok)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 485)
        Me.MinimumSize = New System.Drawing.Size(900, 485)
        Me.Name = "JeuxPADroite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les droites"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite1H, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Choix.ResumeLayout(False)
        Me.Choix.PerformLayout()
        CType(Me.Droite2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalculDistance1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalculDistance2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite3H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite4S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite5S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite6S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite7S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite8S, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite9H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite10P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite11P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Droite12P, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents Nbre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre2 As System.Windows.Forms.TextBox
    Friend WithEvents Distance1 As System.Windows.Forms.Label
    Friend WithEvents TypeDroite As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Signe As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SolutionOk As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents Solution As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Droite1H As System.Windows.Forms.PictureBox
    Friend WithEvents Choix As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Droite2P As System.Windows.Forms.PictureBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents CalculDistance1 As System.Windows.Forms.PictureBox
    Friend WithEvents CalculDistance2 As System.Windows.Forms.PictureBox
    Friend WithEvents Distance2 As System.Windows.Forms.Label
    Friend WithEvents DistanceAB As System.Windows.Forms.TextBox
    Friend WithEvents DistanceBC As System.Windows.Forms.TextBox
    Friend WithEvents DistanceAC As System.Windows.Forms.TextBox
    Friend WithEvents Masquer1 As System.Windows.Forms.TextBox
    Friend WithEvents Droite3H As System.Windows.Forms.PictureBox
    Friend WithEvents Droite4S As System.Windows.Forms.PictureBox
    Friend WithEvents Droite5S As System.Windows.Forms.PictureBox
    Friend WithEvents Droite6S As System.Windows.Forms.PictureBox
    Friend WithEvents Droite7S As System.Windows.Forms.PictureBox
    Friend WithEvents Droite8S As System.Windows.Forms.PictureBox
    Friend WithEvents Droite9H As System.Windows.Forms.PictureBox
    Friend WithEvents Droite10P As System.Windows.Forms.PictureBox
    Friend WithEvents Droite11P As System.Windows.Forms.PictureBox
    Friend WithEvents Droite12P As System.Windows.Forms.PictureBox
End Class
