<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxPFTriangle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxPFTriangle))
        Me.Lon1 = New System.Windows.Forms.TextBox()
        Me.Lon2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk = New System.Windows.Forms.TextBox()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Reponse2Ok = New System.Windows.Forms.TextBox()
        Me.Reponse2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Longueur1 = New System.Windows.Forms.TextBox()
        Me.Longueur2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.masquer1 = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.RaterSurface = New System.Windows.Forms.Label()
        Me.RaterPerimetre = New System.Windows.Forms.Label()
        Me.TypeTriangle = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Longueur3 = New System.Windows.Forms.TextBox()
        Me.Hauteur = New System.Windows.Forms.TextBox()
        Me.TriangleQuelconque = New System.Windows.Forms.PictureBox()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Lon3 = New System.Windows.Forms.TextBox()
        Me.Haut = New System.Windows.Forms.TextBox()
        Me.Masquer3 = New System.Windows.Forms.TextBox()
        Me.TriangleIsocele = New System.Windows.Forms.PictureBox()
        Me.TriangleEquilateral = New System.Windows.Forms.PictureBox()
        Me.TriangleRectangle = New System.Windows.Forms.PictureBox()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        CType(Me.TriangleQuelconque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleIsocele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleEquilateral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TriangleRectangle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lon1
        '
        Me.Lon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lon1.Enabled = False
        Me.Lon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lon1.ForeColor = System.Drawing.Color.Teal
        Me.Lon1.Location = New System.Drawing.Point(445, 59)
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
        Me.Lon2.Location = New System.Drawing.Point(516, 59)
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
        Me.ReponseOk.Location = New System.Drawing.Point(530, 142)
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.ReadOnly = True
        Me.ReponseOk.Size = New System.Drawing.Size(345, 23)
        Me.ReponseOk.TabIndex = 4
        Me.ReponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(641, 408)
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
        Me.BtnOperation.Location = New System.Drawing.Point(72, 410)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(134, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Opération"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'Reponse
        '
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(608, 105)
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(108, 22)
        Me.Reponse.TabIndex = 7
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Teal
        Me.Label3.Location = New System.Drawing.Point(405, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(195, 24)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Quel est le périmètre :"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(608, 344)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(191, 24)
        Me.TexteRater.TabIndex = 8
        Me.TexteRater.Text = "Lina, tu as fait fort !!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(604, 344)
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
        Me.Chrono.Location = New System.Drawing.Point(824, 60)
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
        Me.TempsFini.Location = New System.Drawing.Point(581, 344)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Olive
        Me.Label5.Location = New System.Drawing.Point(8, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(299, 25)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Voici un champ triangulaire"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(328, 58)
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
        Me.Label2.Location = New System.Drawing.Point(666, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Hauteur"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Magenta
        Me.Label6.Location = New System.Drawing.Point(326, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(198, 22)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "P = somme des côtés :"
        '
        'Reponse2Ok
        '
        Me.Reponse2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2Ok.Enabled = False
        Me.Reponse2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2Ok.Location = New System.Drawing.Point(547, 246)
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
        Me.Reponse2.Location = New System.Drawing.Point(610, 209)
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
        Me.Label7.Location = New System.Drawing.Point(405, 207)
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
        Me.Label8.Location = New System.Drawing.Point(323, 243)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(222, 22)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "A = (Base x Hauteur)/2 : "
        '
        'Longueur1
        '
        Me.Longueur1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Longueur1.Enabled = False
        Me.Longueur1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Longueur1.ForeColor = System.Drawing.Color.Teal
        Me.Longueur1.Location = New System.Drawing.Point(25, 176)
        Me.Longueur1.Name = "Longueur1"
        Me.Longueur1.ReadOnly = True
        Me.Longueur1.Size = New System.Drawing.Size(66, 23)
        Me.Longueur1.TabIndex = 0
        Me.Longueur1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Longueur2
        '
        Me.Longueur2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Longueur2.Enabled = False
        Me.Longueur2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Longueur2.ForeColor = System.Drawing.Color.Teal
        Me.Longueur2.Location = New System.Drawing.Point(219, 190)
        Me.Longueur2.Name = "Longueur2"
        Me.Longueur2.ReadOnly = True
        Me.Longueur2.Size = New System.Drawing.Size(64, 23)
        Me.Longueur2.TabIndex = 0
        Me.Longueur2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(447, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(388, 25)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Calcul du périmètre et de la surface"
        '
        'masquer1
        '
        Me.masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer1.Enabled = False
        Me.masquer1.Location = New System.Drawing.Point(327, 137)
        Me.masquer1.Multiline = True
        Me.masquer1.Name = "masquer1"
        Me.masquer1.Size = New System.Drawing.Size(548, 42)
        Me.masquer1.TabIndex = 13
        '
        'Masquer2
        '
        Me.Masquer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masquer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer2.Enabled = False
        Me.Masquer2.Location = New System.Drawing.Point(327, 240)
        Me.Masquer2.Multiline = True
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.Size = New System.Drawing.Size(549, 42)
        Me.Masquer2.TabIndex = 13
        '
        'RaterSurface
        '
        Me.RaterSurface.AutoSize = True
        Me.RaterSurface.BackColor = System.Drawing.Color.Magenta
        Me.RaterSurface.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RaterSurface.ForeColor = System.Drawing.Color.White
        Me.RaterSurface.Location = New System.Drawing.Point(581, 344)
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
        Me.RaterPerimetre.Location = New System.Drawing.Point(581, 344)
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
        Me.TypeTriangle.Location = New System.Drawing.Point(124, 57)
        Me.TypeTriangle.Name = "TypeTriangle"
        Me.TypeTriangle.Size = New System.Drawing.Size(153, 28)
        Me.TypeTriangle.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(7, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 24)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Triangle :"
        '
        'Longueur3
        '
        Me.Longueur3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Longueur3.Enabled = False
        Me.Longueur3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Longueur3.ForeColor = System.Drawing.Color.Teal
        Me.Longueur3.Location = New System.Drawing.Point(130, 327)
        Me.Longueur3.Name = "Longueur3"
        Me.Longueur3.ReadOnly = True
        Me.Longueur3.Size = New System.Drawing.Size(64, 23)
        Me.Longueur3.TabIndex = 0
        Me.Longueur3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Hauteur
        '
        Me.Hauteur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Hauteur.Enabled = False
        Me.Hauteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hauteur.ForeColor = System.Drawing.Color.Teal
        Me.Hauteur.Location = New System.Drawing.Point(128, 235)
        Me.Hauteur.Name = "Hauteur"
        Me.Hauteur.ReadOnly = True
        Me.Hauteur.Size = New System.Drawing.Size(64, 23)
        Me.Hauteur.TabIndex = 0
        Me.Hauteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TriangleQuelconque
        '
        Me.TriangleQuelconque.Image = CType(resources.GetObject("TriangleQuelconque.Image"), System.Drawing.Image)
        Me.TriangleQuelconque.Location = New System.Drawing.Point(15, 97)
        Me.TriangleQuelconque.Name = "TriangleQuelconque"
        Me.TriangleQuelconque.Size = New System.Drawing.Size(279, 227)
        Me.TriangleQuelconque.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleQuelconque.TabIndex = 10
        Me.TriangleQuelconque.TabStop = False
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(398, 307)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(398, 307)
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
        Me.Lon3.Location = New System.Drawing.Point(589, 60)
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
        Me.Haut.Location = New System.Drawing.Point(746, 60)
        Me.Haut.Name = "Haut"
        Me.Haut.ReadOnly = True
        Me.Haut.Size = New System.Drawing.Size(71, 23)
        Me.Haut.TabIndex = 1
        Me.Haut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer3
        '
        Me.Masquer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masquer3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer3.Enabled = False
        Me.Masquer3.Location = New System.Drawing.Point(6, 95)
        Me.Masquer3.Multiline = True
        Me.Masquer3.Name = "Masquer3"
        Me.Masquer3.Size = New System.Drawing.Size(317, 261)
        Me.Masquer3.TabIndex = 17
        '
        'TriangleIsocele
        '
        Me.TriangleIsocele.Image = CType(resources.GetObject("TriangleIsocele.Image"), System.Drawing.Image)
        Me.TriangleIsocele.Location = New System.Drawing.Point(14, 95)
        Me.TriangleIsocele.Name = "TriangleIsocele"
        Me.TriangleIsocele.Size = New System.Drawing.Size(279, 227)
        Me.TriangleIsocele.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleIsocele.TabIndex = 10
        Me.TriangleIsocele.TabStop = False
        '
        'TriangleEquilateral
        '
        Me.TriangleEquilateral.Image = CType(resources.GetObject("TriangleEquilateral.Image"), System.Drawing.Image)
        Me.TriangleEquilateral.Location = New System.Drawing.Point(14, 97)
        Me.TriangleEquilateral.Name = "TriangleEquilateral"
        Me.TriangleEquilateral.Size = New System.Drawing.Size(279, 227)
        Me.TriangleEquilateral.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.TriangleEquilateral.TabIndex = 10
        Me.TriangleEquilateral.TabStop = False
        '
        'TriangleRectangle
        '
        Me.TriangleRectangle.Image = CType(resources.GetObject("TriangleRectangle.Image"), System.Drawing.Image)
        Me.TriangleRectangle.Location = New System.Drawing.Point(14, 97)
        Me.TriangleRectangle.Name = "TriangleRectangle"
        Me.TriangleRectangle.Size = New System.Drawing.Size(279, 227)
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
        Me.Tampon1Ok.Location = New System.Drawing.Point(779, 105)
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.ReadOnly = True
        Me.Tampon1Ok.Size = New System.Drawing.Size(71, 23)
        Me.Tampon1Ok.TabIndex = 1
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Enabled = False
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(779, 211)
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.ReadOnly = True
        Me.Tampon2Ok.Size = New System.Drawing.Size(71, 23)
        Me.Tampon2Ok.TabIndex = 1
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'JeuxPFTriangle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 446)
        Me.Controls.Add(Me.Masquer3)
        Me.Controls.Add(Me.TypeTriangle)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.RaterPerimetre)
        Me.Controls.Add(Me.RaterSurface)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.masquer1)
        Me.Controls.Add(Me.Longueur3)
        Me.Controls.Add(Me.Hauteur)
        Me.Controls.Add(Me.Longueur2)
        Me.Controls.Add(Me.Longueur1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Reponse2Ok)
        Me.Controls.Add(Me.Reponse2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TriangleRectangle)
        Me.Controls.Add(Me.TriangleEquilateral)
        Me.Controls.Add(Me.TriangleIsocele)
        Me.Controls.Add(Me.TriangleQuelconque)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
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
        Me.MaximumSize = New System.Drawing.Size(900, 485)
        Me.MinimumSize = New System.Drawing.Size(900, 485)
        Me.Name = "JeuxPFTriangle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Triangles"
        CType(Me.TriangleQuelconque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleIsocele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleEquilateral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TriangleRectangle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lon1 As System.Windows.Forms.TextBox
    Friend WithEvents Lon2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Longueur1 As System.Windows.Forms.TextBox
    Friend WithEvents Longueur2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents masquer1 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents RaterSurface As System.Windows.Forms.Label
    Friend WithEvents RaterPerimetre As System.Windows.Forms.Label
    Friend WithEvents TypeTriangle As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Longueur3 As System.Windows.Forms.TextBox
    Friend WithEvents TriangleQuelconque As System.Windows.Forms.PictureBox
    Friend WithEvents Hauteur As System.Windows.Forms.TextBox
    Friend WithEvents Lon3 As System.Windows.Forms.TextBox
    Friend WithEvents Haut As System.Windows.Forms.TextBox
    Friend WithEvents Masquer3 As System.Windows.Forms.TextBox
    Friend WithEvents TriangleIsocele As System.Windows.Forms.PictureBox
    Friend WithEvents TriangleEquilateral As System.Windows.Forms.PictureBox
    Friend WithEvents TriangleRectangle As System.Windows.Forms.PictureBox
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox

End Class
