<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C1TriangleRectangleTrigo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C1TriangleRectangleTrigo))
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
        Me.DistAB = New System.Windows.Forms.TextBox()
        Me.DistAC = New System.Windows.Forms.TextBox()
        Me.Enoncer = New System.Windows.Forms.Label()
        Me.masquer1 = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.RaterSurface = New System.Windows.Forms.Label()
        Me.RaterPerimetre = New System.Windows.Forms.Label()
        Me.TypeTriangle = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DistBC = New System.Windows.Forms.TextBox()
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
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleRectangle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleQuelconque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleIsocele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleEquilateral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lon1
        '
        Me.Lon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lon1.Enabled = False
        Me.Lon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lon1.ForeColor = System.Drawing.Color.Teal
        Me.Lon1.Location = New System.Drawing.Point(132, 400)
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
        Me.Lon2.Location = New System.Drawing.Point(166, 405)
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
        Me.ReponseOk.Location = New System.Drawing.Point(608, 194)
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.ReadOnly = True
        Me.ReponseOk.Size = New System.Drawing.Size(165, 23)
        Me.ReponseOk.TabIndex = 4
        Me.ReponseOk.Text = "reponseOk"
        Me.ReponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(608, 331)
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
        Me.BtnOperation.Location = New System.Drawing.Point(738, 333)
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
        Me.Reponse.Location = New System.Drawing.Point(594, 81)
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(165, 22)
        Me.Reponse.TabIndex = 7
        Me.Reponse.Text = "reponse"
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Question
        '
        Me.Question.AutoSize = True
        Me.Question.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Question.ForeColor = System.Drawing.Color.Teal
        Me.Question.Location = New System.Drawing.Point(441, 79)
        Me.Question.Name = "Question"
        Me.Question.Size = New System.Drawing.Size(112, 24)
        Me.Question.TabIndex = 8
        Me.Question.Text = "Ta réponse:"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(656, 267)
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
        Me.TexteTrouver.Location = New System.Drawing.Point(652, 267)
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
        Me.Chrono.Location = New System.Drawing.Point(813, 36)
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
        Me.TempsFini.Location = New System.Drawing.Point(629, 267)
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
        Me.Label1.Location = New System.Drawing.Point(74, 404)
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
        Me.Label2.Location = New System.Drawing.Point(72, 337)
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
        Me.Label6.Location = New System.Drawing.Point(441, 195)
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
        Me.Reponse2Ok.Location = New System.Drawing.Point(29, 417)
        Me.Reponse2Ok.Name = "Reponse2Ok"
        Me.Reponse2Ok.ReadOnly = True
        Me.Reponse2Ok.Size = New System.Drawing.Size(325, 23)
        Me.Reponse2Ok.TabIndex = 4
        Me.Reponse2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse2
        '
        Me.Reponse2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2.Location = New System.Drawing.Point(252, 400)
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
        Me.Label7.Location = New System.Drawing.Point(83, 417)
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
        Me.Label8.Location = New System.Drawing.Point(83, 410)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(222, 22)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "A = (Base x Hauteur)/2 : "
        '
        'DistAB
        '
        Me.DistAB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistAB.Enabled = False
        Me.DistAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistAB.ForeColor = System.Drawing.Color.Teal
        Me.DistAB.Location = New System.Drawing.Point(41, 177)
        Me.DistAB.Name = "DistAB"
        Me.DistAB.ReadOnly = True
        Me.DistAB.Size = New System.Drawing.Size(77, 23)
        Me.DistAB.TabIndex = 0
        Me.DistAB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DistAC
        '
        Me.DistAC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistAC.Enabled = False
        Me.DistAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistAC.ForeColor = System.Drawing.Color.Teal
        Me.DistAC.Location = New System.Drawing.Point(132, 296)
        Me.DistAC.Name = "DistAC"
        Me.DistAC.ReadOnly = True
        Me.DistAC.Size = New System.Drawing.Size(87, 23)
        Me.DistAC.TabIndex = 0
        Me.DistAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Enoncer
        '
        Me.Enoncer.AutoSize = True
        Me.Enoncer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enoncer.ForeColor = System.Drawing.Color.Blue
        Me.Enoncer.Location = New System.Drawing.Point(454, 36)
        Me.Enoncer.Name = "Enoncer"
        Me.Enoncer.Size = New System.Drawing.Size(91, 25)
        Me.Enoncer.TabIndex = 8
        Me.Enoncer.Text = "Enoncé"
        '
        'masquer1
        '
        Me.masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer1.Enabled = False
        Me.masquer1.Location = New System.Drawing.Point(344, 410)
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
        Me.Masquer2.Location = New System.Drawing.Point(808, 397)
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
        Me.RaterSurface.Location = New System.Drawing.Point(629, 267)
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
        Me.RaterPerimetre.Location = New System.Drawing.Point(629, 267)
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
        Me.TypeTriangle.Size = New System.Drawing.Size(273, 28)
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
        'DistBC
        '
        Me.DistBC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistBC.Enabled = False
        Me.DistBC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistBC.ForeColor = System.Drawing.Color.Teal
        Me.DistBC.Location = New System.Drawing.Point(189, 177)
        Me.DistBC.Name = "DistBC"
        Me.DistBC.ReadOnly = True
        Me.DistBC.Size = New System.Drawing.Size(92, 23)
        Me.DistBC.TabIndex = 0
        Me.DistBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hauteur
        '
        Me.Hauteur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Hauteur.Enabled = False
        Me.Hauteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hauteur.ForeColor = System.Drawing.Color.Teal
        Me.Hauteur.Location = New System.Drawing.Point(41, 405)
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
        Me.ImageRater.Location = New System.Drawing.Point(446, 230)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(446, 230)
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
        Me.Lon3.Location = New System.Drawing.Point(55, 391)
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
        Me.Haut.Location = New System.Drawing.Point(189, 403)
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
        Me.Masquer3.Location = New System.Drawing.Point(559, 397)
        Me.Masquer3.Multiline = True
        Me.Masquer3.Name = "Masquer3"
        Me.Masquer3.Size = New System.Drawing.Size(55, 37)
        Me.Masquer3.TabIndex = 17
        Me.Masquer3.Visible = False
        '
        'TriangleRectangle
        '
        Me.TriangleRectangle.Image = CType(resources.GetObject("TriangleRectangle.Image"), System.Drawing.Image)
        Me.TriangleRectangle.Location = New System.Drawing.Point(12, 57)
        Me.TriangleRectangle.Name = "TriangleRectangle"
        Me.TriangleRectangle.Size = New System.Drawing.Size(366, 307)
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
        Me.Tampon1Ok.Location = New System.Drawing.Point(779, 81)
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.ReadOnly = True
        Me.Tampon1Ok.Size = New System.Drawing.Size(93, 23)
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
        Me.Tampon2Ok.Location = New System.Drawing.Point(223, 388)
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.ReadOnly = True
        Me.Tampon2Ok.Size = New System.Drawing.Size(71, 23)
        Me.Tampon2Ok.TabIndex = 1
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TriangleQuelconque
        '
        Me.TriangleQuelconque.Image = CType(resources.GetObject("TriangleQuelconque.Image"), System.Drawing.Image)
        Me.TriangleQuelconque.Location = New System.Drawing.Point(252, 391)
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
        Me.TriangleIsocele.Location = New System.Drawing.Point(251, 389)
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
        Me.TriangleEquilateral.Location = New System.Drawing.Point(251, 391)
        Me.TriangleEquilateral.Name = "TriangleEquilateral"
        Me.TriangleEquilateral.Size = New System.Drawing.Size(74, 52)
        Me.TriangleEquilateral.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleEquilateral.TabIndex = 10
        Me.TriangleEquilateral.TabStop = False
        Me.TriangleEquilateral.Visible = False
        '
        'Image1
        '
        Me.Image1.Location = New System.Drawing.Point(473, 122)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(255, 23)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Image1.TabIndex = 10
        Me.Image1.TabStop = False
        Me.Image1.Visible = False
        '
        'Image2
        '
        Me.Image2.Location = New System.Drawing.Point(633, 230)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(71, 34)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Image2.TabIndex = 10
        Me.Image2.TabStop = False
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(797, 128)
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
        Me.Ordre.Location = New System.Drawing.Point(808, 195)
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
        Me.Demonstration.Location = New System.Drawing.Point(663, 120)
        Me.Demonstration.Name = "Demonstration"
        Me.Demonstration.Size = New System.Drawing.Size(144, 24)
        Me.Demonstration.TabIndex = 8
        Me.Demonstration.Text = "Démonstration"
        Me.Demonstration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Demonstration.Visible = False
        '
        'C1TriangleRectangleTrigo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 376)
        Me.Controls.Add(Me.Demonstration)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.DistBC)
        Me.Controls.Add(Me.Ordre)
        Me.Controls.Add(Me.Hauteur)
        Me.Controls.Add(Me.DistAC)
        Me.Controls.Add(Me.DistAB)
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
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.ReponseOk)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Tampon2Ok)
        Me.Controls.Add(Me.Tampon1Ok)
        Me.Controls.Add(Me.Haut)
        Me.Controls.Add(Me.Lon3)
        Me.Controls.Add(Me.Lon2)
        Me.Controls.Add(Me.Lon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 415)
        Me.MinimumSize = New System.Drawing.Size(900, 415)
        Me.Name = "C1TriangleRectangleTrigo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Triangle Rectangle Trigonométrie"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleRectangle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleQuelconque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleIsocele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleEquilateral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lon1 As System.Windows.Forms.TextBox
    Friend WithEvents Lon2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Question As System.Windows.Forms.Label
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DistAB As System.Windows.Forms.TextBox
    Friend WithEvents DistAC As System.Windows.Forms.TextBox
    Friend WithEvents Enoncer As System.Windows.Forms.Label
    Friend WithEvents masquer1 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents RaterSurface As System.Windows.Forms.Label
    Friend WithEvents RaterPerimetre As System.Windows.Forms.Label
    Friend WithEvents TypeTriangle As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DistBC As System.Windows.Forms.TextBox
    Friend WithEvents Hauteur As System.Windows.Forms.TextBox
    Friend WithEvents Lon3 As System.Windows.Forms.TextBox
    Friend WithEvents Haut As System.Windows.Forms.TextBox
    Friend WithEvents Masquer3 As System.Windows.Forms.TextBox
    Friend WithEvents TriangleRectangle As System.Windows.Forms.PictureBox
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TriangleQuelconque As System.Windows.Forms.PictureBox
    Friend WithEvents TriangleIsocele As System.Windows.Forms.PictureBox
    Friend WithEvents TriangleEquilateral As System.Windows.Forms.PictureBox
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents Image2 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Ordre As System.Windows.Forms.TextBox
    Friend WithEvents Demonstration As System.Windows.Forms.Label
End Class
