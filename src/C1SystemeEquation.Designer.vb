Partial Class C1SystemeEquation
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C1SystemeEquation))
        Me.Lon1 = New System.Windows.Forms.TextBox()
        Me.Lon2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk = New System.Windows.Forms.TextBox()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.Question = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Reponse2Ok = New System.Windows.Forms.TextBox()
        Me.Reponse2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DistMN = New System.Windows.Forms.TextBox()
        Me.DistAC = New System.Windows.Forms.TextBox()
        Me.Enoncer = New System.Windows.Forms.Label()
        Me.masquer1 = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.RaterSurface = New System.Windows.Forms.Label()
        Me.RaterPerimetre = New System.Windows.Forms.Label()
        Me.TypeTriangle = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.S1 = New System.Windows.Forms.TextBox()
        Me.Hauteur = New System.Windows.Forms.TextBox()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Lon3 = New System.Windows.Forms.TextBox()
        Me.Haut = New System.Windows.Forms.TextBox()
        Me.Masquer3 = New System.Windows.Forms.TextBox()
        Me.TriangleRectangle = New System.Windows.Forms.PictureBox()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.TriangleQuelconque = New System.Windows.Forms.PictureBox()
        Me.TriangleIsocele = New System.Windows.Forms.PictureBox()
        Me.TriangleEquilateral = New System.Windows.Forms.PictureBox()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Ordre = New System.Windows.Forms.TextBox()
        Me.Demonstration = New System.Windows.Forms.Label()
        Me.DistBN = New System.Windows.Forms.TextBox()
        Me.DistBM = New System.Windows.Forms.TextBox()
        Me.S2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Solution = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Masque1 = New System.Windows.Forms.TextBox()
        Me.solutiony3 = New System.Windows.Forms.TextBox()
        Me.solutiony2 = New System.Windows.Forms.TextBox()
        Me.solutiony = New System.Windows.Forms.TextBox()
        Me.solutionx3 = New System.Windows.Forms.TextBox()
        Me.solutionx2 = New System.Windows.Forms.TextBox()
        Me.solutionx = New System.Windows.Forms.TextBox()
        Me.DeterminantY2 = New System.Windows.Forms.TextBox()
        Me.DeterminantY = New System.Windows.Forms.TextBox()
        Me.DeterminantX2 = New System.Windows.Forms.TextBox()
        Me.DeterminantX = New System.Windows.Forms.TextBox()
        Me.Determinant2 = New System.Windows.Forms.TextBox()
        Me.Determinant = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Masque2 = New System.Windows.Forms.TextBox()
        Me.Subtitu6 = New System.Windows.Forms.TextBox()
        Me.Subtitu5 = New System.Windows.Forms.TextBox()
        Me.Subtitu4 = New System.Windows.Forms.TextBox()
        Me.Subtitu3 = New System.Windows.Forms.TextBox()
        Me.Subtitu2 = New System.Windows.Forms.TextBox()
        Me.Subtitu1 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Masque3 = New System.Windows.Forms.TextBox()
        Me.solux2 = New System.Windows.Forms.TextBox()
        Me.soluy2 = New System.Windows.Forms.TextBox()
        Me.solux1 = New System.Windows.Forms.TextBox()
        Me.soluy1 = New System.Windows.Forms.TextBox()
        Me.Lineairex4 = New System.Windows.Forms.TextBox()
        Me.Lineairey4 = New System.Windows.Forms.TextBox()
        Me.Lineairex2 = New System.Windows.Forms.TextBox()
        Me.Lineairey2 = New System.Windows.Forms.TextBox()
        Me.Coefx2 = New System.Windows.Forms.TextBox()
        Me.Coefy2 = New System.Windows.Forms.TextBox()
        Me.Coefx = New System.Windows.Forms.TextBox()
        Me.Lineairex3 = New System.Windows.Forms.TextBox()
        Me.Coefy = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Lineairey3 = New System.Windows.Forms.TextBox()
        Me.Lineairex = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Lineairey = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.BtnAide = New System.Windows.Forms.Button()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleRectangle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleQuelconque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleIsocele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleEquilateral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lon1
        '
        Me.Lon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lon1.Enabled = False
        Me.Lon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lon1.ForeColor = System.Drawing.Color.Teal
        Me.Lon1.Location = New System.Drawing.Point(76, 512)
        Me.Lon1.Name = "Lon1"
        Me.Lon1.ReadOnly = True
        Me.Lon1.Size = New System.Drawing.Size(69, 23)
        Me.Lon1.TabIndex = 0
        Me.Lon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lon2
        '
        Me.Lon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lon2.Enabled = False
        Me.Lon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lon2.ForeColor = System.Drawing.Color.Teal
        Me.Lon2.Location = New System.Drawing.Point(185, 527)
        Me.Lon2.Name = "Lon2"
        Me.Lon2.ReadOnly = True
        Me.Lon2.Size = New System.Drawing.Size(71, 23)
        Me.Lon2.TabIndex = 1
        Me.Lon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk
        '
        Me.ReponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk.Enabled = False
        Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseOk.Location = New System.Drawing.Point(604, 130)
        Me.ReponseOk.Multiline = True
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.ReadOnly = True
        Me.ReponseOk.Size = New System.Drawing.Size(191, 28)
        Me.ReponseOk.TabIndex = 4
        Me.ReponseOk.Text = "reponseOk"
        Me.ReponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(629, 441)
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
        Me.BtnOperation.Location = New System.Drawing.Point(748, 441)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(134, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Suivant"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'Reponse
        '
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(571, 90)
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(97, 22)
        Me.Reponse.TabIndex = 7
        Me.Reponse.Text = "reponse"
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Question
        '
        Me.Question.AutoSize = True
        Me.Question.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Question.ForeColor = System.Drawing.Color.Teal
        Me.Question.Location = New System.Drawing.Point(436, 87)
        Me.Question.Name = "Question"
        Me.Question.Size = New System.Drawing.Size(136, 24)
        Me.Question.TabIndex = 8
        Me.Question.Text = "Tes réponses :"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(665, 360)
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
        Me.TexteTrouver.Location = New System.Drawing.Point(661, 360)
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
        Me.Chrono.Location = New System.Drawing.Point(810, 90)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 1
        Me.Chrono.Text = "temps"
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(646, 360)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(83, 514)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 24)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Dimensions"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(29, 517)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(253, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "L'unité de longueur est le cm"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Magenta
        Me.Label6.Location = New System.Drawing.Point(437, 135)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(149, 22)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Bonne réponse :"
        '
        'Reponse2Ok
        '
        Me.Reponse2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2Ok.Enabled = False
        Me.Reponse2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2Ok.Location = New System.Drawing.Point(212, 523)
        Me.Reponse2Ok.Name = "Reponse2Ok"
        Me.Reponse2Ok.ReadOnly = True
        Me.Reponse2Ok.Size = New System.Drawing.Size(95, 23)
        Me.Reponse2Ok.TabIndex = 4
        Me.Reponse2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse2
        '
        Me.Reponse2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2.Location = New System.Drawing.Point(674, 90)
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(108, 22)
        Me.Reponse2.TabIndex = 7
        Me.Reponse2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Teal
        Me.Label7.Location = New System.Drawing.Point(101, 540)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(190, 24)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Quelle est la surface :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Magenta
        Me.Label8.Location = New System.Drawing.Point(83, 527)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(222, 22)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "A = (Base x Hauteur)/2 : "
        '
        'DistMN
        '
        Me.DistMN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistMN.Enabled = False
        Me.DistMN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistMN.ForeColor = System.Drawing.Color.Teal
        Me.DistMN.Location = New System.Drawing.Point(96, 541)
        Me.DistMN.Name = "DistMN"
        Me.DistMN.ReadOnly = True
        Me.DistMN.Size = New System.Drawing.Size(121, 23)
        Me.DistMN.TabIndex = 0
        Me.DistMN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DistAC
        '
        Me.DistAC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistAC.Enabled = False
        Me.DistAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistAC.ForeColor = System.Drawing.Color.Teal
        Me.DistAC.Location = New System.Drawing.Point(138, 510)
        Me.DistAC.Name = "DistAC"
        Me.DistAC.ReadOnly = True
        Me.DistAC.Size = New System.Drawing.Size(125, 23)
        Me.DistAC.TabIndex = 0
        Me.DistAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Enoncer
        '
        Me.Enoncer.AutoSize = True
        Me.Enoncer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enoncer.ForeColor = System.Drawing.Color.Blue
        Me.Enoncer.Location = New System.Drawing.Point(453, 15)
        Me.Enoncer.Name = "Enoncer"
        Me.Enoncer.Size = New System.Drawing.Size(284, 20)
        Me.Enoncer.TabIndex = 8
        Me.Enoncer.Text = "Résoudre le système ci-dessous"
        '
        'masquer1
        '
        Me.masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer1.Enabled = False
        Me.masquer1.Location = New System.Drawing.Point(325, 520)
        Me.masquer1.Multiline = True
        Me.masquer1.Name = "masquer1"
        Me.masquer1.Size = New System.Drawing.Size(38, 28)
        Me.masquer1.TabIndex = 13
        Me.masquer1.Visible = False
        '
        'Masquer2
        '
        Me.Masquer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Masquer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer2.Enabled = False
        Me.Masquer2.Location = New System.Drawing.Point(440, 520)
        Me.Masquer2.Multiline = True
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.Size = New System.Drawing.Size(52, 26)
        Me.Masquer2.TabIndex = 13
        Me.Masquer2.Visible = False
        '
        'RaterSurface
        '
        Me.RaterSurface.AutoSize = True
        Me.RaterSurface.BackColor = System.Drawing.Color.Magenta
        Me.RaterSurface.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RaterSurface.ForeColor = System.Drawing.Color.White
        Me.RaterSurface.Location = New System.Drawing.Point(646, 360)
        Me.RaterSurface.Name = "RaterSurface"
        Me.RaterSurface.Size = New System.Drawing.Size(178, 24)
        Me.RaterSurface.TabIndex = 8
        Me.RaterSurface.Text = "Tu as raté la surface"
        '
        'RaterPerimetre
        '
        Me.RaterPerimetre.AutoSize = True
        Me.RaterPerimetre.BackColor = System.Drawing.Color.Magenta
        Me.RaterPerimetre.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RaterPerimetre.ForeColor = System.Drawing.Color.White
        Me.RaterPerimetre.Location = New System.Drawing.Point(646, 360)
        Me.RaterPerimetre.Name = "RaterPerimetre"
        Me.RaterPerimetre.Size = New System.Drawing.Size(198, 24)
        Me.RaterPerimetre.TabIndex = 14
        Me.RaterPerimetre.Text = "Tu as raté le périmètre"
        '
        'TypeTriangle
        '
        Me.TypeTriangle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeTriangle.ForeColor = System.Drawing.Color.Fuchsia
        Me.TypeTriangle.FormattingEnabled = True
        Me.TypeTriangle.Location = New System.Drawing.Point(105, 12)
        Me.TypeTriangle.Name = "TypeTriangle"
        Me.TypeTriangle.Size = New System.Drawing.Size(297, 28)
        Me.TypeTriangle.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(7, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 24)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Module :"
        '
        'S1
        '
        Me.S1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S1.Enabled = False
        Me.S1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S1.ForeColor = System.Drawing.Color.Teal
        Me.S1.Location = New System.Drawing.Point(51, 65)
        Me.S1.Multiline = True
        Me.S1.Name = "S1"
        Me.S1.ReadOnly = True
        Me.S1.Size = New System.Drawing.Size(205, 23)
        Me.S1.TabIndex = 0
        '
        'Hauteur
        '
        Me.Hauteur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Hauteur.Enabled = False
        Me.Hauteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hauteur.ForeColor = System.Drawing.Color.Teal
        Me.Hauteur.Location = New System.Drawing.Point(68, 527)
        Me.Hauteur.Name = "Hauteur"
        Me.Hauteur.ReadOnly = True
        Me.Hauteur.Size = New System.Drawing.Size(64, 23)
        Me.Hauteur.TabIndex = 0
        Me.Hauteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Hauteur.Visible = False
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(686, 208)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(686, 208)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
        '
        'Lon3
        '
        Me.Lon3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lon3.Enabled = False
        Me.Lon3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lon3.ForeColor = System.Drawing.Color.Teal
        Me.Lon3.Location = New System.Drawing.Point(61, 512)
        Me.Lon3.Name = "Lon3"
        Me.Lon3.ReadOnly = True
        Me.Lon3.Size = New System.Drawing.Size(71, 23)
        Me.Lon3.TabIndex = 1
        Me.Lon3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Haut
        '
        Me.Haut.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Haut.Enabled = False
        Me.Haut.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Haut.ForeColor = System.Drawing.Color.Teal
        Me.Haut.Location = New System.Drawing.Point(121, 512)
        Me.Haut.Name = "Haut"
        Me.Haut.ReadOnly = True
        Me.Haut.Size = New System.Drawing.Size(71, 23)
        Me.Haut.TabIndex = 1
        Me.Haut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer3
        '
        Me.Masquer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Masquer3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer3.Enabled = False
        Me.Masquer3.Location = New System.Drawing.Point(403, 517)
        Me.Masquer3.Multiline = True
        Me.Masquer3.Name = "Masquer3"
        Me.Masquer3.Size = New System.Drawing.Size(55, 37)
        Me.Masquer3.TabIndex = 17
        Me.Masquer3.Visible = False
        '
        'TriangleRectangle
        '
        Me.TriangleRectangle.Image = CType(resources.GetObject("TriangleRectangle.Image"), System.Drawing.Image)
        Me.TriangleRectangle.Location = New System.Drawing.Point(24, 62)
        Me.TriangleRectangle.Name = "TriangleRectangle"
        Me.TriangleRectangle.Size = New System.Drawing.Size(23, 97)
        Me.TriangleRectangle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleRectangle.TabIndex = 10
        Me.TriangleRectangle.TabStop = False
        '
        'Tampon1Ok
        '
        Me.Tampon1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Ok.Enabled = False
        Me.Tampon1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1Ok.Location = New System.Drawing.Point(774, 87)
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.ReadOnly = True
        Me.Tampon1Ok.Size = New System.Drawing.Size(48, 23)
        Me.Tampon1Ok.TabIndex = 1
        Me.Tampon1Ok.Text = "tampon1ok"
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Enabled = False
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(821, 88)
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.ReadOnly = True
        Me.Tampon2Ok.Size = New System.Drawing.Size(46, 23)
        Me.Tampon2Ok.TabIndex = 1
        Me.Tampon2Ok.Text = "Tampon2Ok"
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TriangleQuelconque
        '
        Me.TriangleQuelconque.Image = CType(resources.GetObject("TriangleQuelconque.Image"), System.Drawing.Image)
        Me.TriangleQuelconque.Location = New System.Drawing.Point(201, 510)
        Me.TriangleQuelconque.Name = "TriangleQuelconque"
        Me.TriangleQuelconque.Size = New System.Drawing.Size(74, 52)
        Me.TriangleQuelconque.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleQuelconque.TabIndex = 10
        Me.TriangleQuelconque.TabStop = False
        Me.TriangleQuelconque.Visible = False
        '
        'TriangleIsocele
        '
        Me.TriangleIsocele.Image = CType(resources.GetObject("TriangleIsocele.Image"), System.Drawing.Image)
        Me.TriangleIsocele.Location = New System.Drawing.Point(198, 510)
        Me.TriangleIsocele.Name = "TriangleIsocele"
        Me.TriangleIsocele.Size = New System.Drawing.Size(74, 52)
        Me.TriangleIsocele.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleIsocele.TabIndex = 10
        Me.TriangleIsocele.TabStop = False
        Me.TriangleIsocele.Visible = False
        '
        'TriangleEquilateral
        '
        Me.TriangleEquilateral.Image = CType(resources.GetObject("TriangleEquilateral.Image"), System.Drawing.Image)
        Me.TriangleEquilateral.Location = New System.Drawing.Point(185, 514)
        Me.TriangleEquilateral.Name = "TriangleEquilateral"
        Me.TriangleEquilateral.Size = New System.Drawing.Size(74, 52)
        Me.TriangleEquilateral.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleEquilateral.TabIndex = 10
        Me.TriangleEquilateral.TabStop = False
        Me.TriangleEquilateral.Visible = False
        '
        'Image1
        '
        Me.Image1.Location = New System.Drawing.Point(142, 540)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(255, 23)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Image1.TabIndex = 10
        Me.Image1.TabStop = False
        Me.Image1.Visible = False
        '
        'Image2
        '
        Me.Image2.Location = New System.Drawing.Point(182, 500)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(71, 34)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Image2.TabIndex = 10
        Me.Image2.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(238, 514)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(63, 23)
        Me.ListView1.TabIndex = 18
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'Ordre
        '
        Me.Ordre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Ordre.Enabled = False
        Me.Ordre.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ordre.ForeColor = System.Drawing.Color.Teal
        Me.Ordre.Location = New System.Drawing.Point(804, 131)
        Me.Ordre.Name = "Ordre"
        Me.Ordre.ReadOnly = True
        Me.Ordre.Size = New System.Drawing.Size(64, 23)
        Me.Ordre.TabIndex = 0
        Me.Ordre.Text = "ordre"
        Me.Ordre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ordre.Visible = False
        '
        'Demonstration
        '
        Me.Demonstration.AutoSize = True
        Me.Demonstration.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Demonstration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Demonstration.Location = New System.Drawing.Point(190, 500)
        Me.Demonstration.Name = "Demonstration"
        Me.Demonstration.Size = New System.Drawing.Size(144, 24)
        Me.Demonstration.TabIndex = 8
        Me.Demonstration.Text = "Démonstration"
        Me.Demonstration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Demonstration.Visible = False
        '
        'DistBN
        '
        Me.DistBN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistBN.Enabled = False
        Me.DistBN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistBN.ForeColor = System.Drawing.Color.Teal
        Me.DistBN.Location = New System.Drawing.Point(174, 525)
        Me.DistBN.Name = "DistBN"
        Me.DistBN.ReadOnly = True
        Me.DistBN.Size = New System.Drawing.Size(131, 23)
        Me.DistBN.TabIndex = 0
        Me.DistBN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DistBM
        '
        Me.DistBM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistBM.Enabled = False
        Me.DistBM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistBM.ForeColor = System.Drawing.Color.Teal
        Me.DistBM.Location = New System.Drawing.Point(201, 539)
        Me.DistBM.Name = "DistBM"
        Me.DistBM.ReadOnly = True
        Me.DistBM.Size = New System.Drawing.Size(131, 23)
        Me.DistBM.TabIndex = 0
        Me.DistBM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'S2
        '
        Me.S2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S2.Enabled = False
        Me.S2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S2.ForeColor = System.Drawing.Color.Teal
        Me.S2.Location = New System.Drawing.Point(50, 121)
        Me.S2.Multiline = True
        Me.S2.Name = "S2"
        Me.S2.ReadOnly = True
        Me.S2.Size = New System.Drawing.Size(206, 23)
        Me.S2.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(447, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(379, 22)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Solution avec deux chiffres après la virgule"
        '
        'Solution
        '
        Me.Solution.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Solution.Enabled = False
        Me.Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Solution.ForeColor = System.Drawing.Color.Teal
        Me.Solution.Location = New System.Drawing.Point(158, 540)
        Me.Solution.Name = "Solution"
        Me.Solution.ReadOnly = True
        Me.Solution.Size = New System.Drawing.Size(149, 23)
        Me.Solution.TabIndex = 1
        Me.Solution.Text = "solution"
        Me.Solution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 176)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(602, 303)
        Me.TabControl1.TabIndex = 19
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Masque1)
        Me.TabPage1.Controls.Add(Me.solutiony3)
        Me.TabPage1.Controls.Add(Me.solutiony2)
        Me.TabPage1.Controls.Add(Me.solutiony)
        Me.TabPage1.Controls.Add(Me.solutionx3)
        Me.TabPage1.Controls.Add(Me.solutionx2)
        Me.TabPage1.Controls.Add(Me.solutionx)
        Me.TabPage1.Controls.Add(Me.DeterminantY2)
        Me.TabPage1.Controls.Add(Me.DeterminantY)
        Me.TabPage1.Controls.Add(Me.DeterminantX2)
        Me.TabPage1.Controls.Add(Me.DeterminantX)
        Me.TabPage1.Controls.Add(Me.Determinant2)
        Me.TabPage1.Controls.Add(Me.Determinant)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(594, 277)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Résolution par déterminant"
        '
        'Masque1
        '
        Me.Masque1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masque1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masque1.Enabled = False
        Me.Masque1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masque1.ForeColor = System.Drawing.Color.Teal
        Me.Masque1.Location = New System.Drawing.Point(6, 6)
        Me.Masque1.Multiline = True
        Me.Masque1.Name = "Masque1"
        Me.Masque1.ReadOnly = True
        Me.Masque1.Size = New System.Drawing.Size(582, 261)
        Me.Masque1.TabIndex = 1
        '
        'solutiony3
        '
        Me.solutiony3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutiony3.Enabled = False
        Me.solutiony3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutiony3.ForeColor = System.Drawing.Color.Teal
        Me.solutiony3.Location = New System.Drawing.Point(402, 222)
        Me.solutiony3.Multiline = True
        Me.solutiony3.Name = "solutiony3"
        Me.solutiony3.ReadOnly = True
        Me.solutiony3.Size = New System.Drawing.Size(123, 32)
        Me.solutiony3.TabIndex = 0
        '
        'solutiony2
        '
        Me.solutiony2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutiony2.Enabled = False
        Me.solutiony2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutiony2.ForeColor = System.Drawing.Color.Teal
        Me.solutiony2.Location = New System.Drawing.Point(402, 187)
        Me.solutiony2.Multiline = True
        Me.solutiony2.Name = "solutiony2"
        Me.solutiony2.ReadOnly = True
        Me.solutiony2.Size = New System.Drawing.Size(123, 32)
        Me.solutiony2.TabIndex = 0
        '
        'solutiony
        '
        Me.solutiony.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutiony.Enabled = False
        Me.solutiony.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutiony.ForeColor = System.Drawing.Color.Teal
        Me.solutiony.Location = New System.Drawing.Point(402, 153)
        Me.solutiony.Multiline = True
        Me.solutiony.Name = "solutiony"
        Me.solutiony.ReadOnly = True
        Me.solutiony.Size = New System.Drawing.Size(123, 32)
        Me.solutiony.TabIndex = 0
        '
        'solutionx3
        '
        Me.solutionx3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutionx3.Enabled = False
        Me.solutionx3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutionx3.ForeColor = System.Drawing.Color.Teal
        Me.solutionx3.Location = New System.Drawing.Point(108, 222)
        Me.solutionx3.Multiline = True
        Me.solutionx3.Name = "solutionx3"
        Me.solutionx3.ReadOnly = True
        Me.solutionx3.Size = New System.Drawing.Size(123, 32)
        Me.solutionx3.TabIndex = 0
        '
        'solutionx2
        '
        Me.solutionx2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutionx2.Enabled = False
        Me.solutionx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutionx2.ForeColor = System.Drawing.Color.Teal
        Me.solutionx2.Location = New System.Drawing.Point(108, 188)
        Me.solutionx2.Multiline = True
        Me.solutionx2.Name = "solutionx2"
        Me.solutionx2.ReadOnly = True
        Me.solutionx2.Size = New System.Drawing.Size(123, 32)
        Me.solutionx2.TabIndex = 0
        '
        'solutionx
        '
        Me.solutionx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutionx.Enabled = False
        Me.solutionx.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutionx.ForeColor = System.Drawing.Color.Teal
        Me.solutionx.Location = New System.Drawing.Point(108, 154)
        Me.solutionx.Multiline = True
        Me.solutionx.Name = "solutionx"
        Me.solutionx.ReadOnly = True
        Me.solutionx.Size = New System.Drawing.Size(123, 32)
        Me.solutionx.TabIndex = 0
        '
        'DeterminantY2
        '
        Me.DeterminantY2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeterminantY2.Enabled = False
        Me.DeterminantY2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeterminantY2.ForeColor = System.Drawing.Color.Teal
        Me.DeterminantY2.Location = New System.Drawing.Point(356, 117)
        Me.DeterminantY2.Multiline = True
        Me.DeterminantY2.Name = "DeterminantY2"
        Me.DeterminantY2.ReadOnly = True
        Me.DeterminantY2.Size = New System.Drawing.Size(214, 30)
        Me.DeterminantY2.TabIndex = 0
        '
        'DeterminantY
        '
        Me.DeterminantY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeterminantY.Enabled = False
        Me.DeterminantY.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeterminantY.ForeColor = System.Drawing.Color.Teal
        Me.DeterminantY.Location = New System.Drawing.Point(356, 86)
        Me.DeterminantY.Multiline = True
        Me.DeterminantY.Name = "DeterminantY"
        Me.DeterminantY.ReadOnly = True
        Me.DeterminantY.Size = New System.Drawing.Size(214, 30)
        Me.DeterminantY.TabIndex = 0
        '
        'DeterminantX2
        '
        Me.DeterminantX2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeterminantX2.Enabled = False
        Me.DeterminantX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeterminantX2.ForeColor = System.Drawing.Color.Teal
        Me.DeterminantX2.Location = New System.Drawing.Point(58, 117)
        Me.DeterminantX2.Multiline = True
        Me.DeterminantX2.Name = "DeterminantX2"
        Me.DeterminantX2.ReadOnly = True
        Me.DeterminantX2.Size = New System.Drawing.Size(231, 30)
        Me.DeterminantX2.TabIndex = 0
        '
        'DeterminantX
        '
        Me.DeterminantX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeterminantX.Enabled = False
        Me.DeterminantX.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeterminantX.ForeColor = System.Drawing.Color.Teal
        Me.DeterminantX.Location = New System.Drawing.Point(58, 86)
        Me.DeterminantX.Multiline = True
        Me.DeterminantX.Name = "DeterminantX"
        Me.DeterminantX.ReadOnly = True
        Me.DeterminantX.Size = New System.Drawing.Size(231, 30)
        Me.DeterminantX.TabIndex = 0
        '
        'Determinant2
        '
        Me.Determinant2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Determinant2.Enabled = False
        Me.Determinant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Determinant2.ForeColor = System.Drawing.Color.Teal
        Me.Determinant2.Location = New System.Drawing.Point(204, 43)
        Me.Determinant2.Multiline = True
        Me.Determinant2.Name = "Determinant2"
        Me.Determinant2.ReadOnly = True
        Me.Determinant2.Size = New System.Drawing.Size(191, 30)
        Me.Determinant2.TabIndex = 0
        '
        'Determinant
        '
        Me.Determinant.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Determinant.Enabled = False
        Me.Determinant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Determinant.ForeColor = System.Drawing.Color.Teal
        Me.Determinant.Location = New System.Drawing.Point(204, 10)
        Me.Determinant.Multiline = True
        Me.Determinant.Name = "Determinant"
        Me.Determinant.ReadOnly = True
        Me.Determinant.Size = New System.Drawing.Size(191, 30)
        Me.Determinant.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Masque2)
        Me.TabPage2.Controls.Add(Me.Subtitu6)
        Me.TabPage2.Controls.Add(Me.Subtitu5)
        Me.TabPage2.Controls.Add(Me.Subtitu4)
        Me.TabPage2.Controls.Add(Me.Subtitu3)
        Me.TabPage2.Controls.Add(Me.Subtitu2)
        Me.TabPage2.Controls.Add(Me.Subtitu1)
        Me.TabPage2.Controls.Add(Me.TextBox5)
        Me.TabPage2.Controls.Add(Me.TextBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(594, 277)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Résolution par subtitution"
        '
        'Masque2
        '
        Me.Masque2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masque2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masque2.Enabled = False
        Me.Masque2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masque2.ForeColor = System.Drawing.Color.Teal
        Me.Masque2.Location = New System.Drawing.Point(6, 8)
        Me.Masque2.Multiline = True
        Me.Masque2.Name = "Masque2"
        Me.Masque2.ReadOnly = True
        Me.Masque2.Size = New System.Drawing.Size(582, 261)
        Me.Masque2.TabIndex = 2
        '
        'Subtitu6
        '
        Me.Subtitu6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu6.Enabled = False
        Me.Subtitu6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu6.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu6.Location = New System.Drawing.Point(151, 227)
        Me.Subtitu6.Multiline = True
        Me.Subtitu6.Name = "Subtitu6"
        Me.Subtitu6.ReadOnly = True
        Me.Subtitu6.Size = New System.Drawing.Size(318, 30)
        Me.Subtitu6.TabIndex = 1
        '
        'Subtitu5
        '
        Me.Subtitu5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu5.Enabled = False
        Me.Subtitu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu5.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu5.Location = New System.Drawing.Point(151, 191)
        Me.Subtitu5.Multiline = True
        Me.Subtitu5.Name = "Subtitu5"
        Me.Subtitu5.ReadOnly = True
        Me.Subtitu5.Size = New System.Drawing.Size(318, 30)
        Me.Subtitu5.TabIndex = 1
        '
        'Subtitu4
        '
        Me.Subtitu4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu4.Enabled = False
        Me.Subtitu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu4.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu4.Location = New System.Drawing.Point(151, 133)
        Me.Subtitu4.Multiline = True
        Me.Subtitu4.Name = "Subtitu4"
        Me.Subtitu4.ReadOnly = True
        Me.Subtitu4.Size = New System.Drawing.Size(318, 30)
        Me.Subtitu4.TabIndex = 1
        '
        'Subtitu3
        '
        Me.Subtitu3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu3.Enabled = False
        Me.Subtitu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu3.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu3.Location = New System.Drawing.Point(151, 97)
        Me.Subtitu3.Multiline = True
        Me.Subtitu3.Name = "Subtitu3"
        Me.Subtitu3.ReadOnly = True
        Me.Subtitu3.Size = New System.Drawing.Size(318, 30)
        Me.Subtitu3.TabIndex = 1
        '
        'Subtitu2
        '
        Me.Subtitu2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu2.Enabled = False
        Me.Subtitu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu2.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu2.Location = New System.Drawing.Point(151, 61)
        Me.Subtitu2.Multiline = True
        Me.Subtitu2.Name = "Subtitu2"
        Me.Subtitu2.ReadOnly = True
        Me.Subtitu2.Size = New System.Drawing.Size(318, 30)
        Me.Subtitu2.TabIndex = 1
        '
        'Subtitu1
        '
        Me.Subtitu1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu1.Enabled = False
        Me.Subtitu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu1.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu1.Location = New System.Drawing.Point(151, 25)
        Me.Subtitu1.Multiline = True
        Me.Subtitu1.Name = "Subtitu1"
        Me.Subtitu1.ReadOnly = True
        Me.Subtitu1.Size = New System.Drawing.Size(318, 30)
        Me.Subtitu1.TabIndex = 1
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Enabled = False
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Teal
        Me.TextBox5.Location = New System.Drawing.Point(88, 64)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(51, 20)
        Me.TextBox5.TabIndex = 0
        Me.TextBox5.Text = "(S2)"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Enabled = False
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Teal
        Me.TextBox4.Location = New System.Drawing.Point(88, 25)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(51, 20)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Text = "(S1)"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Masque3)
        Me.TabPage3.Controls.Add(Me.solux2)
        Me.TabPage3.Controls.Add(Me.soluy2)
        Me.TabPage3.Controls.Add(Me.solux1)
        Me.TabPage3.Controls.Add(Me.soluy1)
        Me.TabPage3.Controls.Add(Me.Lineairex4)
        Me.TabPage3.Controls.Add(Me.Lineairey4)
        Me.TabPage3.Controls.Add(Me.Lineairex2)
        Me.TabPage3.Controls.Add(Me.Lineairey2)
        Me.TabPage3.Controls.Add(Me.Coefx2)
        Me.TabPage3.Controls.Add(Me.Coefy2)
        Me.TabPage3.Controls.Add(Me.Coefx)
        Me.TabPage3.Controls.Add(Me.Lineairex3)
        Me.TabPage3.Controls.Add(Me.Coefy)
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Controls.Add(Me.Lineairey3)
        Me.TabPage3.Controls.Add(Me.Lineairex)
        Me.TabPage3.Controls.Add(Me.PictureBox2)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Controls.Add(Me.Lineairey)
        Me.TabPage3.Controls.Add(Me.PictureBox1)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(594, 277)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Résolution par Combinaison linéaire"
        '
        'Masque3
        '
        Me.Masque3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masque3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masque3.Enabled = False
        Me.Masque3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masque3.ForeColor = System.Drawing.Color.Teal
        Me.Masque3.Location = New System.Drawing.Point(6, 9)
        Me.Masque3.Multiline = True
        Me.Masque3.Name = "Masque3"
        Me.Masque3.ReadOnly = True
        Me.Masque3.Size = New System.Drawing.Size(582, 261)
        Me.Masque3.TabIndex = 0
        '
        'solux2
        '
        Me.solux2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solux2.Enabled = False
        Me.solux2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solux2.ForeColor = System.Drawing.Color.Teal
        Me.solux2.Location = New System.Drawing.Point(377, 213)
        Me.solux2.Multiline = True
        Me.solux2.Name = "solux2"
        Me.solux2.ReadOnly = True
        Me.solux2.Size = New System.Drawing.Size(206, 23)
        Me.solux2.TabIndex = 12
        Me.solux2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'soluy2
        '
        Me.soluy2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.soluy2.Enabled = False
        Me.soluy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.soluy2.ForeColor = System.Drawing.Color.Teal
        Me.soluy2.Location = New System.Drawing.Point(82, 213)
        Me.soluy2.Multiline = True
        Me.soluy2.Name = "soluy2"
        Me.soluy2.ReadOnly = True
        Me.soluy2.Size = New System.Drawing.Size(206, 23)
        Me.soluy2.TabIndex = 12
        Me.soluy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'solux1
        '
        Me.solux1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solux1.Enabled = False
        Me.solux1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solux1.ForeColor = System.Drawing.Color.Teal
        Me.solux1.Location = New System.Drawing.Point(376, 184)
        Me.solux1.Multiline = True
        Me.solux1.Name = "solux1"
        Me.solux1.ReadOnly = True
        Me.solux1.Size = New System.Drawing.Size(206, 23)
        Me.solux1.TabIndex = 12
        Me.solux1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'soluy1
        '
        Me.soluy1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.soluy1.Enabled = False
        Me.soluy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.soluy1.ForeColor = System.Drawing.Color.Teal
        Me.soluy1.Location = New System.Drawing.Point(81, 184)
        Me.soluy1.Multiline = True
        Me.soluy1.Name = "soluy1"
        Me.soluy1.ReadOnly = True
        Me.soluy1.Size = New System.Drawing.Size(206, 23)
        Me.soluy1.TabIndex = 12
        Me.soluy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lineairex4
        '
        Me.Lineairex4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairex4.Enabled = False
        Me.Lineairex4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairex4.ForeColor = System.Drawing.Color.Teal
        Me.Lineairex4.Location = New System.Drawing.Point(377, 150)
        Me.Lineairex4.Multiline = True
        Me.Lineairex4.Name = "Lineairex4"
        Me.Lineairex4.ReadOnly = True
        Me.Lineairex4.Size = New System.Drawing.Size(206, 23)
        Me.Lineairex4.TabIndex = 12
        '
        'Lineairey4
        '
        Me.Lineairey4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairey4.Enabled = False
        Me.Lineairey4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairey4.ForeColor = System.Drawing.Color.Teal
        Me.Lineairey4.Location = New System.Drawing.Point(82, 150)
        Me.Lineairey4.Multiline = True
        Me.Lineairey4.Name = "Lineairey4"
        Me.Lineairey4.ReadOnly = True
        Me.Lineairey4.Size = New System.Drawing.Size(206, 23)
        Me.Lineairey4.TabIndex = 12
        '
        'Lineairex2
        '
        Me.Lineairex2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairex2.Enabled = False
        Me.Lineairex2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairex2.ForeColor = System.Drawing.Color.Teal
        Me.Lineairex2.Location = New System.Drawing.Point(375, 81)
        Me.Lineairex2.Multiline = True
        Me.Lineairex2.Name = "Lineairex2"
        Me.Lineairex2.ReadOnly = True
        Me.Lineairex2.Size = New System.Drawing.Size(206, 23)
        Me.Lineairex2.TabIndex = 12
        '
        'Lineairey2
        '
        Me.Lineairey2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairey2.Enabled = False
        Me.Lineairey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairey2.ForeColor = System.Drawing.Color.Teal
        Me.Lineairey2.Location = New System.Drawing.Point(80, 81)
        Me.Lineairey2.Multiline = True
        Me.Lineairey2.Name = "Lineairey2"
        Me.Lineairey2.ReadOnly = True
        Me.Lineairey2.Size = New System.Drawing.Size(206, 23)
        Me.Lineairey2.TabIndex = 12
        '
        'Coefx2
        '
        Me.Coefx2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coefx2.Enabled = False
        Me.Coefx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefx2.ForeColor = System.Drawing.Color.Teal
        Me.Coefx2.Location = New System.Drawing.Point(310, 81)
        Me.Coefx2.Multiline = True
        Me.Coefx2.Name = "Coefx2"
        Me.Coefx2.ReadOnly = True
        Me.Coefx2.Size = New System.Drawing.Size(41, 23)
        Me.Coefx2.TabIndex = 11
        Me.Coefx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Coefy2
        '
        Me.Coefy2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coefy2.Enabled = False
        Me.Coefy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefy2.ForeColor = System.Drawing.Color.Teal
        Me.Coefy2.Location = New System.Drawing.Point(15, 81)
        Me.Coefy2.Multiline = True
        Me.Coefy2.Name = "Coefy2"
        Me.Coefy2.ReadOnly = True
        Me.Coefy2.Size = New System.Drawing.Size(41, 23)
        Me.Coefy2.TabIndex = 11
        Me.Coefy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Coefx
        '
        Me.Coefx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coefx.Enabled = False
        Me.Coefx.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefx.ForeColor = System.Drawing.Color.Teal
        Me.Coefx.Location = New System.Drawing.Point(310, 48)
        Me.Coefx.Multiline = True
        Me.Coefx.Name = "Coefx"
        Me.Coefx.ReadOnly = True
        Me.Coefx.Size = New System.Drawing.Size(41, 23)
        Me.Coefx.TabIndex = 11
        Me.Coefx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lineairex3
        '
        Me.Lineairex3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairex3.Enabled = False
        Me.Lineairex3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairex3.ForeColor = System.Drawing.Color.Teal
        Me.Lineairex3.Location = New System.Drawing.Point(376, 117)
        Me.Lineairex3.Multiline = True
        Me.Lineairex3.Name = "Lineairex3"
        Me.Lineairex3.ReadOnly = True
        Me.Lineairex3.Size = New System.Drawing.Size(205, 23)
        Me.Lineairex3.TabIndex = 11
        '
        'Coefy
        '
        Me.Coefy.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coefy.Enabled = False
        Me.Coefy.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefy.ForeColor = System.Drawing.Color.Teal
        Me.Coefy.Location = New System.Drawing.Point(15, 48)
        Me.Coefy.Multiline = True
        Me.Coefy.Name = "Coefy"
        Me.Coefy.ReadOnly = True
        Me.Coefy.Size = New System.Drawing.Size(41, 23)
        Me.Coefy.TabIndex = 11
        Me.Coefy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(352, 113)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 13
        Me.PictureBox4.TabStop = False
        '
        'Lineairey3
        '
        Me.Lineairey3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairey3.Enabled = False
        Me.Lineairey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairey3.ForeColor = System.Drawing.Color.Teal
        Me.Lineairey3.Location = New System.Drawing.Point(81, 117)
        Me.Lineairey3.Multiline = True
        Me.Lineairey3.Name = "Lineairey3"
        Me.Lineairey3.ReadOnly = True
        Me.Lineairey3.Size = New System.Drawing.Size(205, 23)
        Me.Lineairey3.TabIndex = 11
        '
        'Lineairex
        '
        Me.Lineairex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairex.Enabled = False
        Me.Lineairex.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairex.ForeColor = System.Drawing.Color.Teal
        Me.Lineairex.Location = New System.Drawing.Point(375, 48)
        Me.Lineairex.Multiline = True
        Me.Lineairex.Name = "Lineairex"
        Me.Lineairex.ReadOnly = True
        Me.Lineairex.Size = New System.Drawing.Size(205, 23)
        Me.Lineairex.TabIndex = 11
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(57, 113)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(352, 44)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 13
        Me.PictureBox3.TabStop = False
        '
        'Lineairey
        '
        Me.Lineairey.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairey.Enabled = False
        Me.Lineairey.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairey.ForeColor = System.Drawing.Color.Teal
        Me.Lineairey.Location = New System.Drawing.Point(80, 48)
        Me.Lineairey.Multiline = True
        Me.Lineairey.Name = "Lineairey"
        Me.Lineairey.ReadOnly = True
        Me.Lineairey.Size = New System.Drawing.Size(205, 23)
        Me.Lineairey.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(57, 44)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Magenta
        Me.Label5.Location = New System.Drawing.Point(404, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 22)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Elimination de y"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Magenta
        Me.Label4.Location = New System.Drawing.Point(82, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(151, 22)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Elimination de x"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Teal
        Me.TextBox2.Location = New System.Drawing.Point(288, 66)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(51, 20)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Text = "(S1)"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Teal
        Me.TextBox3.Location = New System.Drawing.Point(288, 124)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(51, 20)
        Me.TextBox3.TabIndex = 0
        Me.TextBox3.Text = "(S2)"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnAide
        '
        Me.BtnAide.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnAide.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAide.ForeColor = System.Drawing.Color.Olive
        Me.BtnAide.Location = New System.Drawing.Point(404, 12)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(39, 28)
        Me.BtnAide.TabIndex = 5
        Me.BtnAide.Text = "?"
        Me.BtnAide.UseVisualStyleBackColor = False
        '
        'C1SystemeEquation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 491)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Demonstration)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.S2)
        Me.Controls.Add(Me.DistBM)
        Me.Controls.Add(Me.DistBN)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.S1)
        Me.Controls.Add(Me.Ordre)
        Me.Controls.Add(Me.Hauteur)
        Me.Controls.Add(Me.DistAC)
        Me.Controls.Add(Me.DistMN)
        Me.Controls.Add(Me.Masquer3)
        Me.Controls.Add(Me.TypeTriangle)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.RaterPerimetre)
        Me.Controls.Add(Me.RaterSurface)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.masquer1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Reponse2Ok)
        Me.Controls.Add(Me.Reponse2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TriangleRectangle)
        Me.Controls.Add(Me.TriangleEquilateral)
        Me.Controls.Add(Me.TriangleIsocele)
        Me.Controls.Add(Me.TriangleQuelconque)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Enoncer)
        Me.Controls.Add(Me.Question)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.BtnOperation)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.ReponseOk)
        Me.Controls.Add(Me.Tampon2Ok)
        Me.Controls.Add(Me.Solution)
        Me.Controls.Add(Me.Tampon1Ok)
        Me.Controls.Add(Me.Haut)
        Me.Controls.Add(Me.Lon3)
        Me.Controls.Add(Me.Lon2)
        Me.Controls.Add(Me.Lon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 530)
        Me.MinimumSize = New System.Drawing.Size(900, 530)
        Me.Name = "C1SystemeEquation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Système d'équations"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleRectangle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleQuelconque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleIsocele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleEquilateral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
