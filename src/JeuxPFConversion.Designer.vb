<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxPFConversion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxPFConversion))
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
        Me.Conver1 = New System.Windows.Forms.TextBox()
        Me.Conversion = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Distance = New System.Windows.Forms.PictureBox()
        Me.Masquer1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.VConver1 = New System.Windows.Forms.TextBox()
        Me.Nbre1 = New System.Windows.Forms.TextBox()
        Me.Nbre2 = New System.Windows.Forms.TextBox()
        Me.Nbre3 = New System.Windows.Forms.TextBox()
        Me.Nbre4 = New System.Windows.Forms.TextBox()
        Me.Nbre5 = New System.Windows.Forms.TextBox()
        Me.Nbre6 = New System.Windows.Forms.TextBox()
        Me.Nbre7 = New System.Windows.Forms.TextBox()
        Me.TamponOk = New System.Windows.Forms.TextBox()
        Me.Poids = New System.Windows.Forms.PictureBox()
        Me.Capacite = New System.Windows.Forms.PictureBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Distance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Poids, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Capacite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReponseOk
        '
        Me.ReponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk.Enabled = False
        Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseOk.Location = New System.Drawing.Point(607, 195)
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.ReadOnly = True
        Me.ReponseOk.Size = New System.Drawing.Size(265, 31)
        Me.ReponseOk.TabIndex = 4
        Me.ReponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(449, 401)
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
        Me.BtnOperation.Location = New System.Drawing.Point(32, 401)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(134, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Opération"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'Reponse
        '
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(153, 195)
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(278, 31)
        Me.Reponse.TabIndex = 7
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Teal
        Me.Label3.Location = New System.Drawing.Point(445, 201)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Ma réponse :"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(242, 300)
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
        Me.TexteTrouver.Location = New System.Drawing.Point(238, 300)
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
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(792, 10)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 31)
        Me.Chrono.TabIndex = 1
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(215, 300)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'Conver1
        '
        Me.Conver1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Conver1.Enabled = False
        Me.Conver1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conver1.ForeColor = System.Drawing.Color.Teal
        Me.Conver1.Location = New System.Drawing.Point(471, 13)
        Me.Conver1.Name = "Conver1"
        Me.Conver1.ReadOnly = True
        Me.Conver1.Size = New System.Drawing.Size(98, 31)
        Me.Conver1.TabIndex = 0
        Me.Conver1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Conversion
        '
        Me.Conversion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conversion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Conversion.FormattingEnabled = True
        Me.Conversion.Location = New System.Drawing.Point(124, 10)
        Me.Conversion.Name = "Conversion"
        Me.Conversion.Size = New System.Drawing.Size(153, 28)
        Me.Conversion.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(6, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Unités :"
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(32, 263)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(32, 263)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
        '
        'Distance
        '
        Me.Distance.Image = CType(resources.GetObject("Distance.Image"), System.Drawing.Image)
        Me.Distance.Location = New System.Drawing.Point(15, 61)
        Me.Distance.Name = "Distance"
        Me.Distance.Size = New System.Drawing.Size(577, 116)
        Me.Distance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Distance.TabIndex = 10
        Me.Distance.TabStop = False
        '
        'Masquer1
        '
        Me.Masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer1.Enabled = False
        Me.Masquer1.Location = New System.Drawing.Point(10, 50)
        Me.Masquer1.Multiline = True
        Me.Masquer1.Name = "Masquer1"
        Me.Masquer1.Size = New System.Drawing.Size(862, 131)
        Me.Masquer1.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(3, 198)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 25)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Ta réponse :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(338, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 25)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Convertir :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Location = New System.Drawing.Point(576, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 25)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "en "
        '
        'VConver1
        '
        Me.VConver1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VConver1.Enabled = False
        Me.VConver1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VConver1.ForeColor = System.Drawing.Color.Teal
        Me.VConver1.Location = New System.Drawing.Point(621, 12)
        Me.VConver1.Name = "VConver1"
        Me.VConver1.ReadOnly = True
        Me.VConver1.Size = New System.Drawing.Size(92, 31)
        Me.VConver1.TabIndex = 0
        Me.VConver1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre1
        '
        Me.Nbre1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre1.Location = New System.Drawing.Point(22, 128)
        Me.Nbre1.Name = "Nbre1"
        Me.Nbre1.Size = New System.Drawing.Size(69, 31)
        Me.Nbre1.TabIndex = 7
        Me.Nbre1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre2
        '
        Me.Nbre2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre2.Location = New System.Drawing.Point(105, 128)
        Me.Nbre2.Name = "Nbre2"
        Me.Nbre2.Size = New System.Drawing.Size(69, 31)
        Me.Nbre2.TabIndex = 7
        Me.Nbre2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre3
        '
        Me.Nbre3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre3.Location = New System.Drawing.Point(186, 128)
        Me.Nbre3.Name = "Nbre3"
        Me.Nbre3.Size = New System.Drawing.Size(69, 31)
        Me.Nbre3.TabIndex = 7
        Me.Nbre3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre4
        '
        Me.Nbre4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre4.Location = New System.Drawing.Point(270, 128)
        Me.Nbre4.Name = "Nbre4"
        Me.Nbre4.Size = New System.Drawing.Size(69, 31)
        Me.Nbre4.TabIndex = 7
        Me.Nbre4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre5
        '
        Me.Nbre5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre5.Location = New System.Drawing.Point(350, 129)
        Me.Nbre5.Name = "Nbre5"
        Me.Nbre5.Size = New System.Drawing.Size(69, 31)
        Me.Nbre5.TabIndex = 7
        Me.Nbre5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre6
        '
        Me.Nbre6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre6.Location = New System.Drawing.Point(435, 129)
        Me.Nbre6.Name = "Nbre6"
        Me.Nbre6.Size = New System.Drawing.Size(69, 31)
        Me.Nbre6.TabIndex = 7
        Me.Nbre6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre7
        '
        Me.Nbre7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre7.Location = New System.Drawing.Point(516, 129)
        Me.Nbre7.Name = "Nbre7"
        Me.Nbre7.Size = New System.Drawing.Size(69, 31)
        Me.Nbre7.TabIndex = 7
        Me.Nbre7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TamponOk
        '
        Me.TamponOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponOk.Enabled = False
        Me.TamponOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TamponOk.Location = New System.Drawing.Point(449, 250)
        Me.TamponOk.Name = "TamponOk"
        Me.TamponOk.ReadOnly = True
        Me.TamponOk.Size = New System.Drawing.Size(136, 23)
        Me.TamponOk.TabIndex = 4
        Me.TamponOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Poids
        '
        Me.Poids.Image = CType(resources.GetObject("Poids.Image"), System.Drawing.Image)
        Me.Poids.Location = New System.Drawing.Point(15, 61)
        Me.Poids.Name = "Poids"
        Me.Poids.Size = New System.Drawing.Size(577, 116)
        Me.Poids.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Poids.TabIndex = 10
        Me.Poids.TabStop = False
        '
        'Capacite
        '
        Me.Capacite.Image = CType(resources.GetObject("Capacite.Image"), System.Drawing.Image)
        Me.Capacite.Location = New System.Drawing.Point(15, 61)
        Me.Capacite.Name = "Capacite"
        Me.Capacite.Size = New System.Drawing.Size(577, 116)
        Me.Capacite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Capacite.TabIndex = 10
        Me.Capacite.TabStop = False
        '
        'JeuxPFConversion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 446)
        Me.Controls.Add(Me.Masquer1)
        Me.Controls.Add(Me.Nbre7)
        Me.Controls.Add(Me.Nbre6)
        Me.Controls.Add(Me.Nbre5)
        Me.Controls.Add(Me.Nbre4)
        Me.Controls.Add(Me.Nbre3)
        Me.Controls.Add(Me.Nbre2)
        Me.Controls.Add(Me.Nbre1)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.Conversion)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.VConver1)
        Me.Controls.Add(Me.Conver1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Capacite)
        Me.Controls.Add(Me.Poids)
        Me.Controls.Add(Me.Distance)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnOperation)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.TamponOk)
        Me.Controls.Add(Me.ReponseOk)
        Me.Controls.Add(Me.Chrono)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 485)
        Me.MinimumSize = New System.Drawing.Size(900, 485)
        Me.Name = "JeuxPFConversion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Conversions"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Distance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Poids, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Capacite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents Conver1 As System.Windows.Forms.TextBox
    Friend WithEvents Conversion As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Distance As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents VConver1 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre2 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre3 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre4 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre5 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre6 As System.Windows.Forms.TextBox
    Friend WithEvents Nbre7 As System.Windows.Forms.TextBox
    Friend WithEvents TamponOk As System.Windows.Forms.TextBox
    Friend WithEvents Poids As System.Windows.Forms.PictureBox
    Friend WithEvents Capacite As System.Windows.Forms.PictureBox
End Class
