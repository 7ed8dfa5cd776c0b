Partial Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut Ítre modifiée Ó l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas Ó l'aide de l'Èditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutRationalizingAndFactoring()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatriceSYVEBEX))
        '
        'cofbsans2
        '
        Me.cofbsans2.Location = New System.Drawing.Point(405, 25)
        Me.cofbsans2.Multiline = True
        Me.cofbsans2.Name = "cofbsans2"
        Me.cofbsans2.ReadOnly = True
        Me.cofbsans2.Size = New System.Drawing.Size(53, 30)
        Me.cofbsans2.TabIndex = 29
        Me.cofbsans2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cofdsans1
        '
        Me.cofdsans1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofdsans1.Enabled = False
        Me.cofdsans1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofdsans1.ForeColor = System.Drawing.Color.Teal
        Me.cofdsans1.Location = New System.Drawing.Point(147, 75)
        Me.cofdsans1.Multiline = True
        Me.cofdsans1.Name = "cofdsans1"
        Me.cofdsans1.ReadOnly = True
        Me.cofdsans1.Size = New System.Drawing.Size(62, 30)
        Me.cofdsans1.TabIndex = 28
        Me.cofdsans1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signesans8
        '
        Me.signesans8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signesans8.Enabled = False
        Me.signesans8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signesans8.ForeColor = System.Drawing.Color.Teal
        Me.signesans8.Location = New System.Drawing.Point(548, 155)
        Me.signesans8.Multiline = True
        Me.signesans8.Name = "signesans8"
        Me.signesans8.ReadOnly = True
        Me.signesans8.Size = New System.Drawing.Size(28, 30)
        Me.signesans8.TabIndex = 36
        Me.signesans8.Text = "+"
        Me.signesans8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signesans5
        '
        Me.signesans5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signesans5.Enabled = False
        Me.signesans5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signesans5.ForeColor = System.Drawing.Color.Teal
        Me.signesans5.Location = New System.Drawing.Point(546, 19)
        Me.signesans5.Multiline = True
        Me.signesans5.Name = "signesans5"
        Me.signesans5.ReadOnly = True
        Me.signesans5.Size = New System.Drawing.Size(28, 30)
        Me.signesans5.TabIndex = 36
        Me.signesans5.Text = "+"
        Me.signesans5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signesans7
        '
        Me.signesans7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signesans7.Enabled = False
        Me.signesans7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signesans7.ForeColor = System.Drawing.Color.Teal
        Me.signesans7.Location = New System.Drawing.Point(331, 155)
        Me.signesans7.Multiline = True
        Me.signesans7.Name = "signesans7"
        Me.signesans7.ReadOnly = True
        Me.signesans7.Size = New System.Drawing.Size(28, 30)
        Me.signesans7.TabIndex = 36
        Me.signesans7.Text = "+"
        Me.signesans7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cofbsans1
        '
        Me.cofbsans1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofbsans1.Enabled = False
        Me.cofbsans1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofbsans1.ForeColor = System.Drawing.Color.Teal
        Me.cofbsans1.Location = New System.Drawing.Point(147, 26)
        Me.cofbsans1.Multiline = True
        Me.cofbsans1.Name = "cofbsans1"
        Me.cofbsans1.ReadOnly = True
        Me.cofbsans1.Size = New System.Drawing.Size(60, 30)
        Me.cofbsans1.TabIndex = 29
        Me.cofbsans1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signesans3
        '
        Me.signesans3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signesans3.Enabled = False
        Me.signesans3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signesans3.ForeColor = System.Drawing.Color.Teal
        Me.signesans3.Location = New System.Drawing.Point(332, 22)
        Me.signesans3.Multiline = True
        Me.signesans3.Name = "signesans3"
        Me.signesans3.ReadOnly = True
        Me.signesans3.Size = New System.Drawing.Size(28, 30)
        Me.signesans3.TabIndex = 36
        Me.signesans3.Text = "+"
        Me.signesans3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signesans6
        '
        Me.signesans6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signesans6.Enabled = False
        Me.signesans6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signesans6.ForeColor = System.Drawing.Color.Teal
        Me.signesans6.Location = New System.Drawing.Point(546, 76)
        Me.signesans6.Multiline = True
        Me.signesans6.Name = "signesans6"
        Me.signesans6.ReadOnly = True
        Me.signesans6.Size = New System.Drawing.Size(28, 30)
        Me.signesans6.TabIndex = 37
        Me.signesans6.Text = "+"
        Me.signesans6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signesans4
        '
        Me.signesans4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signesans4.Enabled = False
        Me.signesans4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signesans4.ForeColor = System.Drawing.Color.Teal
        Me.signesans4.Location = New System.Drawing.Point(332, 79)
        Me.signesans4.Multiline = True
        Me.signesans4.Name = "signesans4"
        Me.signesans4.ReadOnly = True
        Me.signesans4.Size = New System.Drawing.Size(28, 30)
        Me.signesans4.TabIndex = 37
        Me.signesans4.Text = "+"
        Me.signesans4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signesans1
        '
        Me.signesans1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signesans1.Enabled = False
        Me.signesans1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signesans1.ForeColor = System.Drawing.Color.Teal
        Me.signesans1.Location = New System.Drawing.Point(69, 26)
        Me.signesans1.Multiline = True
        Me.signesans1.Name = "signesans1"
        Me.signesans1.ReadOnly = True
        Me.signesans1.Size = New System.Drawing.Size(28, 30)
        Me.signesans1.TabIndex = 36
        Me.signesans1.Text = "+"
        Me.signesans1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox32
        '
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox32.Enabled = False
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.ForeColor = System.Drawing.Color.Teal
        Me.TextBox32.Location = New System.Drawing.Point(686, 83)
        Me.TextBox32.Multiline = True
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(151, 22)
        Me.TextBox32.TabIndex = 33
        Me.TextBox32.Text = "(a-b)(a+b) = a² - b²"
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cofsansracine
        '
        Me.cofsansracine.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofsansracine.Enabled = False
        Me.cofsansracine.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofsansracine.ForeColor = System.Drawing.Color.Teal
        Me.cofsansracine.Location = New System.Drawing.Point(415, 212)
        Me.cofsansracine.Multiline = True
        Me.cofsansracine.Name = "cofsansracine"
        Me.cofsansracine.ReadOnly = True
        Me.cofsansracine.Size = New System.Drawing.Size(130, 30)
        Me.cofsansracine.TabIndex = 33
        Me.cofsansracine.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cofcsans3
        '
        Me.cofcsans3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofcsans3.Enabled = False
        Me.cofcsans3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofcsans3.ForeColor = System.Drawing.Color.Teal
        Me.cofcsans3.Location = New System.Drawing.Point(491, 75)
        Me.cofcsans3.Multiline = True
        Me.cofcsans3.Name = "cofcsans3"
        Me.cofcsans3.ReadOnly = True
        Me.cofcsans3.Size = New System.Drawing.Size(50, 30)
        Me.cofcsans3.TabIndex = 33
        Me.cofcsans3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'signesans2
        '
        Me.signesans2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signesans2.Enabled = False
        Me.signesans2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signesans2.ForeColor = System.Drawing.Color.Teal
        Me.signesans2.Location = New System.Drawing.Point(69, 76)
        Me.signesans2.Multiline = True
        Me.signesans2.Name = "signesans2"
        Me.signesans2.ReadOnly = True
        Me.signesans2.Size = New System.Drawing.Size(28, 30)
        Me.signesans2.TabIndex = 37
        Me.signesans2.Text = "+"
        Me.signesans2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cofcsans2
        '
        Me.cofcsans2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofcsans2.Enabled = False
        Me.cofcsans2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofcsans2.ForeColor = System.Drawing.Color.Teal
        Me.cofcsans2.Location = New System.Drawing.Point(268, 78)
        Me.cofcsans2.Multiline = True
        Me.cofcsans2.Name = "cofcsans2"
        Me.cofcsans2.ReadOnly = True
        Me.cofcsans2.Size = New System.Drawing.Size(58, 30)
        Me.cofcsans2.TabIndex = 33
        Me.cofcsans2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(581, 60)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(83, 46)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 39
        Me.PictureBox10.TabStop = False
        '
        'cofcsans4
        '
        Me.cofcsans4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofcsans4.Enabled = False
        Me.cofcsans4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofcsans4.ForeColor = System.Drawing.Color.Teal
        Me.cofcsans4.Location = New System.Drawing.Point(490, 155)
        Me.cofcsans4.Multiline = True
        Me.cofcsans4.Name = "cofcsans4"
        Me.cofcsans4.ReadOnly = True
        Me.cofcsans4.Size = New System.Drawing.Size(50, 30)
        Me.cofcsans4.TabIndex = 32
        Me.cofcsans4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(358, 62)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(100, 46)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 39
        Me.PictureBox7.TabStop = False
        '
        'cofccsans3
        '
        Me.cofccsans3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofccsans3.Enabled = False
        Me.cofccsans3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofccsans3.ForeColor = System.Drawing.Color.Teal
        Me.cofccsans3.Location = New System.Drawing.Point(490, 22)
        Me.cofccsans3.Multiline = True
        Me.cofccsans3.Name = "cofccsans3"
        Me.cofccsans3.ReadOnly = True
        Me.cofccsans3.Size = New System.Drawing.Size(50, 30)
        Me.cofccsans3.TabIndex = 32
        Me.cofccsans3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cofasans4
        '
        Me.cofasans4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofasans4.Enabled = False
        Me.cofasans4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofasans4.ForeColor = System.Drawing.Color.Teal
        Me.cofasans4.Location = New System.Drawing.Point(267, 158)
        Me.cofasans4.Multiline = True
        Me.cofasans4.Name = "cofasans4"
        Me.cofasans4.ReadOnly = True
        Me.cofasans4.Size = New System.Drawing.Size(59, 30)
        Me.cofasans4.TabIndex = 32
        Me.cofasans4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cofcsans1
        '
        Me.cofcsans1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofcsans1.Enabled = False
        Me.cofcsans1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofcsans1.ForeColor = System.Drawing.Color.Teal
        Me.cofcsans1.Location = New System.Drawing.Point(10, 75)
        Me.cofcsans1.Multiline = True
        Me.cofcsans1.Name = "cofcsans1"
        Me.cofcsans1.ReadOnly = True
        Me.cofcsans1.Size = New System.Drawing.Size(53, 30)
        Me.cofcsans1.TabIndex = 33
        Me.cofcsans1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox28
        '
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(579, 139)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(101, 46)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 40
        Me.PictureBox28.TabStop = False
        '
        'cofasans2
        '
        Me.cofasans2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofasans2.Enabled = False
        Me.cofasans2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofasans2.ForeColor = System.Drawing.Color.Teal
        Me.cofasans2.Location = New System.Drawing.Point(267, 25)
        Me.cofasans2.Multiline = True
        Me.cofasans2.Name = "cofasans2"
        Me.cofasans2.ReadOnly = True
        Me.cofasans2.Size = New System.Drawing.Size(58, 30)
        Me.cofasans2.TabIndex = 32
        Me.cofasans2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(580, 6)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(83, 46)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 40
        Me.PictureBox9.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(360, 142)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(98, 46)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 40
        Me.PictureBox27.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(101, 59)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(106, 46)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 39
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(357, 9)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(100, 46)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 40
        Me.PictureBox5.TabStop = False
        '
        'cofasans1
        '
        Me.cofasans1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofasans1.Enabled = False
        Me.cofasans1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofasans1.ForeColor = System.Drawing.Color.Teal
        Me.cofasans1.Location = New System.Drawing.Point(9, 26)
        Me.cofasans1.Multiline = True
        Me.cofasans1.Name = "cofasans1"
        Me.cofasans1.ReadOnly = True
        Me.cofasans1.Size = New System.Drawing.Size(53, 30)
        Me.cofasans1.TabIndex = 32
        Me.cofasans1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox25
        '
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(680, 145)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(13, 47)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 40
        Me.PictureBox25.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(666, 65)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(13, 47)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 40
        Me.PictureBox18.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(666, 6)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(13, 47)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 40
        Me.PictureBox17.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(463, 148)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(13, 47)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 40
        Me.PictureBox23.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(463, 68)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(13, 47)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 40
        Me.PictureBox14.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(463, 9)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(13, 47)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 40
        Me.PictureBox12.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(475, 149)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(15, 46)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 40
        Me.PictureBox21.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(475, 65)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(15, 50)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 40
        Me.PictureBox16.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(475, 10)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(15, 46)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 40
        Me.PictureBox15.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(250, 148)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(15, 47)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 40
        Me.PictureBox19.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(250, 68)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(15, 47)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 40
        Me.PictureBox13.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(250, 9)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(15, 47)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 40
        Me.PictureBox11.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(100, 10)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(106, 46)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 40
        Me.PictureBox8.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.cacher6)
        Me.TabPage6.Controls.Add(Me.factoa4)
        Me.TabPage6.Controls.Add(Me.factoa3)
        Me.TabPage6.Controls.Add(Me.TextBox17)
        Me.TabPage6.Controls.Add(Me.TextBox18)
        Me.TabPage6.Controls.Add(Me.factox4)
        Me.TabPage6.Controls.Add(Me.factox3)
        Me.TabPage6.Controls.Add(Me.PictureBox29)
        Me.TabPage6.Controls.Add(Me.PictureBox30)
        Me.TabPage6.Controls.Add(Me.PictureBox33)
        Me.TabPage6.Controls.Add(Me.PictureBox34)
        Me.TabPage6.Controls.Add(Me.PictureBox35)
        Me.TabPage6.Controls.Add(Me.PictureBox36)
        Me.TabPage6.Controls.Add(Me.PictureBox24)
        Me.TabPage6.Controls.Add(Me.PictureBox26)
        Me.TabPage6.Controls.Add(Me.factoa2)
        Me.TabPage6.Controls.Add(Me.TextBox13)
        Me.TabPage6.Controls.Add(Me.TextBox9)
        Me.TabPage6.Controls.Add(Me.TextBox11)
        Me.TabPage6.Controls.Add(Me.TextBox6)
        Me.TabPage6.Controls.Add(Me.factoa1)
        Me.TabPage6.Controls.Add(Me.TextBox12)
        Me.TabPage6.Controls.Add(Me.factox2)
        Me.TabPage6.Controls.Add(Me.factox1)
        Me.TabPage6.Controls.Add(Me.PictureBox22)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(848, 278)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Factorisation"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'cacher6
        '
        Me.cacher6.BackColor = System.Drawing.Color.White
        Me.cacher6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cacher6.Enabled = False
        Me.cacher6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cacher6.ForeColor = System.Drawing.Color.Teal
        Me.cacher6.Location = New System.Drawing.Point(8, 13)
        Me.cacher6.Multiline = True
        Me.cacher6.Name = "cacher6"
        Me.cacher6.ReadOnly = True
        Me.cacher6.Size = New System.Drawing.Size(832, 253)
        Me.cacher6.TabIndex = 59
        Me.cacher6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'factoa4
        '
        Me.factoa4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.factoa4.Enabled = False
        Me.factoa4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.factoa4.ForeColor = System.Drawing.Color.Teal
        Me.factoa4.Location = New System.Drawing.Point(573, 137)
        Me.factoa4.Multiline = True
        Me.factoa4.Name = "factoa4"
        Me.factoa4.ReadOnly = True
        Me.factoa4.Size = New System.Drawing.Size(48, 30)
        Me.factoa4.TabIndex = 48
        Me.factoa4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'factoa3
        '
        Me.factoa3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.factoa3.Enabled = False
        Me.factoa3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.factoa3.ForeColor = System.Drawing.Color.Teal
        Me.factoa3.Location = New System.Drawing.Point(386, 140)
        Me.factoa3.Multiline = True
        Me.factoa3.Name = "factoa3"
        Me.factoa3.ReadOnly = True
        Me.factoa3.Size = New System.Drawing.Size(53, 30)
        Me.factoa3.TabIndex = 47
        Me.factoa3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox17
        '
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Enabled = False
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Teal
        Me.TextBox17.Location = New System.Drawing.Point(516, 134)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(28, 30)
        Me.TextBox17.TabIndex = 52
        Me.TextBox17.Text = "+"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Enabled = False
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.ForeColor = System.Drawing.Color.Teal
        Me.TextBox18.Location = New System.Drawing.Point(322, 137)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(28, 30)
        Me.TextBox18.TabIndex = 51
        Me.TextBox18.Text = "-"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'factox4
        '
        Me.factox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.factox4.Enabled = False
        Me.factox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.factox4.ForeColor = System.Drawing.Color.Teal
        Me.factox4.Location = New System.Drawing.Point(467, 137)
        Me.factox4.Multiline = True
        Me.factox4.Name = "factox4"
        Me.factox4.ReadOnly = True
        Me.factox4.Size = New System.Drawing.Size(50, 30)
        Me.factox4.TabIndex = 49
        Me.factox4.Text = "x"
        Me.factox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'factox3
        '
        Me.factox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.factox3.Enabled = False
        Me.factox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.factox3.ForeColor = System.Drawing.Color.Teal
        Me.factox3.Location = New System.Drawing.Point(257, 140)
        Me.factox3.Multiline = True
        Me.factox3.Name = "factox3"
        Me.factox3.ReadOnly = True
        Me.factox3.Size = New System.Drawing.Size(58, 30)
        Me.factox3.TabIndex = 50
        Me.factox3.Text = "x"
        Me.factox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox29
        '
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox29.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(537, 121)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(83, 46)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 57
        Me.PictureBox29.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(338, 124)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(100, 46)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 58
        Me.PictureBox30.TabStop = False
        '
        'PictureBox33
        '
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(620, 121)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(13, 47)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 53
        Me.PictureBox33.TabStop = False
        '
        'PictureBox34
        '
        Me.PictureBox34.Image = CType(resources.GetObject("PictureBox34.Image"), System.Drawing.Image)
        Me.PictureBox34.Location = New System.Drawing.Point(439, 124)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(13, 47)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 54
        Me.PictureBox34.TabStop = False
        '
        'PictureBox35
        '
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox35.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(452, 125)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(15, 46)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 55
        Me.PictureBox35.TabStop = False
        '
        'PictureBox36
        '
        Me.PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        Me.PictureBox36.Location = New System.Drawing.Point(240, 124)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(15, 47)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 56
        Me.PictureBox36.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(453, 47)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(13, 47)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 46
        Me.PictureBox24.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(344, 47)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(15, 47)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 45
        Me.PictureBox26.TabStop = False
        '
        'factoa2
        '
        Me.factoa2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.factoa2.Enabled = False
        Me.factoa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.factoa2.ForeColor = System.Drawing.Color.Teal
        Me.factoa2.Location = New System.Drawing.Point(394, 60)
        Me.factoa2.Multiline = True
        Me.factoa2.Name = "factoa2"
        Me.factoa2.ReadOnly = True
        Me.factoa2.Size = New System.Drawing.Size(60, 30)
        Me.factoa2.TabIndex = 41
        Me.factoa2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox13
        '
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Enabled = False
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.Teal
        Me.TextBox13.Location = New System.Drawing.Point(207, 138)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(28, 30)
        Me.TextBox13.TabIndex = 43
        Me.TextBox13.Text = "="
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Enabled = False
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Teal
        Me.TextBox9.Location = New System.Drawing.Point(200, 58)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(28, 30)
        Me.TextBox9.TabIndex = 43
        Me.TextBox9.Text = "="
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Enabled = False
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Teal
        Me.TextBox11.Location = New System.Drawing.Point(302, 58)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(28, 30)
        Me.TextBox11.TabIndex = 43
        Me.TextBox11.Text = "-"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Enabled = False
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Teal
        Me.TextBox6.Location = New System.Drawing.Point(97, 58)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(28, 30)
        Me.TextBox6.TabIndex = 43
        Me.TextBox6.Text = "-"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'factoa1
        '
        Me.factoa1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.factoa1.Enabled = False
        Me.factoa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.factoa1.ForeColor = System.Drawing.Color.Teal
        Me.factoa1.Location = New System.Drawing.Point(138, 58)
        Me.factoa1.Multiline = True
        Me.factoa1.Name = "factoa1"
        Me.factoa1.ReadOnly = True
        Me.factoa1.Size = New System.Drawing.Size(53, 30)
        Me.factoa1.TabIndex = 42
        Me.factoa1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Enabled = False
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Teal
        Me.TextBox12.Location = New System.Drawing.Point(468, 43)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(28, 28)
        Me.TextBox12.TabIndex = 42
        Me.TextBox12.Text = "2"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'factox2
        '
        Me.factox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.factox2.Enabled = False
        Me.factox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.factox2.ForeColor = System.Drawing.Color.Teal
        Me.factox2.Location = New System.Drawing.Point(243, 58)
        Me.factox2.Multiline = True
        Me.factox2.Name = "factox2"
        Me.factox2.ReadOnly = True
        Me.factox2.Size = New System.Drawing.Size(53, 30)
        Me.factox2.TabIndex = 42
        Me.factox2.Text = "x²"
        Me.factox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'factox1
        '
        Me.factox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.factox1.Enabled = False
        Me.factox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.factox1.ForeColor = System.Drawing.Color.Teal
        Me.factox1.Location = New System.Drawing.Point(37, 58)
        Me.factox1.Multiline = True
        Me.factox1.Name = "factox1"
        Me.factox1.ReadOnly = True
        Me.factox1.Size = New System.Drawing.Size(53, 30)
        Me.factox1.TabIndex = 42
        Me.factox1.Text = "x²"
        Me.factox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(346, 46)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(106, 46)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 44
        Me.PictureBox22.TabStop = False
        '
        'Puissances
        '
        Me.Puissances.Controls.Add(Me.TabPage12)
        Me.Puissances.Controls.Add(Me.TabPage13)
        Me.Puissances.Controls.Add(Me.TabPage14)
        Me.Puissances.Controls.Add(Me.TabPage15)
        Me.Puissances.Location = New System.Drawing.Point(16, 332)
        Me.Puissances.Name = "Puissances"
        Me.Puissances.SelectedIndex = 0
        Me.Puissances.Size = New System.Drawing.Size(852, 303)
        Me.Puissances.TabIndex = 24
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage12.Controls.Add(Me.TextBox23)
        Me.TabPage12.Controls.Add(Me.TextBox26)
        Me.TabPage12.Controls.Add(Me.TextBox24)
        Me.TabPage12.Controls.Add(Me.TextBox25)
        Me.TabPage12.Controls.Add(Me.TextBox21)
        Me.TabPage12.Controls.Add(Me.puia)
        Me.TabPage12.Controls.Add(Me.TextBox22)
        Me.TabPage12.Controls.Add(Me.TextBox16)
        Me.TabPage12.Controls.Add(Me.TextBox20)
        Me.TabPage12.Controls.Add(Me.TextBox19)
        Me.TabPage12.Controls.Add(Me.calpuisance)
        Me.TabPage12.Controls.Add(Me.puinbrea)
        Me.TabPage12.Controls.Add(Me.masquerpuissance)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(844, 277)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "Calcul de puissance"
        '
        'masquerpuissance
        '
        Me.masquerpuissance.BackColor = System.Drawing.Color.White
        Me.masquerpuissance.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquerpuissance.Enabled = False
        Me.masquerpuissance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masquerpuissance.ForeColor = System.Drawing.Color.Teal
        Me.masquerpuissance.Location = New System.Drawing.Point(6, 11)
        Me.masquerpuissance.Multiline = True
        Me.masquerpuissance.Name = "masquerpuissance"
        Me.masquerpuissance.ReadOnly = True
        Me.masquerpuissance.Size = New System.Drawing.Size(831, 258)
        Me.masquerpuissance.TabIndex = 49
        '
        'TextBox23
        '
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Enabled = False
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.Teal
        Me.TextBox23.Location = New System.Drawing.Point(96, 118)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(16, 30)
        Me.TextBox23.TabIndex = 49
        Me.TextBox23.Text = "n"
        '
        'TextBox26
        '
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Enabled = False
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.ForeColor = System.Drawing.Color.Teal
        Me.TextBox26.Location = New System.Drawing.Point(110, 171)
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Size = New System.Drawing.Size(170, 30)
        Me.TextBox26.TabIndex = 50
        Me.TextBox26.Text = "n fois"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24
        '
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.Enabled = False
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.ForeColor = System.Drawing.Color.Teal
        Me.TextBox24.Location = New System.Drawing.Point(110, 139)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(170, 30)
        Me.TextBox24.TabIndex = 50
        Me.TextBox24.Text = "=  a x a x .... x a"
        '
        'TextBox25
        '
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Enabled = False
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.Teal
        Me.TextBox25.Location = New System.Drawing.Point(67, 137)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(39, 30)
        Me.TextBox25.TabIndex = 48
        Me.TextBox25.Text = "a"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox21
        '
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.Enabled = False
        Me.TextBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.ForeColor = System.Drawing.Color.Teal
        Me.TextBox21.Location = New System.Drawing.Point(617, 120)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(16, 30)
        Me.TextBox21.TabIndex = 42
        Me.TextBox21.Text = "3"
        '
        'puia
        '
        Me.puia.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.puia.Enabled = False
        Me.puia.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.puia.ForeColor = System.Drawing.Color.Teal
        Me.puia.Location = New System.Drawing.Point(109, 33)
        Me.puia.Multiline = True
        Me.puia.Name = "puia"
        Me.puia.ReadOnly = True
        Me.puia.Size = New System.Drawing.Size(87, 23)
        Me.puia.TabIndex = 43
        Me.puia.Text = "2"
        '
        'TextBox22
        '
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Enabled = False
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.Teal
        Me.TextBox22.Location = New System.Drawing.Point(631, 141)
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(170, 23)
        Me.TextBox22.TabIndex = 43
        Me.TextBox22.Text = "= 5 x 5 x 5 = 125"
        '
        'TextBox16
        '
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Enabled = False
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.Teal
        Me.TextBox16.Location = New System.Drawing.Point(217, 57)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(28, 23)
        Me.TextBox16.TabIndex = 43
        Me.TextBox16.Text = "="
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Enabled = False
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.Color.Teal
        Me.TextBox20.Location = New System.Drawing.Point(588, 139)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(39, 24)
        Me.TextBox20.TabIndex = 42
        Me.TextBox20.Text = "5"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Enabled = False
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.ForeColor = System.Drawing.Color.Teal
        Me.TextBox19.Location = New System.Drawing.Point(396, 141)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(137, 22)
        Me.TextBox19.TabIndex = 42
        Me.TextBox19.Text = "7² = 7 x 7 = 49"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'calpuisance
        '
        Me.calpuisance.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.calpuisance.Enabled = False
        Me.calpuisance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calpuisance.ForeColor = System.Drawing.Color.Teal
        Me.calpuisance.Location = New System.Drawing.Point(277, 59)
        Me.calpuisance.Multiline = True
        Me.calpuisance.Name = "calpuisance"
        Me.calpuisance.ReadOnly = True
        Me.calpuisance.Size = New System.Drawing.Size(545, 21)

    End Sub

End Class
