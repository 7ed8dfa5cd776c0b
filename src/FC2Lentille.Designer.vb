<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FC2Lentille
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FC2Lentille))
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PointOF1 = New System.Windows.Forms.PictureBox()
        Me.PointOF2 = New System.Windows.Forms.PictureBox()
        Me.PointF2 = New System.Windows.Forms.TextBox()
        Me.PointF1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.OF1 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.OA = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.AB = New System.Windows.Forms.TextBox()
        Me.BtnConstruction = New System.Windows.Forms.Button()
        Me.PointOA = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PointOA2 = New System.Windows.Forms.PictureBox()
        Me.PointA1 = New System.Windows.Forms.TextBox()
        Me.PointB1 = New System.Windows.Forms.TextBox()
        Me.PointA2 = New System.Windows.Forms.TextBox()
        Me.PointB2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.OA2 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.AB2 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Vergence = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Grandissement = New System.Windows.Forms.TextBox()
        Me.ObserveGrandi = New System.Windows.Forms.TextBox()
        Me.ObserveGenerale = New System.Windows.Forms.TextBox()
        Me.NatureImage = New System.Windows.Forms.TextBox()
        Me.SensImage = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.NatureLentille = New System.Windows.Forms.Label()
        Me.NatureLentilles = New System.Windows.Forms.Label()
        Me.NatureObjet = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PointOF1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PointOF2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PointOA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PointOA2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(400, 400)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(12, 11)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 2
        Me.PictureBox7.TabStop = False
        '
        'PointOF1
        '
        Me.PointOF1.BackColor = System.Drawing.Color.White
        Me.PointOF1.Image = CType(resources.GetObject("PointOF1.Image"), System.Drawing.Image)
        Me.PointOF1.Location = New System.Drawing.Point(500, 401)
        Me.PointOF1.Name = "PointOF1"
        Me.PointOF1.Size = New System.Drawing.Size(14, 11)
        Me.PointOF1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PointOF1.TabIndex = 2
        Me.PointOF1.TabStop = False
        '
        'PointOF2
        '
        Me.PointOF2.BackColor = System.Drawing.Color.White
        Me.PointOF2.Image = CType(resources.GetObject("PointOF2.Image"), System.Drawing.Image)
        Me.PointOF2.Location = New System.Drawing.Point(300, 400)
        Me.PointOF2.Name = "PointOF2"
        Me.PointOF2.Size = New System.Drawing.Size(14, 11)
        Me.PointOF2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PointOF2.TabIndex = 2
        Me.PointOF2.TabStop = False
        '
        'PointF2
        '
        Me.PointF2.BackColor = System.Drawing.Color.White
        Me.PointF2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PointF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PointF2.Location = New System.Drawing.Point(290, 420)
        Me.PointF2.Name = "PointF2"
        Me.PointF2.ReadOnly = True
        Me.PointF2.Size = New System.Drawing.Size(24, 24)
        Me.PointF2.TabIndex = 3
        Me.PointF2.Text = "F"
        Me.PointF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PointF1
        '
        Me.PointF1.BackColor = System.Drawing.Color.White
        Me.PointF1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PointF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PointF1.Location = New System.Drawing.Point(496, 419)
        Me.PointF1.Name = "PointF1"
        Me.PointF1.ReadOnly = True
        Me.PointF1.Size = New System.Drawing.Size(18, 24)
        Me.PointF1.TabIndex = 3
        Me.PointF1.Text = "F'"
        Me.PointF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Lime
        Me.TextBox2.Location = New System.Drawing.Point(374, 413)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(22, 24)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Text = "O"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox3.Location = New System.Drawing.Point(3, 12)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(84, 22)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Text = "OF' = "
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OF1
        '
        Me.OF1.BackColor = System.Drawing.Color.White
        Me.OF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OF1.Location = New System.Drawing.Point(76, 12)
        Me.OF1.Name = "OF1"
        Me.OF1.Size = New System.Drawing.Size(99, 29)
        Me.OF1.TabIndex = 3
        Me.OF1.Text = "100"
        Me.OF1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox5.Location = New System.Drawing.Point(175, 12)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(84, 22)
        Me.TextBox5.TabIndex = 3
        Me.TextBox5.Text = "OA = "
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OA
        '
        Me.OA.BackColor = System.Drawing.Color.White
        Me.OA.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OA.Location = New System.Drawing.Point(247, 12)
        Me.OA.Name = "OA"
        Me.OA.Size = New System.Drawing.Size(94, 29)
        Me.OA.TabIndex = 3
        Me.OA.Text = "-200"
        Me.OA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox7.Location = New System.Drawing.Point(337, 12)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(84, 22)
        Me.TextBox7.TabIndex = 3
        Me.TextBox7.Text = "AB = "
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AB
        '
        Me.AB.BackColor = System.Drawing.Color.White
        Me.AB.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AB.Location = New System.Drawing.Point(409, 12)
        Me.AB.Name = "AB"
        Me.AB.Size = New System.Drawing.Size(74, 29)
        Me.AB.TabIndex = 3
        Me.AB.Text = "100"
        Me.AB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnConstruction
        '
        Me.BtnConstruction.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnConstruction.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConstruction.ForeColor = System.Drawing.Color.White
        Me.BtnConstruction.Location = New System.Drawing.Point(650, 11)
        Me.BtnConstruction.Name = "BtnConstruction"
        Me.BtnConstruction.Size = New System.Drawing.Size(172, 30)
        Me.BtnConstruction.TabIndex = 28
        Me.BtnConstruction.Text = "Construction"
        Me.BtnConstruction.UseVisualStyleBackColor = False
        '
        'PointOA
        '
        Me.PointOA.BackColor = System.Drawing.Color.White
        Me.PointOA.Image = CType(resources.GetObject("PointOA.Image"), System.Drawing.Image)
        Me.PointOA.Location = New System.Drawing.Point(164, 400)
        Me.PointOA.Name = "PointOA"
        Me.PointOA.Size = New System.Drawing.Size(11, 11)
        Me.PointOA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PointOA.TabIndex = 29
        Me.PointOA.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 403)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(867, 10)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Enabled = False
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(402, 121)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(10, 529)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 30
        Me.PictureBox4.TabStop = False
        '
        'PointOA2
        '
        Me.PointOA2.BackColor = System.Drawing.Color.White
        Me.PointOA2.Image = CType(resources.GetObject("PointOA2.Image"), System.Drawing.Image)
        Me.PointOA2.Location = New System.Drawing.Point(670, 403)
        Me.PointOA2.Name = "PointOA2"
        Me.PointOA2.Size = New System.Drawing.Size(11, 11)
        Me.PointOA2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PointOA2.TabIndex = 29
        Me.PointOA2.TabStop = False
        '
        'PointA1
        '
        Me.PointA1.BackColor = System.Drawing.Color.White
        Me.PointA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PointA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointA1.ForeColor = System.Drawing.Color.Blue
        Me.PointA1.Location = New System.Drawing.Point(194, 611)
        Me.PointA1.Name = "PointA1"
        Me.PointA1.ReadOnly = True
        Me.PointA1.Size = New System.Drawing.Size(20, 24)
        Me.PointA1.TabIndex = 3
        Me.PointA1.Text = "A"
        Me.PointA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PointB1
        '
        Me.PointB1.BackColor = System.Drawing.Color.White
        Me.PointB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PointB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointB1.ForeColor = System.Drawing.Color.Blue
        Me.PointB1.Location = New System.Drawing.Point(121, 611)
        Me.PointB1.Name = "PointB1"
        Me.PointB1.ReadOnly = True
        Me.PointB1.Size = New System.Drawing.Size(21, 24)
        Me.PointB1.TabIndex = 3
        Me.PointB1.Text = "B"
        Me.PointB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PointA2
        '
        Me.PointA2.BackColor = System.Drawing.Color.White
        Me.PointA2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PointA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointA2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PointA2.Location = New System.Drawing.Point(482, 626)
        Me.PointA2.Name = "PointA2"
        Me.PointA2.ReadOnly = True
        Me.PointA2.Size = New System.Drawing.Size(28, 24)
        Me.PointA2.TabIndex = 3
        Me.PointA2.Text = "A'"
        Me.PointA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PointB2
        '
        Me.PointB2.BackColor = System.Drawing.Color.White
        Me.PointB2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PointB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointB2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PointB2.Location = New System.Drawing.Point(659, 631)
        Me.PointB2.Name = "PointB2"
        Me.PointB2.ReadOnly = True
        Me.PointB2.Size = New System.Drawing.Size(22, 24)
        Me.PointB2.TabIndex = 3
        Me.PointB2.Text = "B'"
        Me.PointB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(3, 53)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(84, 22)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "OA' = "
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OA2
        '
        Me.OA2.BackColor = System.Drawing.Color.White
        Me.OA2.Enabled = False
        Me.OA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OA2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OA2.Location = New System.Drawing.Point(76, 53)
        Me.OA2.Name = "OA2"
        Me.OA2.Size = New System.Drawing.Size(99, 29)
        Me.OA2.TabIndex = 3
        Me.OA2.Text = "100"
        Me.OA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Enabled = False
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox6.Location = New System.Drawing.Point(174, 53)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(84, 22)
        Me.TextBox6.TabIndex = 3
        Me.TextBox6.Text = "A'B' = "
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'AB2
        '
        Me.AB2.BackColor = System.Drawing.Color.White
        Me.AB2.Enabled = False
        Me.AB2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AB2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AB2.Location = New System.Drawing.Point(247, 53)
        Me.AB2.Name = "AB2"
        Me.AB2.Size = New System.Drawing.Size(94, 29)
        Me.AB2.TabIndex = 3
        Me.AB2.Text = "100"
        Me.AB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.White
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Enabled = False
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox9.Location = New System.Drawing.Point(336, 53)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(84, 22)
        Me.TextBox9.TabIndex = 3
        Me.TextBox9.Text = "C = "
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Vergence
        '
        Me.Vergence.BackColor = System.Drawing.Color.White
        Me.Vergence.Enabled = False
        Me.Vergence.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vergence.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Vergence.Location = New System.Drawing.Point(409, 53)
        Me.Vergence.Name = "Vergence"
        Me.Vergence.Size = New System.Drawing.Size(74, 29)
        Me.Vergence.TabIndex = 3
        Me.Vergence.Text = "100"
        Me.Vergence.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Enabled = False
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox4.Location = New System.Drawing.Point(482, 16)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(72, 22)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "ᵞ = "
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Grandissement
        '
        Me.Grandissement.BackColor = System.Drawing.Color.White
        Me.Grandissement.Enabled = False
        Me.Grandissement.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grandissement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Grandissement.Location = New System.Drawing.Point(542, 12)
        Me.Grandissement.Name = "Grandissement"
        Me.Grandissement.Size = New System.Drawing.Size(74, 29)
        Me.Grandissement.TabIndex = 3
        Me.Grandissement.Text = "100"
        Me.Grandissement.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ObserveGrandi
        '
        Me.ObserveGrandi.BackColor = System.Drawing.Color.White
        Me.ObserveGrandi.Enabled = False
        Me.ObserveGrandi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ObserveGrandi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ObserveGrandi.Location = New System.Drawing.Point(539, 599)
        Me.ObserveGrandi.Name = "ObserveGrandi"
        Me.ObserveGrandi.Size = New System.Drawing.Size(142, 26)
        Me.ObserveGrandi.TabIndex = 3
        Me.ObserveGrandi.Text = "100"
        Me.ObserveGrandi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ObserveGrandi.Visible = False
        '
        'ObserveGenerale
        '
        Me.ObserveGenerale.BackColor = System.Drawing.Color.White
        Me.ObserveGenerale.Enabled = False
        Me.ObserveGenerale.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ObserveGenerale.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ObserveGenerale.Location = New System.Drawing.Point(12, 88)
        Me.ObserveGenerale.Name = "ObserveGenerale"
        Me.ObserveGenerale.Size = New System.Drawing.Size(810, 29)
        Me.ObserveGenerale.TabIndex = 3
        Me.ObserveGenerale.Text = "100"
        Me.ObserveGenerale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NatureImage
        '
        Me.NatureImage.BackColor = System.Drawing.Color.White
        Me.NatureImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NatureImage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NatureImage.Location = New System.Drawing.Point(721, 620)
        Me.NatureImage.Name = "NatureImage"
        Me.NatureImage.Size = New System.Drawing.Size(74, 29)
        Me.NatureImage.TabIndex = 3
        Me.NatureImage.Text = "100"
        Me.NatureImage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NatureImage.Visible = False
        '
        'SensImage
        '
        Me.SensImage.BackColor = System.Drawing.Color.White
        Me.SensImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SensImage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SensImage.Location = New System.Drawing.Point(721, 585)
        Me.SensImage.Name = "SensImage"
        Me.SensImage.Size = New System.Drawing.Size(74, 29)
        Me.SensImage.TabIndex = 3
        Me.SensImage.Text = "100"
        Me.SensImage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SensImage.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Teal
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(561, 549)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(172, 30)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Caractéristiques"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'NatureLentille
        '
        Me.NatureLentille.AutoSize = True
        Me.NatureLentille.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NatureLentille.ForeColor = System.Drawing.Color.Fuchsia
        Me.NatureLentille.Location = New System.Drawing.Point(503, 56)
        Me.NatureLentille.Name = "NatureLentille"
        Me.NatureLentille.Size = New System.Drawing.Size(0, 24)
        Me.NatureLentille.TabIndex = 32
        '
        'NatureLentilles
        '
        Me.NatureLentilles.AutoSize = True
        Me.NatureLentilles.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NatureLentilles.ForeColor = System.Drawing.Color.Fuchsia
        Me.NatureLentilles.Location = New System.Drawing.Point(566, 55)
        Me.NatureLentilles.Name = "NatureLentilles"
        Me.NatureLentilles.Size = New System.Drawing.Size(200, 25)
        Me.NatureLentilles.TabIndex = 33
        Me.NatureLentilles.Text = "Nature of the lens"
        '
        'NatureObjet
        '
        Me.NatureObjet.BackColor = System.Drawing.Color.White
        Me.NatureObjet.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NatureObjet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.NatureObjet.Location = New System.Drawing.Point(748, 535)
        Me.NatureObjet.Name = "NatureObjet"
        Me.NatureObjet.Size = New System.Drawing.Size(74, 29)
        Me.NatureObjet.TabIndex = 3
        Me.NatureObjet.Text = "100"
        Me.NatureObjet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NatureObjet.Visible = False
        '
        'FC2Lentille
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(834, 661)
        Me.Controls.Add(Me.NatureLentilles)
        Me.Controls.Add(Me.NatureLentille)
        Me.Controls.Add(Me.PointOA2)
        Me.Controls.Add(Me.PointOA)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnConstruction)
        Me.Controls.Add(Me.SensImage)
        Me.Controls.Add(Me.NatureObjet)
        Me.Controls.Add(Me.NatureImage)
        Me.Controls.Add(Me.Grandissement)
        Me.Controls.Add(Me.AB)
        Me.Controls.Add(Me.OA)
        Me.Controls.Add(Me.ObserveGenerale)
        Me.Controls.Add(Me.ObserveGrandi)
        Me.Controls.Add(Me.Vergence)
        Me.Controls.Add(Me.AB2)
        Me.Controls.Add(Me.OA2)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.OF1)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.PointOF2)
        Me.Controls.Add(Me.PointOF1)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.PointB1)
        Me.Controls.Add(Me.PointB2)
        Me.Controls.Add(Me.PointA2)
        Me.Controls.Add(Me.PointA1)
        Me.Controls.Add(Me.PointF2)
        Me.Controls.Add(Me.PointF1)
        Me.MaximumSize = New System.Drawing.Size(850, 700)
        Me.MinimumSize = New System.Drawing.Size(850, 695)
        Me.Name = "FC2Lentille"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "To trace the image of a obje through a lens"
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PointOF1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PointOF2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PointOA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PointOA2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PointOF1 As System.Windows.Forms.PictureBox
    Friend WithEvents PointOF2 As System.Windows.Forms.PictureBox
    Friend WithEvents PointF2 As System.Windows.Forms.TextBox
    Friend WithEvents PointF1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents OF1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents OA As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents AB As System.Windows.Forms.TextBox
    Friend WithEvents BtnConstruction As System.Windows.Forms.Button
    Friend WithEvents PointOA As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PointOA2 As System.Windows.Forms.PictureBox
    Friend WithEvents PointA1 As System.Windows.Forms.TextBox
    Friend WithEvents PointB1 As System.Windows.Forms.TextBox
    Friend WithEvents PointA2 As System.Windows.Forms.TextBox
    Friend WithEvents PointB2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents OA2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents AB2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Vergence As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Grandissement As System.Windows.Forms.TextBox
    Friend WithEvents ObserveGrandi As System.Windows.Forms.TextBox
    Friend WithEvents ObserveGenerale As System.Windows.Forms.TextBox
    Friend WithEvents NatureImage As System.Windows.Forms.TextBox
    Friend WithEvents SensImage As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents NatureLentille As System.Windows.Forms.Label
    Friend WithEvents NatureLentilles As System.Windows.Forms.Label
    Friend WithEvents NatureObjet As System.Windows.Forms.TextBox
End Class
