<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C1RacineCarre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C1RacineCarre))
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.Reponse = New System.Windows.Forms.TextBox()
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
        Me.NbrEntier1 = New System.Windows.Forms.TextBox()
        Me.signe11 = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk11 = New System.Windows.Forms.TextBox()
        Me.ReponseOk1 = New System.Windows.Forms.PictureBox()
        Me.Racine1 = New System.Windows.Forms.PictureBox()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.ReponseOk2 = New System.Windows.Forms.PictureBox()
        Me.ReponseOk22 = New System.Windows.Forms.TextBox()
        Me.signe22 = New System.Windows.Forms.TextBox()
        Me.ReponseOk3 = New System.Windows.Forms.PictureBox()
        Me.ReponseOk33 = New System.Windows.Forms.TextBox()
        Me.signe33 = New System.Windows.Forms.TextBox()
        Me.ReponseOk4 = New System.Windows.Forms.PictureBox()
        Me.ReponseOk44 = New System.Windows.Forms.TextBox()
        Me.ReponseOk5 = New System.Windows.Forms.TextBox()
        Me.Racine2 = New System.Windows.Forms.PictureBox()
        Me.signe44 = New System.Windows.Forms.TextBox()
        Me.NbrEntier2 = New System.Windows.Forms.TextBox()
        Me.NbrEntier3 = New System.Windows.Forms.TextBox()
        Me.Racine3 = New System.Windows.Forms.PictureBox()
        Me.signe5 = New System.Windows.Forms.TextBox()
        Me.signe6 = New System.Windows.Forms.TextBox()
        Me.ReponseOk77 = New System.Windows.Forms.TextBox()
        Me.ReponseOk7 = New System.Windows.Forms.PictureBox()
        Me.signe7 = New System.Windows.Forms.TextBox()
        Me.ReponseOk8 = New System.Windows.Forms.PictureBox()
        Me.ReponseOk88 = New System.Windows.Forms.TextBox()
        Me.ReponseOk9 = New System.Windows.Forms.TextBox()
        Me.signe8 = New System.Windows.Forms.TextBox()
        Me.ReponseOk10 = New System.Windows.Forms.TextBox()
        Me.Signe9 = New System.Windows.Forms.TextBox()
        Me.ReponseOk12 = New System.Windows.Forms.TextBox()
        Me.ReponseOk13 = New System.Windows.Forms.TextBox()
        Me.Reponse2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk6 = New System.Windows.Forms.PictureBox()
        Me.ReponseOk66 = New System.Windows.Forms.TextBox()
        CType(Me.ReponseOk1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Racine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReponseOk2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReponseOk3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReponseOk4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Racine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Racine3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReponseOk7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReponseOk8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReponseOk6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'Reponse
        '
        Me.Reponse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(646, 53)
        Me.Reponse.Multiline = True
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(61, 28)
        Me.Reponse.TabIndex = 7
        Me.Reponse.Text = "0"
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Olive
        Me.Label3.Location = New System.Drawing.Point(490, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Ta réponse :"
        '
        'reduire
        '
        Me.reduire.AutoSize = True
        Me.reduire.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reduire.ForeColor = System.Drawing.Color.Blue
        Me.reduire.Location = New System.Drawing.Point(9, 81)
        Me.reduire.Name = "reduire"
        Me.reduire.Size = New System.Drawing.Size(115, 29)
        Me.reduire.TabIndex = 8
        Me.reduire.Text = "Calcule :"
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
        Me.masquer.Location = New System.Drawing.Point(14, 53)
        Me.masquer.Multiline = True
        Me.masquer.Name = "masquer"
        Me.masquer.Size = New System.Drawing.Size(777, 396)
        Me.masquer.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Script MT Bold", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Olive
        Me.Label2.Location = New System.Drawing.Point(5, 184)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 33)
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
        'NbrEntier1
        '
        Me.NbrEntier1.BackColor = System.Drawing.Color.White
        Me.NbrEntier1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrEntier1.Enabled = False
        Me.NbrEntier1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrEntier1.ForeColor = System.Drawing.Color.Teal
        Me.NbrEntier1.Location = New System.Drawing.Point(180, 68)
        Me.NbrEntier1.Multiline = True
        Me.NbrEntier1.Name = "NbrEntier1"
        Me.NbrEntier1.ReadOnly = True
        Me.NbrEntier1.Size = New System.Drawing.Size(54, 26)
        Me.NbrEntier1.TabIndex = 0
        Me.NbrEntier1.Text = "0"
        Me.NbrEntier1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signe11
        '
        Me.signe11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.signe11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe11.Enabled = False
        Me.signe11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.signe11.Location = New System.Drawing.Point(250, 179)
        Me.signe11.Name = "signe11"
        Me.signe11.ReadOnly = True
        Me.signe11.Size = New System.Drawing.Size(31, 23)
        Me.signe11.TabIndex = 4
        Me.signe11.Text = "="
        Me.signe11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer2
        '
        Me.Masquer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masquer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer2.Location = New System.Drawing.Point(5, 159)
        Me.Masquer2.Multiline = True
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.Size = New System.Drawing.Size(783, 107)
        Me.Masquer2.TabIndex = 12
        '
        'ReponseOk11
        '
        Me.ReponseOk11.BackColor = System.Drawing.Color.White
        Me.ReponseOk11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk11.Enabled = False
        Me.ReponseOk11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk11.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk11.Location = New System.Drawing.Point(185, 178)
        Me.ReponseOk11.Multiline = True
        Me.ReponseOk11.Name = "ReponseOk11"
        Me.ReponseOk11.ReadOnly = True
        Me.ReponseOk11.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk11.TabIndex = 0
        Me.ReponseOk11.Text = "0"
        Me.ReponseOk11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk1
        '
        Me.ReponseOk1.Image = CType(resources.GetObject("ReponseOk1.Image"), System.Drawing.Image)
        Me.ReponseOk1.Location = New System.Drawing.Point(134, 167)
        Me.ReponseOk1.Name = "ReponseOk1"
        Me.ReponseOk1.Size = New System.Drawing.Size(110, 39)
        Me.ReponseOk1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ReponseOk1.TabIndex = 10
        Me.ReponseOk1.TabStop = False
        '
        'Racine1
        '
        Me.Racine1.Image = CType(resources.GetObject("Racine1.Image"), System.Drawing.Image)
        Me.Racine1.Location = New System.Drawing.Point(129, 57)
        Me.Racine1.Name = "Racine1"
        Me.Racine1.Size = New System.Drawing.Size(110, 39)
        Me.Racine1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Racine1.TabIndex = 10
        Me.Racine1.TabStop = False
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(104, 281)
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
        'ReponseOk2
        '
        Me.ReponseOk2.Image = CType(resources.GetObject("ReponseOk2.Image"), System.Drawing.Image)
        Me.ReponseOk2.Location = New System.Drawing.Point(287, 163)
        Me.ReponseOk2.Name = "ReponseOk2"
        Me.ReponseOk2.Size = New System.Drawing.Size(110, 39)
        Me.ReponseOk2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ReponseOk2.TabIndex = 10
        Me.ReponseOk2.TabStop = False
        '
        'ReponseOk22
        '
        Me.ReponseOk22.BackColor = System.Drawing.Color.White
        Me.ReponseOk22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk22.Enabled = False
        Me.ReponseOk22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk22.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk22.Location = New System.Drawing.Point(338, 174)
        Me.ReponseOk22.Multiline = True
        Me.ReponseOk22.Name = "ReponseOk22"
        Me.ReponseOk22.ReadOnly = True
        Me.ReponseOk22.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk22.TabIndex = 0
        Me.ReponseOk22.Text = "0"
        Me.ReponseOk22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signe22
        '
        Me.signe22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.signe22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe22.Enabled = False
        Me.signe22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.signe22.Location = New System.Drawing.Point(404, 174)
        Me.signe22.Name = "signe22"
        Me.signe22.ReadOnly = True
        Me.signe22.Size = New System.Drawing.Size(31, 23)
        Me.signe22.TabIndex = 4
        Me.signe22.Text = "="
        Me.signe22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk3
        '
        Me.ReponseOk3.Image = CType(resources.GetObject("ReponseOk3.Image"), System.Drawing.Image)
        Me.ReponseOk3.Location = New System.Drawing.Point(435, 160)
        Me.ReponseOk3.Name = "ReponseOk3"
        Me.ReponseOk3.Size = New System.Drawing.Size(185, 39)
        Me.ReponseOk3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ReponseOk3.TabIndex = 10
        Me.ReponseOk3.TabStop = False
        '
        'ReponseOk33
        '
        Me.ReponseOk33.BackColor = System.Drawing.Color.White
        Me.ReponseOk33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk33.Enabled = False
        Me.ReponseOk33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk33.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk33.Location = New System.Drawing.Point(519, 171)
        Me.ReponseOk33.Multiline = True
        Me.ReponseOk33.Name = "ReponseOk33"
        Me.ReponseOk33.ReadOnly = True
        Me.ReponseOk33.Size = New System.Drawing.Size(97, 26)
        Me.ReponseOk33.TabIndex = 0
        Me.ReponseOk33.Text = "0"
        Me.ReponseOk33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signe33
        '
        Me.signe33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.signe33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe33.Enabled = False
        Me.signe33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.signe33.Location = New System.Drawing.Point(637, 174)
        Me.signe33.Name = "signe33"
        Me.signe33.ReadOnly = True
        Me.signe33.Size = New System.Drawing.Size(31, 23)
        Me.signe33.TabIndex = 4
        Me.signe33.Text = "="
        Me.signe33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk4
        '
        Me.ReponseOk4.Image = CType(resources.GetObject("ReponseOk4.Image"), System.Drawing.Image)
        Me.ReponseOk4.Location = New System.Drawing.Point(671, 159)
        Me.ReponseOk4.Name = "ReponseOk4"
        Me.ReponseOk4.Size = New System.Drawing.Size(110, 39)
        Me.ReponseOk4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ReponseOk4.TabIndex = 10
        Me.ReponseOk4.TabStop = False
        '
        'ReponseOk44
        '
        Me.ReponseOk44.BackColor = System.Drawing.Color.White
        Me.ReponseOk44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk44.Enabled = False
        Me.ReponseOk44.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk44.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk44.Location = New System.Drawing.Point(722, 168)
        Me.ReponseOk44.Multiline = True
        Me.ReponseOk44.Name = "ReponseOk44"
        Me.ReponseOk44.ReadOnly = True
        Me.ReponseOk44.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk44.TabIndex = 0
        Me.ReponseOk44.Text = "0"
        Me.ReponseOk44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk5
        '
        Me.ReponseOk5.BackColor = System.Drawing.Color.White
        Me.ReponseOk5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk5.Enabled = False
        Me.ReponseOk5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk5.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk5.Location = New System.Drawing.Point(287, 175)
        Me.ReponseOk5.Multiline = True
        Me.ReponseOk5.Name = "ReponseOk5"
        Me.ReponseOk5.ReadOnly = True
        Me.ReponseOk5.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk5.TabIndex = 0
        Me.ReponseOk5.Text = "0"
        Me.ReponseOk5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Racine2
        '
        Me.Racine2.Image = CType(resources.GetObject("Racine2.Image"), System.Drawing.Image)
        Me.Racine2.Location = New System.Drawing.Point(282, 57)
        Me.Racine2.Name = "Racine2"
        Me.Racine2.Size = New System.Drawing.Size(110, 39)
        Me.Racine2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Racine2.TabIndex = 10
        Me.Racine2.TabStop = False
        '
        'signe44
        '
        Me.signe44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.signe44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe44.Enabled = False
        Me.signe44.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.signe44.Location = New System.Drawing.Point(245, 67)
        Me.signe44.Name = "signe44"
        Me.signe44.ReadOnly = True
        Me.signe44.Size = New System.Drawing.Size(31, 23)
        Me.signe44.TabIndex = 4
        Me.signe44.Text = "="
        Me.signe44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbrEntier2
        '
        Me.NbrEntier2.BackColor = System.Drawing.Color.White
        Me.NbrEntier2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrEntier2.Enabled = False
        Me.NbrEntier2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrEntier2.ForeColor = System.Drawing.Color.Teal
        Me.NbrEntier2.Location = New System.Drawing.Point(338, 67)
        Me.NbrEntier2.Multiline = True
        Me.NbrEntier2.Name = "NbrEntier2"
        Me.NbrEntier2.ReadOnly = True
        Me.NbrEntier2.Size = New System.Drawing.Size(54, 26)
        Me.NbrEntier2.TabIndex = 0
        Me.NbrEntier2.Text = "0"
        Me.NbrEntier2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbrEntier3
        '
        Me.NbrEntier3.BackColor = System.Drawing.Color.White
        Me.NbrEntier3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrEntier3.Enabled = False
        Me.NbrEntier3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrEntier3.ForeColor = System.Drawing.Color.Teal
        Me.NbrEntier3.Location = New System.Drawing.Point(180, 108)
        Me.NbrEntier3.Multiline = True
        Me.NbrEntier3.Name = "NbrEntier3"
        Me.NbrEntier3.ReadOnly = True
        Me.NbrEntier3.Size = New System.Drawing.Size(54, 26)
        Me.NbrEntier3.TabIndex = 14
        Me.NbrEntier3.Text = "0"
        Me.NbrEntier3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Racine3
        '
        Me.Racine3.Image = CType(resources.GetObject("Racine3.Image"), System.Drawing.Image)
        Me.Racine3.Location = New System.Drawing.Point(129, 97)
        Me.Racine3.Name = "Racine3"
        Me.Racine3.Size = New System.Drawing.Size(110, 39)
        Me.Racine3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Racine3.TabIndex = 15
        Me.Racine3.TabStop = False
        '
        'signe5
        '
        Me.signe5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.signe5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe5.Enabled = False
        Me.signe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.signe5.Location = New System.Drawing.Point(245, 86)
        Me.signe5.Name = "signe5"
        Me.signe5.ReadOnly = True
        Me.signe5.Size = New System.Drawing.Size(31, 23)
        Me.signe5.TabIndex = 4
        Me.signe5.Text = "="
        Me.signe5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signe6
        '
        Me.signe6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.signe6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe6.Enabled = False
        Me.signe6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.signe6.Location = New System.Drawing.Point(250, 196)
        Me.signe6.Name = "signe6"
        Me.signe6.ReadOnly = True
        Me.signe6.Size = New System.Drawing.Size(31, 23)
        Me.signe6.TabIndex = 4
        Me.signe6.Text = "x"
        Me.signe6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk77
        '
        Me.ReponseOk77.BackColor = System.Drawing.Color.White
        Me.ReponseOk77.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk77.Enabled = False
        Me.ReponseOk77.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk77.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk77.Location = New System.Drawing.Point(338, 214)
        Me.ReponseOk77.Multiline = True
        Me.ReponseOk77.Name = "ReponseOk77"
        Me.ReponseOk77.ReadOnly = True
        Me.ReponseOk77.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk77.TabIndex = 16
        Me.ReponseOk77.Text = "0"
        Me.ReponseOk77.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk7
        '
        Me.ReponseOk7.Image = CType(resources.GetObject("ReponseOk7.Image"), System.Drawing.Image)
        Me.ReponseOk7.Location = New System.Drawing.Point(287, 203)
        Me.ReponseOk7.Name = "ReponseOk7"
        Me.ReponseOk7.Size = New System.Drawing.Size(110, 39)
        Me.ReponseOk7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ReponseOk7.TabIndex = 17
        Me.ReponseOk7.TabStop = False
        '
        'signe7
        '
        Me.signe7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.signe7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe7.Enabled = False
        Me.signe7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.signe7.Location = New System.Drawing.Point(403, 194)
        Me.signe7.Name = "signe7"
        Me.signe7.ReadOnly = True
        Me.signe7.Size = New System.Drawing.Size(31, 23)
        Me.signe7.TabIndex = 4
        Me.signe7.Text = "="
        Me.signe7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk8
        '
        Me.ReponseOk8.Image = CType(resources.GetObject("ReponseOk8.Image"), System.Drawing.Image)
        Me.ReponseOk8.Location = New System.Drawing.Point(472, 200)
        Me.ReponseOk8.Name = "ReponseOk8"
        Me.ReponseOk8.Size = New System.Drawing.Size(110, 39)
        Me.ReponseOk8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ReponseOk8.TabIndex = 17
        Me.ReponseOk8.TabStop = False
        '
        'ReponseOk88
        '
        Me.ReponseOk88.BackColor = System.Drawing.Color.White
        Me.ReponseOk88.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk88.Enabled = False
        Me.ReponseOk88.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk88.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk88.Location = New System.Drawing.Point(522, 210)
        Me.ReponseOk88.Multiline = True
        Me.ReponseOk88.Name = "ReponseOk88"
        Me.ReponseOk88.ReadOnly = True
        Me.ReponseOk88.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk88.TabIndex = 16
        Me.ReponseOk88.Text = "0"
        Me.ReponseOk88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk9
        '
        Me.ReponseOk9.BackColor = System.Drawing.Color.White
        Me.ReponseOk9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk9.Enabled = False
        Me.ReponseOk9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk9.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk9.Location = New System.Drawing.Point(703, 199)
        Me.ReponseOk9.Multiline = True
        Me.ReponseOk9.Name = "ReponseOk9"
        Me.ReponseOk9.ReadOnly = True
        Me.ReponseOk9.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk9.TabIndex = 16
        Me.ReponseOk9.Text = "0"
        Me.ReponseOk9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signe8
        '
        Me.signe8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.signe8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe8.Enabled = False
        Me.signe8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.signe8.Location = New System.Drawing.Point(637, 194)
        Me.signe8.Name = "signe8"
        Me.signe8.ReadOnly = True
        Me.signe8.Size = New System.Drawing.Size(31, 23)
        Me.signe8.TabIndex = 4
        Me.signe8.Text = "="
        Me.signe8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk10
        '
        Me.ReponseOk10.BackColor = System.Drawing.Color.White
        Me.ReponseOk10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk10.Enabled = False
        Me.ReponseOk10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk10.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk10.Location = New System.Drawing.Point(437, 171)
        Me.ReponseOk10.Multiline = True
        Me.ReponseOk10.Name = "ReponseOk10"
        Me.ReponseOk10.ReadOnly = True
        Me.ReponseOk10.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk10.TabIndex = 0
        Me.ReponseOk10.Text = "0"
        Me.ReponseOk10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Signe9
        '
        Me.Signe9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Signe9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Signe9.Enabled = False
        Me.Signe9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Signe9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Signe9.Location = New System.Drawing.Point(352, 177)
        Me.Signe9.Name = "Signe9"
        Me.Signe9.ReadOnly = True
        Me.Signe9.Size = New System.Drawing.Size(31, 23)
        Me.Signe9.TabIndex = 4
        Me.Signe9.Text = "="
        Me.Signe9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk12
        '
        Me.ReponseOk12.BackColor = System.Drawing.Color.White
        Me.ReponseOk12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk12.Enabled = False
        Me.ReponseOk12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk12.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk12.Location = New System.Drawing.Point(398, 172)
        Me.ReponseOk12.Multiline = True
        Me.ReponseOk12.Name = "ReponseOk12"
        Me.ReponseOk12.ReadOnly = True
        Me.ReponseOk12.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk12.TabIndex = 0
        Me.ReponseOk12.Text = "0"
        Me.ReponseOk12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk13
        '
        Me.ReponseOk13.BackColor = System.Drawing.Color.White
        Me.ReponseOk13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk13.Enabled = False
        Me.ReponseOk13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk13.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk13.Location = New System.Drawing.Point(671, 170)
        Me.ReponseOk13.Multiline = True
        Me.ReponseOk13.Name = "ReponseOk13"
        Me.ReponseOk13.ReadOnly = True
        Me.ReponseOk13.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk13.TabIndex = 0
        Me.ReponseOk13.Text = "0"
        Me.ReponseOk13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse2
        '
        Me.Reponse2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Reponse2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2.Location = New System.Drawing.Point(646, 82)
        Me.Reponse2.Multiline = True
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(61, 28)
        Me.Reponse2.TabIndex = 7
        Me.Reponse2.Text = "0"
        Me.Reponse2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk6
        '
        Me.ReponseOk6.Image = CType(resources.GetObject("ReponseOk6.Image"), System.Drawing.Image)
        Me.ReponseOk6.Location = New System.Drawing.Point(134, 207)
        Me.ReponseOk6.Name = "ReponseOk6"
        Me.ReponseOk6.Size = New System.Drawing.Size(110, 39)
        Me.ReponseOk6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ReponseOk6.TabIndex = 10
        Me.ReponseOk6.TabStop = False
        '
        'ReponseOk66
        '
        Me.ReponseOk66.BackColor = System.Drawing.Color.White
        Me.ReponseOk66.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk66.Enabled = False
        Me.ReponseOk66.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk66.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk66.Location = New System.Drawing.Point(185, 218)
        Me.ReponseOk66.Multiline = True
        Me.ReponseOk66.Name = "ReponseOk66"
        Me.ReponseOk66.ReadOnly = True
        Me.ReponseOk66.Size = New System.Drawing.Size(54, 26)
        Me.ReponseOk66.TabIndex = 0
        Me.ReponseOk66.Text = "0"
        Me.ReponseOk66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'C1RacineCarre
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(794, 461)
        Me.Controls.Add(Me.masquer)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.Reponse2)
        Me.Controls.Add(Me.ReponseOk13)
        Me.Controls.Add(Me.ReponseOk12)
        Me.Controls.Add(Me.Signe9)
        Me.Controls.Add(Me.ReponseOk10)
        Me.Controls.Add(Me.signe8)
        Me.Controls.Add(Me.ReponseOk9)
        Me.Controls.Add(Me.ReponseOk88)
        Me.Controls.Add(Me.ReponseOk8)
        Me.Controls.Add(Me.signe7)
        Me.Controls.Add(Me.ReponseOk77)
        Me.Controls.Add(Me.ReponseOk7)
        Me.Controls.Add(Me.signe6)
        Me.Controls.Add(Me.ReponseOk66)
        Me.Controls.Add(Me.ReponseOk6)
        Me.Controls.Add(Me.signe5)
        Me.Controls.Add(Me.NbrEntier3)
        Me.Controls.Add(Me.Racine3)
        Me.Controls.Add(Me.NbrEntier2)
        Me.Controls.Add(Me.signe44)
        Me.Controls.Add(Me.Racine2)
        Me.Controls.Add(Me.ReponseOk5)
        Me.Controls.Add(Me.ReponseOk44)
        Me.Controls.Add(Me.ReponseOk4)
        Me.Controls.Add(Me.signe33)
        Me.Controls.Add(Me.ReponseOk33)
        Me.Controls.Add(Me.ReponseOk3)
        Me.Controls.Add(Me.signe22)
        Me.Controls.Add(Me.ReponseOk22)
        Me.Controls.Add(Me.ReponseOk2)
        Me.Controls.Add(Me.ReponseOk11)
        Me.Controls.Add(Me.ReponseOk1)
        Me.Controls.Add(Me.NbrEntier1)
        Me.Controls.Add(Me.Racine1)
        Me.Controls.Add(Me.signe11)
        Me.Controls.Add(Me.choix)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.reduire)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Reponse)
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
        Me.Name = "C1RacineCarre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Racine Carrée"
        CType(Me.ReponseOk1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Racine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReponseOk2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReponseOk3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReponseOk4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Racine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Racine3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReponseOk7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReponseOk8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReponseOk6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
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
    Friend WithEvents NbrEntier1 As System.Windows.Forms.TextBox
    Friend WithEvents signe11 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents Racine1 As System.Windows.Forms.PictureBox
    Friend WithEvents ReponseOk1 As System.Windows.Forms.PictureBox
    Friend WithEvents ReponseOk11 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk2 As System.Windows.Forms.PictureBox
    Friend WithEvents ReponseOk22 As System.Windows.Forms.TextBox
    Friend WithEvents signe22 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk3 As System.Windows.Forms.PictureBox
    Friend WithEvents ReponseOk33 As System.Windows.Forms.TextBox
    Friend WithEvents signe33 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk4 As System.Windows.Forms.PictureBox
    Friend WithEvents ReponseOk44 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk5 As System.Windows.Forms.TextBox
    Friend WithEvents Racine2 As System.Windows.Forms.PictureBox
    Friend WithEvents signe44 As System.Windows.Forms.TextBox
    Friend WithEvents NbrEntier2 As System.Windows.Forms.TextBox
    Friend WithEvents NbrEntier3 As System.Windows.Forms.TextBox
    Friend WithEvents Racine3 As System.Windows.Forms.PictureBox
    Friend WithEvents signe5 As System.Windows.Forms.TextBox
    Friend WithEvents signe6 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk77 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk7 As System.Windows.Forms.PictureBox
    Friend WithEvents signe7 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk8 As System.Windows.Forms.PictureBox
    Friend WithEvents ReponseOk88 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk9 As System.Windows.Forms.TextBox
    Friend WithEvents signe8 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk10 As System.Windows.Forms.TextBox
    Friend WithEvents Signe9 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk12 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk13 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk6 As System.Windows.Forms.PictureBox
    Friend WithEvents ReponseOk66 As System.Windows.Forms.TextBox
End Class
