<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C1CalculDistanceVecteur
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C1CalculDistanceVecteur))
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.BtnReponse = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnSuivant = New System.Windows.Forms.Button
        Me.PointA = New System.Windows.Forms.TextBox
        Me.xA = New System.Windows.Forms.TextBox
        Me.ParentheseA = New System.Windows.Forms.PictureBox
        Me.yA = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.xB = New System.Windows.Forms.TextBox
        Me.yB = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Reponse = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.xA1 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.xB1 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.yA1 = New System.Windows.Forms.TextBox
        Me.yB1 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.ReponseOk = New System.Windows.Forms.TextBox
        Me.Tampon = New System.Windows.Forms.TextBox
        Me.TamponY = New System.Windows.Forms.TextBox
        Me.Masque = New System.Windows.Forms.TextBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        CType(Me.ParentheseA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.White
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.ForeColor = System.Drawing.Color.White
        Me.TextBox30.Location = New System.Drawing.Point(809, 625)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(33, 24)
        Me.TextBox30.TabIndex = 0
        Me.TextBox30.Text = "2"
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(134, 412)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(103, 30)
        Me.BtnReponse.TabIndex = 27
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(55, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(414, 25)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Calcule la distance du vecteur suivant"
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(324, 412)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(103, 30)
        Me.BtnSuivant.TabIndex = 27
        Me.BtnSuivant.Text = "Suivant"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'PointA
        '
        Me.PointA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PointA.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointA.ForeColor = System.Drawing.Color.Magenta
        Me.PointA.Location = New System.Drawing.Point(19, 68)
        Me.PointA.Multiline = True
        Me.PointA.Name = "PointA"
        Me.PointA.Size = New System.Drawing.Size(43, 53)
        Me.PointA.TabIndex = 30
        Me.PointA.Text = "A"
        Me.PointA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'xA
        '
        Me.xA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.xA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xA.Location = New System.Drawing.Point(78, 60)
        Me.xA.Multiline = True
        Me.xA.Name = "xA"
        Me.xA.Size = New System.Drawing.Size(33, 28)
        Me.xA.TabIndex = 30
        Me.xA.Text = "-26"
        Me.xA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ParentheseA
        '
        Me.ParentheseA.Image = CType(resources.GetObject("ParentheseA.Image"), System.Drawing.Image)
        Me.ParentheseA.Location = New System.Drawing.Point(56, 49)
        Me.ParentheseA.Name = "ParentheseA"
        Me.ParentheseA.Size = New System.Drawing.Size(77, 97)
        Me.ParentheseA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ParentheseA.TabIndex = 34
        Me.ParentheseA.TabStop = False
        '
        'yA
        '
        Me.yA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yA.Location = New System.Drawing.Point(80, 112)
        Me.yA.Multiline = True
        Me.yA.Name = "yA"
        Me.yA.Size = New System.Drawing.Size(33, 28)
        Me.yA.TabIndex = 30
        Me.yA.Text = "26"
        Me.yA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox2.Location = New System.Drawing.Point(145, 68)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(43, 53)
        Me.TextBox2.TabIndex = 30
        Me.TextBox2.Text = "B"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(182, 49)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(77, 97)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'xB
        '
        Me.xB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.xB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xB.Location = New System.Drawing.Point(204, 60)
        Me.xB.Multiline = True
        Me.xB.Name = "xB"
        Me.xB.Size = New System.Drawing.Size(33, 28)
        Me.xB.TabIndex = 30
        Me.xB.Text = "26"
        Me.xB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'yB
        '
        Me.yB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yB.Location = New System.Drawing.Point(206, 112)
        Me.yB.Multiline = True
        Me.yB.Name = "yB"
        Me.yB.Size = New System.Drawing.Size(33, 28)
        Me.yB.TabIndex = 30
        Me.yB.Text = "26"
        Me.yB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox1.Location = New System.Drawing.Point(388, 76)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(43, 53)
        Me.TextBox1.TabIndex = 30
        Me.TextBox1.Text = "B"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox3.Location = New System.Drawing.Point(351, 76)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(43, 53)
        Me.TextBox3.TabIndex = 30
        Me.TextBox3.Text = "A"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse
        '
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.Location = New System.Drawing.Point(508, 84)
        Me.Reponse.Multiline = True
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(56, 28)
        Me.Reponse.TabIndex = 30
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox6.Location = New System.Drawing.Point(526, 12)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(19, 28)
        Me.TextBox6.TabIndex = 30
        Me.TextBox6.Text = "B"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox7.Location = New System.Drawing.Point(500, 12)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(25, 28)
        Me.TextBox7.TabIndex = 30
        Me.TextBox7.Text = "A"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(506, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(39, 10)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 34
        Me.PictureBox5.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(91, 182)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(387, 55)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox8.Location = New System.Drawing.Point(72, 269)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(43, 53)
        Me.TextBox8.TabIndex = 30
        Me.TextBox8.Text = "B"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox9.Location = New System.Drawing.Point(37, 271)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(43, 53)
        Me.TextBox9.TabIndex = 30
        Me.TextBox9.Text = "A"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(52, 262)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(466, 54)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 34
        Me.PictureBox6.TabStop = False
        '
        'xA1
        '
        Me.xA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.xA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xA1.Location = New System.Drawing.Point(241, 281)
        Me.xA1.Multiline = True
        Me.xA1.Name = "xA1"
        Me.xA1.Size = New System.Drawing.Size(48, 28)
        Me.xA1.TabIndex = 30
        Me.xA1.Text = "-26"
        Me.xA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(224, 282)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(19, 28)
        Me.TextBox12.TabIndex = 30
        Me.TextBox12.Text = "-"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'xB1
        '
        Me.xB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.xB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xB1.Location = New System.Drawing.Point(185, 281)
        Me.xB1.Multiline = True
        Me.xB1.Name = "xB1"
        Me.xB1.Size = New System.Drawing.Size(36, 28)
        Me.xB1.TabIndex = 30
        Me.xB1.Text = "26"
        Me.xB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(409, 283)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(18, 28)
        Me.TextBox13.TabIndex = 30
        Me.TextBox13.Text = "-"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'yA1
        '
        Me.yA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yA1.Location = New System.Drawing.Point(430, 282)
        Me.yA1.Multiline = True
        Me.yA1.Name = "yA1"
        Me.yA1.Size = New System.Drawing.Size(41, 28)
        Me.yA1.TabIndex = 30
        Me.yA1.Text = "-26"
        Me.yA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'yB1
        '
        Me.yB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yB1.Location = New System.Drawing.Point(370, 284)
        Me.yB1.Multiline = True
        Me.yB1.Name = "yB1"
        Me.yB1.Size = New System.Drawing.Size(37, 28)
        Me.yB1.TabIndex = 30
        Me.yB1.Text = "26"
        Me.yB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox16
        '
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox16.Location = New System.Drawing.Point(84, 352)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(43, 53)
        Me.TextBox16.TabIndex = 30
        Me.TextBox16.Text = "B"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox17
        '
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox17.Location = New System.Drawing.Point(49, 354)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(43, 53)
        Me.TextBox17.TabIndex = 30
        Me.TextBox17.Text = "A"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk
        '
        Me.ReponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk.Location = New System.Drawing.Point(198, 361)
        Me.ReponseOk.Multiline = True
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.Size = New System.Drawing.Size(53, 28)
        Me.ReponseOk.TabIndex = 30
        Me.ReponseOk.Text = "-26"
        '
        'Tampon
        '
        Me.Tampon.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon.Location = New System.Drawing.Point(533, 185)
        Me.Tampon.Multiline = True
        Me.Tampon.Name = "Tampon"
        Me.Tampon.Size = New System.Drawing.Size(39, 28)
        Me.Tampon.TabIndex = 30
        Me.Tampon.Text = "26"
        Me.Tampon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon.Visible = False
        '
        'TamponY
        '
        Me.TamponY.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponY.Location = New System.Drawing.Point(533, 219)
        Me.TamponY.Multiline = True
        Me.TamponY.Name = "TamponY"
        Me.TamponY.Size = New System.Drawing.Size(39, 28)
        Me.TamponY.TabIndex = 30
        Me.TamponY.Text = "26"
        Me.TamponY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponY.Visible = False
        '
        'Masque
        '
        Me.Masque.BackColor = System.Drawing.Color.White
        Me.Masque.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masque.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masque.Location = New System.Drawing.Point(17, 167)
        Me.Masque.Multiline = True
        Me.Masque.Name = "Masque"
        Me.Masque.Size = New System.Drawing.Size(560, 233)
        Me.Masque.TabIndex = 30
        Me.Masque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(65, 346)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(178, 51)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 34
        Me.PictureBox7.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(370, 70)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(184, 51)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        '
        'C1CalculDistanceVecteur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 461)
        Me.Controls.Add(Me.Masque)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.yB1)
        Me.Controls.Add(Me.yA1)
        Me.Controls.Add(Me.TamponY)
        Me.Controls.Add(Me.Tampon)
        Me.Controls.Add(Me.yB)
        Me.Controls.Add(Me.yA)
        Me.Controls.Add(Me.TextBox13)
        Me.Controls.Add(Me.xB1)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.ReponseOk)
        Me.Controls.Add(Me.xA1)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.xB)
        Me.Controls.Add(Me.xA)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ParentheseA)
        Me.Controls.Add(Me.TextBox17)
        Me.Controls.Add(Me.TextBox9)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox16)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.PointA)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox7)
        Me.MaximumSize = New System.Drawing.Size(600, 500)
        Me.MinimumSize = New System.Drawing.Size(600, 500)
        Me.Name = "C1CalculDistanceVecteur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Distance ou norme d'un vecteur"
        CType(Me.ParentheseA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents PointA As System.Windows.Forms.TextBox
    Friend WithEvents xA As System.Windows.Forms.TextBox
    Friend WithEvents ParentheseA As System.Windows.Forms.PictureBox
    Friend WithEvents yA As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents xB As System.Windows.Forms.TextBox
    Friend WithEvents yB As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents xA1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents xB1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents yA1 As System.Windows.Forms.TextBox
    Friend WithEvents yB1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Tampon As System.Windows.Forms.TextBox
    Friend WithEvents TamponY As System.Windows.Forms.TextBox
    Friend WithEvents Masque As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
