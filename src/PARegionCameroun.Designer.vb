<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PARegionCameroun
    Inherits System.Windows.Forms.Form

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

    'Requise par Windows Form Designer :
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PARegionCameroun))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.masquer1 = New System.Windows.Forms.TextBox()
        Me.DepartCamer = New System.Windows.Forms.PictureBox()
        Me.ChkExtremeNord = New System.Windows.Forms.RadioButton()
        Me.ChkNordOuest = New System.Windows.Forms.RadioButton()
        Me.ChkOuest = New System.Windows.Forms.RadioButton()
        Me.ChkAdamaoua = New System.Windows.Forms.RadioButton()
        Me.ChkNord = New System.Windows.Forms.RadioButton()
        Me.ChkSudOuest = New System.Windows.Forms.RadioButton()
        Me.ChkLittoral = New System.Windows.Forms.RadioButton()
        Me.ChkCentre = New System.Windows.Forms.RadioButton()
        Me.ChkEst = New System.Windows.Forms.RadioButton()
        Me.ChkSud = New System.Windows.Forms.RadioButton()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.Tampon1 = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.enonce = New System.Windows.Forms.TextBox()
        Me.DepartCamerCacher = New System.Windows.Forms.PictureBox()
        Me.Info1 = New System.Windows.Forms.TextBox()
        Me.Info2 = New System.Windows.Forms.TextBox()
        Me.Info3 = New System.Windows.Forms.TextBox()
        Me.ImageExtremeNord = New System.Windows.Forms.PictureBox()
        Me.ImageAdamaoua = New System.Windows.Forms.PictureBox()
        Me.ImageCentre = New System.Windows.Forms.PictureBox()
        Me.ImageEst = New System.Windows.Forms.PictureBox()
        Me.ImageLittoral = New System.Windows.Forms.PictureBox()
        Me.ImageNord = New System.Windows.Forms.PictureBox()
        Me.ImageNordOuest = New System.Windows.Forms.PictureBox()
        Me.ImageOuest = New System.Windows.Forms.PictureBox()
        Me.ImageSud = New System.Windows.Forms.PictureBox()
        Me.ImageSudOuest = New System.Windows.Forms.PictureBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        CType(Me.DepartCamer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartCamerCacher, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageExtremeNord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageAdamaoua, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCentre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageEst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageLittoral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageNord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageNordOuest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageOuest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageSud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageSudOuest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Arial Narrow", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(672, 569)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(128, 37)
        Me.BtnSuivant.TabIndex = 16
        Me.BtnSuivant.Text = "Next"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'masquer1
        '
        Me.masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer1.Enabled = False
        Me.masquer1.Location = New System.Drawing.Point(567, 201)
        Me.masquer1.Multiline = True
        Me.masquer1.Name = "masquer1"
        Me.masquer1.ReadOnly = True
        Me.masquer1.Size = New System.Drawing.Size(355, 212)
        Me.masquer1.TabIndex = 17
        '
        'DepartCamer
        '
        Me.DepartCamer.Image = CType(resources.GetObject("DepartCamer.Image"), System.Drawing.Image)
        Me.DepartCamer.Location = New System.Drawing.Point(10, 5)
        Me.DepartCamer.Name = "DepartCamer"
        Me.DepartCamer.Size = New System.Drawing.Size(515, 601)
        Me.DepartCamer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DepartCamer.TabIndex = 9
        Me.DepartCamer.TabStop = False
        '
        'ChkExtremeNord
        '
        Me.ChkExtremeNord.AutoSize = True
        Me.ChkExtremeNord.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChkExtremeNord.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkExtremeNord.Location = New System.Drawing.Point(385, 119)
        Me.ChkExtremeNord.Name = "ChkExtremeNord"
        Me.ChkExtremeNord.Size = New System.Drawing.Size(14, 13)
        Me.ChkExtremeNord.TabIndex = 26
        Me.ChkExtremeNord.UseVisualStyleBackColor = True
        '
        'ChkNordOuest
        '
        Me.ChkNordOuest.AutoSize = True
        Me.ChkNordOuest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNordOuest.Location = New System.Drawing.Point(134, 343)
        Me.ChkNordOuest.Name = "ChkNordOuest"
        Me.ChkNordOuest.Size = New System.Drawing.Size(14, 13)
        Me.ChkNordOuest.TabIndex = 27
        Me.ChkNordOuest.UseVisualStyleBackColor = True
        '
        'ChkOuest
        '
        Me.ChkOuest.AutoSize = True
        Me.ChkOuest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOuest.Location = New System.Drawing.Point(149, 387)
        Me.ChkOuest.Name = "ChkOuest"
        Me.ChkOuest.Size = New System.Drawing.Size(14, 13)
        Me.ChkOuest.TabIndex = 28
        Me.ChkOuest.UseVisualStyleBackColor = True
        '
        'ChkAdamaoua
        '
        Me.ChkAdamaoua.AutoSize = True
        Me.ChkAdamaoua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAdamaoua.Location = New System.Drawing.Point(294, 323)
        Me.ChkAdamaoua.Name = "ChkAdamaoua"
        Me.ChkAdamaoua.Size = New System.Drawing.Size(14, 13)
        Me.ChkAdamaoua.TabIndex = 29
        Me.ChkAdamaoua.UseVisualStyleBackColor = True
        '
        'ChkNord
        '
        Me.ChkNord.AutoSize = True
        Me.ChkNord.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkNord.Location = New System.Drawing.Point(328, 224)
        Me.ChkNord.Name = "ChkNord"
        Me.ChkNord.Size = New System.Drawing.Size(14, 13)
        Me.ChkNord.TabIndex = 30
        Me.ChkNord.UseVisualStyleBackColor = True
        '
        'ChkSudOuest
        '
        Me.ChkSudOuest.AutoSize = True
        Me.ChkSudOuest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSudOuest.Location = New System.Drawing.Point(61, 400)
        Me.ChkSudOuest.Name = "ChkSudOuest"
        Me.ChkSudOuest.Size = New System.Drawing.Size(14, 13)
        Me.ChkSudOuest.TabIndex = 31
        Me.ChkSudOuest.UseVisualStyleBackColor = True
        '
        'ChkLittoral
        '
        Me.ChkLittoral.AutoSize = True
        Me.ChkLittoral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLittoral.Location = New System.Drawing.Point(116, 440)
        Me.ChkLittoral.Name = "ChkLittoral"
        Me.ChkLittoral.Size = New System.Drawing.Size(14, 13)
        Me.ChkLittoral.TabIndex = 40
        Me.ChkLittoral.UseVisualStyleBackColor = True
        '
        'ChkCentre
        '
        Me.ChkCentre.AutoSize = True
        Me.ChkCentre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCentre.Location = New System.Drawing.Point(225, 427)
        Me.ChkCentre.Name = "ChkCentre"
        Me.ChkCentre.Size = New System.Drawing.Size(14, 13)
        Me.ChkCentre.TabIndex = 41
        Me.ChkCentre.UseVisualStyleBackColor = True
        '
        'ChkEst
        '
        Me.ChkEst.AutoSize = True
        Me.ChkEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEst.Location = New System.Drawing.Point(353, 468)
        Me.ChkEst.Name = "ChkEst"
        Me.ChkEst.Size = New System.Drawing.Size(14, 13)
        Me.ChkEst.TabIndex = 42
        Me.ChkEst.UseVisualStyleBackColor = True
        '
        'ChkSud
        '
        Me.ChkSud.AutoSize = True
        Me.ChkSud.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSud.Location = New System.Drawing.Point(159, 517)
        Me.ChkSud.Name = "ChkSud"
        Me.ChkSud.Size = New System.Drawing.Size(14, 13)
        Me.ChkSud.TabIndex = 43
        Me.ChkSud.UseVisualStyleBackColor = True
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(665, 297)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 64
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(665, 297)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 65
        Me.ImageTrouver.TabStop = False
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(690, 129)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 66
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon1
        '
        Me.Tampon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1.Enabled = False
        Me.Tampon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1.Location = New System.Drawing.Point(785, 440)
        Me.Tampon1.Name = "Tampon1"
        Me.Tampon1.ReadOnly = True
        Me.Tampon1.Size = New System.Drawing.Size(137, 23)
        Me.Tampon1.TabIndex = 66
        Me.Tampon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer2
        '
        Me.Masquer2.BackColor = System.Drawing.Color.White
        Me.Masquer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer2.Enabled = False
        Me.Masquer2.Location = New System.Drawing.Point(17, 5)
        Me.Masquer2.Multiline = True
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.ReadOnly = True
        Me.Masquer2.Size = New System.Drawing.Size(267, 142)
        Me.Masquer2.TabIndex = 17
        '
        'enonce
        '
        Me.enonce.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.enonce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.enonce.Enabled = False
        Me.enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enonce.ForeColor = System.Drawing.Color.Teal
        Me.enonce.Location = New System.Drawing.Point(535, 15)
        Me.enonce.Multiline = True
        Me.enonce.Name = "enonce"
        Me.enonce.ReadOnly = True
        Me.enonce.Size = New System.Drawing.Size(391, 101)
        Me.enonce.TabIndex = 67
        Me.enonce.Text = "Question"
        Me.enonce.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DepartCamerCacher
        '
        Me.DepartCamerCacher.Image = CType(resources.GetObject("DepartCamerCacher.Image"), System.Drawing.Image)
        Me.DepartCamerCacher.Location = New System.Drawing.Point(10, 5)
        Me.DepartCamerCacher.Name = "DepartCamerCacher"
        Me.DepartCamerCacher.Size = New System.Drawing.Size(515, 601)
        Me.DepartCamerCacher.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DepartCamerCacher.TabIndex = 9
        Me.DepartCamerCacher.TabStop = False
        '
        'Info1
        '
        Me.Info1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Info1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Info1.Enabled = False
        Me.Info1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info1.ForeColor = System.Drawing.Color.Teal
        Me.Info1.Location = New System.Drawing.Point(17, 12)
        Me.Info1.Multiline = True
        Me.Info1.Name = "Info1"
        Me.Info1.ReadOnly = True
        Me.Info1.Size = New System.Drawing.Size(267, 36)
        Me.Info1.TabIndex = 67
        Me.Info1.Text = "Capitale régionale"
        '
        'Info2
        '
        Me.Info2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Info2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Info2.Enabled = False
        Me.Info2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info2.ForeColor = System.Drawing.Color.Teal
        Me.Info2.Location = New System.Drawing.Point(17, 47)
        Me.Info2.Multiline = True
        Me.Info2.Name = "Info2"
        Me.Info2.ReadOnly = True
        Me.Info2.Size = New System.Drawing.Size(267, 36)
        Me.Info2.TabIndex = 67
        Me.Info2.Text = "Superficie"
        '
        'Info3
        '
        Me.Info3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Info3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Info3.Enabled = False
        Me.Info3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info3.ForeColor = System.Drawing.Color.Teal
        Me.Info3.Location = New System.Drawing.Point(17, 83)
        Me.Info3.Multiline = True
        Me.Info3.Name = "Info3"
        Me.Info3.ReadOnly = True
        Me.Info3.Size = New System.Drawing.Size(267, 64)
        Me.Info3.TabIndex = 67
        Me.Info3.Text = "Département"
        '
        'ImageExtremeNord
        '
        Me.ImageExtremeNord.Image = CType(resources.GetObject("ImageExtremeNord.Image"), System.Drawing.Image)
        Me.ImageExtremeNord.Location = New System.Drawing.Point(91, 261)
        Me.ImageExtremeNord.Name = "ImageExtremeNord"
        Me.ImageExtremeNord.Size = New System.Drawing.Size(371, 306)
        Me.ImageExtremeNord.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageExtremeNord.TabIndex = 9
        Me.ImageExtremeNord.TabStop = False
        '
        'ImageAdamaoua
        '
        Me.ImageAdamaoua.Image = CType(resources.GetObject("ImageAdamaoua.Image"), System.Drawing.Image)
        Me.ImageAdamaoua.Location = New System.Drawing.Point(91, 261)
        Me.ImageAdamaoua.Name = "ImageAdamaoua"
        Me.ImageAdamaoua.Size = New System.Drawing.Size(371, 306)
        Me.ImageAdamaoua.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageAdamaoua.TabIndex = 9
        Me.ImageAdamaoua.TabStop = False
        '
        'ImageCentre
        '
        Me.ImageCentre.Image = CType(resources.GetObject("ImageCentre.Image"), System.Drawing.Image)
        Me.ImageCentre.Location = New System.Drawing.Point(91, 261)
        Me.ImageCentre.Name = "ImageCentre"
        Me.ImageCentre.Size = New System.Drawing.Size(371, 306)
        Me.ImageCentre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageCentre.TabIndex = 9
        Me.ImageCentre.TabStop = False
        '
        'ImageEst
        '
        Me.ImageEst.Image = CType(resources.GetObject("ImageEst.Image"), System.Drawing.Image)
        Me.ImageEst.Location = New System.Drawing.Point(91, 261)
        Me.ImageEst.Name = "ImageEst"
        Me.ImageEst.Size = New System.Drawing.Size(371, 306)
        Me.ImageEst.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageEst.TabIndex = 9
        Me.ImageEst.TabStop = False
        '
        'ImageLittoral
        '
        Me.ImageLittoral.Image = CType(resources.GetObject("ImageLittoral.Image"), System.Drawing.Image)
        Me.ImageLittoral.Location = New System.Drawing.Point(91, 261)
        Me.ImageLittoral.Name = "ImageLittoral"
        Me.ImageLittoral.Size = New System.Drawing.Size(371, 306)
        Me.ImageLittoral.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageLittoral.TabIndex = 9
        Me.ImageLittoral.TabStop = False
        '
        'ImageNord
        '
        Me.ImageNord.Image = CType(resources.GetObject("ImageNord.Image"), System.Drawing.Image)
        Me.ImageNord.Location = New System.Drawing.Point(91, 261)
        Me.ImageNord.Name = "ImageNord"
        Me.ImageNord.Size = New System.Drawing.Size(371, 306)
        Me.ImageNord.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageNord.TabIndex = 9
        Me.ImageNord.TabStop = False
        '
        'ImageNordOuest
        '
        Me.ImageNordOuest.Image = CType(resources.GetObject("ImageNordOuest.Image"), System.Drawing.Image)
        Me.ImageNordOuest.Location = New System.Drawing.Point(91, 261)
        Me.ImageNordOuest.Name = "ImageNordOuest"
        Me.ImageNordOuest.Size = New System.Drawing.Size(371, 306)
        Me.ImageNordOuest.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageNordOuest.TabIndex = 9
        Me.ImageNordOuest.TabStop = False
        '
        'ImageOuest
        '
        Me.ImageOuest.Image = CType(resources.GetObject("ImageOuest.Image"), System.Drawing.Image)
        Me.ImageOuest.Location = New System.Drawing.Point(91, 261)
        Me.ImageOuest.Name = "ImageOuest"
        Me.ImageOuest.Size = New System.Drawing.Size(371, 306)
        Me.ImageOuest.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageOuest.TabIndex = 9
        Me.ImageOuest.TabStop = False
        '
        'ImageSud
        '
        Me.ImageSud.Image = CType(resources.GetObject("ImageSud.Image"), System.Drawing.Image)
        Me.ImageSud.Location = New System.Drawing.Point(91, 261)
        Me.ImageSud.Name = "ImageSud"
        Me.ImageSud.Size = New System.Drawing.Size(371, 306)
        Me.ImageSud.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageSud.TabIndex = 9
        Me.ImageSud.TabStop = False
        '
        'ImageSudOuest
        '
        Me.ImageSudOuest.Image = CType(resources.GetObject("ImageSudOuest.Image"), System.Drawing.Image)
        Me.ImageSudOuest.Location = New System.Drawing.Point(91, 261)
        Me.ImageSudOuest.Name = "ImageSudOuest"
        Me.ImageSudOuest.Size = New System.Drawing.Size(371, 306)
        Me.ImageSudOuest.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageSudOuest.TabIndex = 9
        Me.ImageSudOuest.TabStop = False
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(636, 238)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(204, 24)
        Me.TempsFini.TabIndex = 70
        Me.TempsFini.Text = "Oups, time is finished!!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(636, 238)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(178, 24)
        Me.TexteTrouver.TabIndex = 69
        Me.TexteTrouver.Text = "Bravoo, you found!!!"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(636, 238)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(213, 24)
        Me.TexteRater.TabIndex = 68
        Me.TexteRater.Text = "Nooo, make the efforts!!!"
        '
        'RegionCameroun
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(934, 611)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.ImageSudOuest)
        Me.Controls.Add(Me.ImageSud)
        Me.Controls.Add(Me.ImageOuest)
        Me.Controls.Add(Me.ImageNordOuest)
        Me.Controls.Add(Me.ImageNord)
        Me.Controls.Add(Me.ImageLittoral)
        Me.Controls.Add(Me.ImageEst)
        Me.Controls.Add(Me.ImageCentre)
        Me.Controls.Add(Me.ImageAdamaoua)
        Me.Controls.Add(Me.ImageExtremeNord)
        Me.Controls.Add(Me.DepartCamerCacher)
        Me.Controls.Add(Me.Info3)
        Me.Controls.Add(Me.Info2)
        Me.Controls.Add(Me.Info1)
        Me.Controls.Add(Me.enonce)
        Me.Controls.Add(Me.masquer1)
        Me.Controls.Add(Me.Tampon1)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.ChkSud)
        Me.Controls.Add(Me.ChkEst)
        Me.Controls.Add(Me.ChkCentre)
        Me.Controls.Add(Me.ChkLittoral)
        Me.Controls.Add(Me.ChkSudOuest)
        Me.Controls.Add(Me.ChkNord)
        Me.Controls.Add(Me.ChkAdamaoua)
        Me.Controls.Add(Me.ChkOuest)
        Me.Controls.Add(Me.ChkNordOuest)
        Me.Controls.Add(Me.ChkExtremeNord)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.DepartCamer)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(950, 650)
        Me.MinimumSize = New System.Drawing.Size(950, 650)
        Me.Name = "RegionCameroun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Civic and Moral education"
        CType(Me.DepartCamer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartCamerCacher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageExtremeNord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageAdamaoua, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCentre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageEst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageLittoral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageNord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageNordOuest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageOuest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageSud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageSudOuest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents masquer1 As System.Windows.Forms.TextBox
    Friend WithEvents DepartCamer As System.Windows.Forms.PictureBox
    Friend WithEvents ChkExtremeNord As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNordOuest As System.Windows.Forms.RadioButton
    Friend WithEvents ChkOuest As System.Windows.Forms.RadioButton
    Friend WithEvents ChkAdamaoua As System.Windows.Forms.RadioButton
    Friend WithEvents ChkNord As System.Windows.Forms.RadioButton
    Friend WithEvents ChkSudOuest As System.Windows.Forms.RadioButton
    Friend WithEvents ChkLittoral As System.Windows.Forms.RadioButton
    Friend WithEvents ChkCentre As System.Windows.Forms.RadioButton
    Friend WithEvents ChkEst As System.Windows.Forms.RadioButton
    Friend WithEvents ChkSud As System.Windows.Forms.RadioButton
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents enonce As System.Windows.Forms.TextBox
    Friend WithEvents DepartCamerCacher As System.Windows.Forms.PictureBox
    Friend WithEvents Info1 As System.Windows.Forms.TextBox
    Friend WithEvents Info2 As System.Windows.Forms.TextBox
    Friend WithEvents Info3 As System.Windows.Forms.TextBox
    Friend WithEvents ImageExtremeNord As System.Windows.Forms.PictureBox
    Friend WithEvents ImageAdamaoua As System.Windows.Forms.PictureBox
    Friend WithEvents ImageCentre As System.Windows.Forms.PictureBox
    Friend WithEvents ImageEst As System.Windows.Forms.PictureBox
    Friend WithEvents ImageLittoral As System.Windows.Forms.PictureBox
    Friend WithEvents ImageNord As System.Windows.Forms.PictureBox
    Friend WithEvents ImageNordOuest As System.Windows.Forms.PictureBox
    Friend WithEvents ImageOuest As System.Windows.Forms.PictureBox
    Friend WithEvents ImageSud As System.Windows.Forms.PictureBox
    Friend WithEvents ImageSudOuest As System.Windows.Forms.PictureBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents TexteRater As System.Windows.Forms.Label
End Class
