Partial Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutRootOperations()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatriceSYVEBEX))
        Me.Cofac.ForeColor = System.Drawing.Color.Teal
        Me.Cofac.Location = New System.Drawing.Point(457, 79)
        Me.Cofac.Multiline = True
        Me.Cofac.Name = "Cofac"
        Me.Cofac.ReadOnly = True
        Me.Cofac.Size = New System.Drawing.Size(95, 30)
        Me.Cofac.TabIndex = 13
        Me.Cofac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofac.Visible = False
        Me.cofc2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofc2.Enabled = False
        Me.cofc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofc2.ForeColor = System.Drawing.Color.Teal
        Me.cofc2.Location = New System.Drawing.Point(229, 79)
        Me.cofc2.Multiline = True
        Me.cofc2.Name = "cofc2"
        Me.cofc2.ReadOnly = True
        Me.cofc2.Size = New System.Drawing.Size(65, 30)
        Me.cofc2.TabIndex = 13
        Me.cofc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofc2.Visible = False
        Me.cofa3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofa3.Enabled = False
        Me.cofa3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofa3.ForeColor = System.Drawing.Color.Teal
        Me.cofa3.Location = New System.Drawing.Point(14, 147)
        Me.cofa3.Multiline = True
        Me.cofa3.Name = "cofa3"
        Me.cofa3.ReadOnly = True
        Me.cofa3.Size = New System.Drawing.Size(54, 30)
        Me.cofa3.TabIndex = 11
        Me.cofa3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofa3.Visible = False
        Me.cofc1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofc1.Enabled = False
        Me.cofc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofc1.ForeColor = System.Drawing.Color.Teal
        Me.cofc1.Location = New System.Drawing.Point(229, 25)
        Me.cofc1.Multiline = True
        Me.cofc1.Name = "cofc1"
        Me.cofc1.ReadOnly = True
        Me.cofc1.Size = New System.Drawing.Size(65, 30)
        Me.cofc1.TabIndex = 13
        Me.cofc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofc1.Visible = False
        Me.cofa2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofa2.Enabled = False
        Me.cofa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofa2.ForeColor = System.Drawing.Color.Teal
        Me.cofa2.Location = New System.Drawing.Point(15, 80)
        Me.cofa2.Multiline = True
        Me.cofa2.Name = "cofa2"
        Me.cofa2.ReadOnly = True
        Me.cofa2.Size = New System.Drawing.Size(54, 30)
        Me.cofa2.TabIndex = 11
        Me.cofa2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofa2.Visible = False
        Me.cofabcd2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofabcd2.Enabled = False
        Me.cofabcd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofabcd2.ForeColor = System.Drawing.Color.Teal
        Me.cofabcd2.Location = New System.Drawing.Point(720, 79)
        Me.cofabcd2.Multiline = True
        Me.cofabcd2.Name = "cofabcd2"
        Me.cofabcd2.ReadOnly = True
        Me.cofabcd2.Size = New System.Drawing.Size(66, 30)
        Me.cofabcd2.TabIndex = 12
        Me.cofabcd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofabcd2.Visible = False
        Me.cofabcd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofabcd.Enabled = False
        Me.cofabcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofabcd.ForeColor = System.Drawing.Color.Teal
        Me.cofabcd.Location = New System.Drawing.Point(720, 18)
        Me.cofabcd.Multiline = True
        Me.cofabcd.Name = "cofabcd"
        Me.cofabcd.ReadOnly = True
        Me.cofabcd.Size = New System.Drawing.Size(66, 30)
        Me.cofabcd.TabIndex = 12
        Me.cofabcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofabcd.Visible = False
        Me.cofb3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofb3.Enabled = False
        Me.cofb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofb3.ForeColor = System.Drawing.Color.Teal
        Me.cofb3.Location = New System.Drawing.Point(114, 147)
        Me.cofb3.Multiline = True
        Me.cofb3.Name = "cofb3"
        Me.cofb3.ReadOnly = True
        Me.cofb3.Size = New System.Drawing.Size(61, 30)
        Me.cofb3.TabIndex = 12
        Me.cofb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofb3.Visible = False
        Me.cofab.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofab.Enabled = False
        Me.cofab.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofab.ForeColor = System.Drawing.Color.Teal
        Me.cofab.Location = New System.Drawing.Point(457, 21)
        Me.cofab.Multiline = True
        Me.cofab.Name = "cofab"
        Me.cofab.ReadOnly = True
        Me.cofab.Size = New System.Drawing.Size(95, 30)
        Me.cofab.TabIndex = 12
        Me.cofab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofab.Visible = False
        Me.cofa1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofa1.Enabled = False
        Me.cofa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofa1.ForeColor = System.Drawing.Color.Teal
        Me.cofa1.Location = New System.Drawing.Point(15, 26)
        Me.cofa1.Multiline = True
        Me.cofa1.Name = "cofa1"
        Me.cofa1.ReadOnly = True
        Me.cofa1.Size = New System.Drawing.Size(54, 30)
        Me.cofa1.TabIndex = 11
        Me.cofa1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofa1.Visible = False
        Me.cofb2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofb2.Enabled = False
        Me.cofb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofb2.ForeColor = System.Drawing.Color.Teal
        Me.cofb2.Location = New System.Drawing.Point(115, 80)
        Me.cofb2.Multiline = True
        Me.cofb2.Name = "cofb2"
        Me.cofb2.ReadOnly = True
        Me.cofb2.Size = New System.Drawing.Size(61, 30)
        Me.cofb2.TabIndex = 12
        Me.cofb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofb2.Visible = False
        Me.racine6.Image = CType(resources.GetObject("racine6.Image"), System.Drawing.Image)
        Me.racine6.Location = New System.Drawing.Point(285, 131)
        Me.racine6.Name = "racine6"
        Me.racine6.Size = New System.Drawing.Size(123, 46)
        Me.racine6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.racine6.TabIndex = 16
        Me.racine6.TabStop = False
        Me.racine6.Visible = False
        Me.cofb1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofb1.Enabled = False
        Me.cofb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofb1.ForeColor = System.Drawing.Color.Teal
        Me.cofb1.Location = New System.Drawing.Point(115, 26)
        Me.cofb1.Multiline = True
        Me.cofb1.Name = "cofb1"
        Me.cofb1.ReadOnly = True
        Me.cofb1.Size = New System.Drawing.Size(61, 30)
        Me.cofb1.TabIndex = 12
        Me.cofb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofb1.Visible = False
        Me.racine5.Image = CType(resources.GetObject("racine5.Image"), System.Drawing.Image)
        Me.racine5.Location = New System.Drawing.Point(63, 131)
        Me.racine5.Name = "racine5"
        Me.racine5.Size = New System.Drawing.Size(112, 47)
        Me.racine5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.racine5.TabIndex = 18
        Me.racine5.TabStop = False
        Me.racine5.Visible = False
        Me.racine7.Image = CType(resources.GetObject("racine7.Image"), System.Drawing.Image)
        Me.racine7.Location = New System.Drawing.Point(550, 65)
        Me.racine7.Name = "racine7"
        Me.racine7.Size = New System.Drawing.Size(123, 46)
        Me.racine7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.racine7.TabIndex = 16
        Me.racine7.TabStop = False
        Me.racine7.Visible = False
        Me.racine4.Image = CType(resources.GetObject("racine4.Image"), System.Drawing.Image)
        Me.racine4.Location = New System.Drawing.Point(286, 64)
        Me.racine4.Name = "racine4"
        Me.racine4.Size = New System.Drawing.Size(123, 46)
        Me.racine4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.racine4.TabIndex = 16
        Me.racine4.TabStop = False
        Me.racine4.Visible = False
        Me.racine3.Image = CType(resources.GetObject("racine3.Image"), System.Drawing.Image)
        Me.racine3.Location = New System.Drawing.Point(64, 64)
        Me.racine3.Name = "racine3"
        Me.racine3.Size = New System.Drawing.Size(112, 47)
        Me.racine3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.racine3.TabIndex = 18
        Me.racine3.TabStop = False
        Me.racine3.Visible = False
        Me.racine2.Image = CType(resources.GetObject("racine2.Image"), System.Drawing.Image)
        Me.racine2.Location = New System.Drawing.Point(286, 10)
        Me.racine2.Name = "racine2"
        Me.racine2.Size = New System.Drawing.Size(123, 46)
        Me.racine2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.racine2.TabIndex = 16
        Me.racine2.TabStop = False
        Me.racine2.Visible = False
        Me.racine1.Image = CType(resources.GetObject("racine1.Image"), System.Drawing.Image)
        Me.racine1.Location = New System.Drawing.Point(64, 10)
        Me.racine1.Name = "racine1"
        Me.racine1.Size = New System.Drawing.Size(112, 47)
        Me.racine1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.racine1.TabIndex = 18
        Me.racine1.TabStop = False
        Me.racine1.Visible = False
        Me.TabPage7.Controls.Add(Me.cacher3)
        Me.TabPage7.Controls.Add(Me.EgalDiv2)
        Me.TabPage7.Controls.Add(Me.EgalDiv1)
        Me.TabPage7.Controls.Add(Me.Cofddiv3)
        Me.TabPage7.Controls.Add(Me.Cofddiv2)
        Me.TabPage7.Controls.Add(Me.Cofbdiv3)
        Me.TabPage7.Controls.Add(Me.Cofbdiv2)
        Me.TabPage7.Controls.Add(Me.Cofcdiv3)
        Me.TabPage7.Controls.Add(Me.Cofcdiv2)
        Me.TabPage7.Controls.Add(Me.SigneDiv2)
        Me.TabPage7.Controls.Add(Me.SigneDiv1)
        Me.TabPage7.Controls.Add(Me.Cofadiv3)
        Me.TabPage7.Controls.Add(Me.Cofadiv2)
        Me.TabPage7.Controls.Add(Me.Cofcdiv1)
        Me.TabPage7.Controls.Add(Me.Cofadiv1)
        Me.TabPage7.Controls.Add(Me.RacineDiv7)
        Me.TabPage7.Controls.Add(Me.RacineDiv6)
        Me.TabPage7.Controls.Add(Me.Cofddiv1)
        Me.TabPage7.Controls.Add(Me.RacineDiv4)
        Me.TabPage7.Controls.Add(Me.Cofbdiv1)
        Me.TabPage7.Controls.Add(Me.RacineDiv5)
        Me.TabPage7.Controls.Add(Me.RacineDiv2)
        Me.TabPage7.Controls.Add(Me.RacineDiv3)
        Me.TabPage7.Controls.Add(Me.RacineDiv1)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(848, 278)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = "Division"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.cacher3.BackColor = System.Drawing.Color.White
        Me.cacher3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cacher3.Enabled = False
        Me.cacher3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cacher3.ForeColor = System.Drawing.Color.Teal
        Me.cacher3.Location = New System.Drawing.Point(8, 13)
        Me.cacher3.Multiline = True
        Me.cacher3.Name = "cacher3"
        Me.cacher3.ReadOnly = True
        Me.cacher3.Size = New System.Drawing.Size(832, 253)
        Me.cacher3.TabIndex = 28
        Me.cacher3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EgalDiv2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EgalDiv2.Enabled = False
        Me.EgalDiv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EgalDiv2.ForeColor = System.Drawing.Color.Teal
        Me.EgalDiv2.Location = New System.Drawing.Point(421, 57)
        Me.EgalDiv2.Multiline = True
        Me.EgalDiv2.Name = "EgalDiv2"
        Me.EgalDiv2.ReadOnly = True
        Me.EgalDiv2.Size = New System.Drawing.Size(23, 30)
        Me.EgalDiv2.TabIndex = 27
        Me.EgalDiv2.Text = "="
        Me.EgalDiv2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EgalDiv2.Visible = False
        Me.EgalDiv1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EgalDiv1.Enabled = False
        Me.EgalDiv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EgalDiv1.ForeColor = System.Drawing.Color.Teal
        Me.EgalDiv1.Location = New System.Drawing.Point(189, 63)
        Me.EgalDiv1.Multiline = True
        Me.EgalDiv1.Name = "EgalDiv1"
        Me.EgalDiv1.ReadOnly = True
        Me.EgalDiv1.Size = New System.Drawing.Size(23, 30)
        Me.EgalDiv1.TabIndex = 27
        Me.EgalDiv1.Text = "="
        Me.EgalDiv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EgalDiv1.Visible = False
        Me.Cofddiv3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofddiv3.Enabled = False
        Me.Cofddiv3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofddiv3.ForeColor = System.Drawing.Color.Teal
        Me.Cofddiv3.Location = New System.Drawing.Point(566, 83)
        Me.Cofddiv3.Multiline = True
        Me.Cofddiv3.Name = "Cofddiv3"
        Me.Cofddiv3.ReadOnly = True
        Me.Cofddiv3.Size = New System.Drawing.Size(68, 30)
        Me.Cofddiv3.TabIndex = 20
        Me.Cofddiv3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofddiv3.Visible = False
        Me.Cofddiv2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofddiv2.Enabled = False
        Me.Cofddiv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofddiv2.ForeColor = System.Drawing.Color.Teal
        Me.Cofddiv2.Location = New System.Drawing.Point(337, 87)
        Me.Cofddiv2.Multiline = True
        Me.Cofddiv2.Name = "Cofddiv2"
        Me.Cofddiv2.ReadOnly = True
        Me.Cofddiv2.Size = New System.Drawing.Size(68, 30)
        Me.Cofddiv2.TabIndex = 20
        Me.Cofddiv2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofddiv2.Visible = False
        Me.Cofbdiv3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofbdiv3.Enabled = False
        Me.Cofbdiv3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofbdiv3.ForeColor = System.Drawing.Color.Teal
        Me.Cofbdiv3.Location = New System.Drawing.Point(565, 38)
        Me.Cofbdiv3.Multiline = True
        Me.Cofbdiv3.Name = "Cofbdiv3"
        Me.Cofbdiv3.ReadOnly = True
        Me.Cofbdiv3.Size = New System.Drawing.Size(68, 30)
        Me.Cofbdiv3.TabIndex = 20
        Me.Cofbdiv3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofbdiv3.Visible = False
        Me.Cofbdiv2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofbdiv2.Enabled = False
        Me.Cofbdiv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofbdiv2.ForeColor = System.Drawing.Color.Teal
        Me.Cofbdiv2.Location = New System.Drawing.Point(336, 42)
        Me.Cofbdiv2.Multiline = True
        Me.Cofbdiv2.Name = "Cofbdiv2"
        Me.Cofbdiv2.ReadOnly = True
        Me.Cofbdiv2.Size = New System.Drawing.Size(68, 30)
        Me.Cofbdiv2.TabIndex = 20
        Me.Cofbdiv2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofbdiv2.Visible = False
        Me.Cofcdiv3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofcdiv3.Enabled = False
        Me.Cofcdiv3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofcdiv3.ForeColor = System.Drawing.Color.Teal
        Me.Cofcdiv3.Location = New System.Drawing.Point(454, 82)
        Me.Cofcdiv3.Multiline = True
        Me.Cofcdiv3.Name = "Cofcdiv3"
        Me.Cofcdiv3.ReadOnly = True
        Me.Cofcdiv3.Size = New System.Drawing.Size(65, 30)
        Me.Cofcdiv3.TabIndex = 23
        Me.Cofcdiv3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofcdiv3.Visible = False
        Me.Cofcdiv2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofcdiv2.Enabled = False
        Me.Cofcdiv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofcdiv2.ForeColor = System.Drawing.Color.Teal
        Me.Cofcdiv2.Location = New System.Drawing.Point(225, 86)
        Me.Cofcdiv2.Multiline = True
        Me.Cofcdiv2.Name = "Cofcdiv2"
        Me.Cofcdiv2.ReadOnly = True
        Me.Cofcdiv2.Size = New System.Drawing.Size(65, 30)
        Me.Cofcdiv2.TabIndex = 23
        Me.Cofcdiv2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofcdiv2.Visible = False
        Me.SigneDiv2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneDiv2.Enabled = False
        Me.SigneDiv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneDiv2.ForeColor = System.Drawing.Color.Teal
        Me.SigneDiv2.Location = New System.Drawing.Point(299, 86)
        Me.SigneDiv2.Multiline = True
        Me.SigneDiv2.Name = "SigneDiv2"
        Me.SigneDiv2.ReadOnly = True
        Me.SigneDiv2.Size = New System.Drawing.Size(28, 30)
        Me.SigneDiv2.TabIndex = 23
        Me.SigneDiv2.Text = "x"
        Me.SigneDiv2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SigneDiv2.Visible = False
        Me.SigneDiv1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneDiv1.Enabled = False
        Me.SigneDiv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneDiv1.ForeColor = System.Drawing.Color.Teal
        Me.SigneDiv1.Location = New System.Drawing.Point(299, 41)
        Me.SigneDiv1.Multiline = True
        Me.SigneDiv1.Name = "SigneDiv1"
        Me.SigneDiv1.ReadOnly = True
        Me.SigneDiv1.Size = New System.Drawing.Size(28, 30)
        Me.SigneDiv1.TabIndex = 23
        Me.SigneDiv1.Text = "x"
        Me.SigneDiv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SigneDiv1.Visible = False
        Me.Cofadiv3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofadiv3.Enabled = False
        Me.Cofadiv3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofadiv3.ForeColor = System.Drawing.Color.Teal
        Me.Cofadiv3.Location = New System.Drawing.Point(453, 37)
        Me.Cofadiv3.Multiline = True
        Me.Cofadiv3.Name = "Cofadiv3"
        Me.Cofadiv3.ReadOnly = True
        Me.Cofadiv3.Size = New System.Drawing.Size(65, 30)
        Me.Cofadiv3.TabIndex = 23
        Me.Cofadiv3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofadiv3.Visible = False
        Me.Cofadiv2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofadiv2.Enabled = False
        Me.Cofadiv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofadiv2.ForeColor = System.Drawing.Color.Teal
        Me.Cofadiv2.Location = New System.Drawing.Point(224, 41)
        Me.Cofadiv2.Multiline = True
        Me.Cofadiv2.Name = "Cofadiv2"
        Me.Cofadiv2.ReadOnly = True
        Me.Cofadiv2.Size = New System.Drawing.Size(65, 30)
        Me.Cofadiv2.TabIndex = 23
        Me.Cofadiv2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofadiv2.Visible = False
        Me.Cofcdiv1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofcdiv1.Enabled = False
        Me.Cofcdiv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofcdiv1.ForeColor = System.Drawing.Color.Teal
        Me.Cofcdiv1.Location = New System.Drawing.Point(16, 87)
        Me.Cofcdiv1.Multiline = True
        Me.Cofcdiv1.Name = "Cofcdiv1"
        Me.Cofcdiv1.ReadOnly = True
        Me.Cofcdiv1.Size = New System.Drawing.Size(54, 30)
        Me.Cofcdiv1.TabIndex = 21
        Me.Cofcdiv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofcdiv1.Visible = False
        Me.Cofadiv1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofadiv1.Enabled = False
        Me.Cofadiv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofadiv1.ForeColor = System.Drawing.Color.Teal
        Me.Cofadiv1.Location = New System.Drawing.Point(15, 42)
        Me.Cofadiv1.Multiline = True
        Me.Cofadiv1.Name = "Cofadiv1"
        Me.Cofadiv1.ReadOnly = True
        Me.Cofadiv1.Size = New System.Drawing.Size(54, 30)
        Me.Cofadiv1.TabIndex = 21
        Me.Cofadiv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofadiv1.Visible = False
        Me.RacineDiv7.Image = CType(resources.GetObject("RacineDiv7.Image"), System.Drawing.Image)
        Me.RacineDiv7.Location = New System.Drawing.Point(280, 13)
        Me.RacineDiv7.Name = "RacineDiv7"
        Me.RacineDiv7.Size = New System.Drawing.Size(123, 111)
        Me.RacineDiv7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineDiv7.TabIndex = 25
        Me.RacineDiv7.TabStop = False
        Me.RacineDiv7.Visible = False
        Me.RacineDiv6.Image = CType(resources.GetObject("RacineDiv6.Image"), System.Drawing.Image)
        Me.RacineDiv6.Location = New System.Drawing.Point(511, 67)
        Me.RacineDiv6.Name = "RacineDiv6"
        Me.RacineDiv6.Size = New System.Drawing.Size(123, 46)
        Me.RacineDiv6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineDiv6.TabIndex = 25
        Me.RacineDiv6.TabStop = False
        Me.RacineDiv6.Visible = False
        Me.Cofddiv1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofddiv1.Enabled = False
        Me.Cofddiv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofddiv1.ForeColor = System.Drawing.Color.Teal
        Me.Cofddiv1.Location = New System.Drawing.Point(116, 87)
        Me.Cofddiv1.Multiline = True
        Me.Cofddiv1.Name = "Cofddiv1"
        Me.Cofddiv1.ReadOnly = True
        Me.Cofddiv1.Size = New System.Drawing.Size(61, 30)
        Me.Cofddiv1.TabIndex = 22
        Me.Cofddiv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofddiv1.Visible = False
        Me.RacineDiv4.Image = CType(resources.GetObject("RacineDiv4.Image"), System.Drawing.Image)
        Me.RacineDiv4.Location = New System.Drawing.Point(282, 71)
        Me.RacineDiv4.Name = "RacineDiv4"
        Me.RacineDiv4.Size = New System.Drawing.Size(123, 46)
        Me.RacineDiv4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineDiv4.TabIndex = 25
        Me.RacineDiv4.TabStop = False
        Me.RacineDiv4.Visible = False
        Me.Cofbdiv1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofbdiv1.Enabled = False
        Me.Cofbdiv1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofbdiv1.ForeColor = System.Drawing.Color.Teal
        Me.Cofbdiv1.Location = New System.Drawing.Point(115, 42)
        Me.Cofbdiv1.Multiline = True
        Me.Cofbdiv1.Name = "Cofbdiv1"
        Me.Cofbdiv1.ReadOnly = True
        Me.Cofbdiv1.Size = New System.Drawing.Size(61, 30)
        Me.Cofbdiv1.TabIndex = 22
        Me.Cofbdiv1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofbdiv1.Visible = False
        Me.RacineDiv5.Image = CType(resources.GetObject("RacineDiv5.Image"), System.Drawing.Image)
        Me.RacineDiv5.Location = New System.Drawing.Point(510, 22)
        Me.RacineDiv5.Name = "RacineDiv5"
        Me.RacineDiv5.Size = New System.Drawing.Size(123, 46)
        Me.RacineDiv5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineDiv5.TabIndex = 25
        Me.RacineDiv5.TabStop = False
        Me.RacineDiv5.Visible = False
        Me.RacineDiv2.Image = CType(resources.GetObject("RacineDiv2.Image"), System.Drawing.Image)
        Me.RacineDiv2.Location = New System.Drawing.Point(65, 71)
        Me.RacineDiv2.Name = "RacineDiv2"
        Me.RacineDiv2.Size = New System.Drawing.Size(112, 47)
        Me.RacineDiv2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineDiv2.TabIndex = 26
        Me.RacineDiv2.TabStop = False
        Me.RacineDiv2.Visible = False
        Me.RacineDiv3.Image = CType(resources.GetObject("RacineDiv3.Image"), System.Drawing.Image)
        Me.RacineDiv3.Location = New System.Drawing.Point(281, 26)
        Me.RacineDiv3.Name = "RacineDiv3"
        Me.RacineDiv3.Size = New System.Drawing.Size(123, 46)
        Me.RacineDiv3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineDiv3.TabIndex = 25
        Me.RacineDiv3.TabStop = False
        Me.RacineDiv3.Visible = False
        Me.RacineDiv1.Image = CType(resources.GetObject("RacineDiv1.Image"), System.Drawing.Image)
        Me.RacineDiv1.Location = New System.Drawing.Point(64, 26)
        Me.RacineDiv1.Name = "RacineDiv1"
        Me.RacineDiv1.Size = New System.Drawing.Size(112, 47)
        Me.RacineDiv1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineDiv1.TabIndex = 26
        Me.RacineDiv1.TabStop = False
        Me.RacineDiv1.Visible = False
        Me.TabPage8.Controls.Add(Me.cacher4)
        Me.TabPage8.Controls.Add(Me.EgalConj1)
        Me.TabPage8.Controls.Add(Me.SigneConj2)
        Me.TabPage8.Controls.Add(Me.SigneConj1)
        Me.TabPage8.Controls.Add(Me.Cofdconj2)
        Me.TabPage8.Controls.Add(Me.Cofdconj1)
        Me.TabPage8.Controls.Add(Me.Cofcconj2)
        Me.TabPage8.Controls.Add(Me.Cofcconj1)
        Me.TabPage8.Controls.Add(Me.Cofaconj2)
        Me.TabPage8.Controls.Add(Me.Cofbconj2)
        Me.TabPage8.Controls.Add(Me.Cofaconj1)
        Me.TabPage8.Controls.Add(Me.RacineConj4)
        Me.TabPage8.Controls.Add(Me.Cofbconj1)
        Me.TabPage8.Controls.Add(Me.RacineConj3)
        Me.TabPage8.Controls.Add(Me.RacineConj2)
        Me.TabPage8.Controls.Add(Me.RacineConj1)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(848, 278)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "Conjugué"
        Me.TabPage8.UseVisualStyleBackColor = True
        Me.cacher4.BackColor = System.Drawing.Color.White
        Me.cacher4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cacher4.Enabled = False
        Me.cacher4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cacher4.ForeColor = System.Drawing.Color.Teal
        Me.cacher4.Location = New System.Drawing.Point(8, 13)
        Me.cacher4.Multiline = True
        Me.cacher4.Name = "cacher4"
        Me.cacher4.ReadOnly = True
        Me.cacher4.Size = New System.Drawing.Size(832, 253)
        Me.cacher4.TabIndex = 27
        Me.cacher4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.EgalConj1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EgalConj1.Enabled = False
        Me.EgalConj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EgalConj1.ForeColor = System.Drawing.Color.Teal
        Me.EgalConj1.Location = New System.Drawing.Point(414, 72)
        Me.EgalConj1.Multiline = True
        Me.EgalConj1.Name = "EgalConj1"
        Me.EgalConj1.ReadOnly = True
        Me.EgalConj1.Size = New System.Drawing.Size(23, 30)
        Me.EgalConj1.TabIndex = 26
        Me.EgalConj1.Text = "="
        Me.EgalConj1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SigneConj2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneConj2.Enabled = False
        Me.SigneConj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneConj2.ForeColor = System.Drawing.Color.Teal
        Me.SigneConj2.Location = New System.Drawing.Point(621, 70)
        Me.SigneConj2.Multiline = True
        Me.SigneConj2.Name = "SigneConj2"
        Me.SigneConj2.ReadOnly = True
        Me.SigneConj2.Size = New System.Drawing.Size(29, 30)
        Me.SigneConj2.TabIndex = 23
        Me.SigneConj2.Text = "+"
        Me.SigneConj2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SigneConj1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneConj1.Enabled = False
        Me.SigneConj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneConj1.ForeColor = System.Drawing.Color.Teal
        Me.SigneConj1.Location = New System.Drawing.Point(182, 75)
        Me.SigneConj1.Multiline = True
        Me.SigneConj1.Name = "SigneConj1"
        Me.SigneConj1.ReadOnly = True
        Me.SigneConj1.Size = New System.Drawing.Size(29, 30)
        Me.SigneConj1.TabIndex = 23
        Me.SigneConj1.Text = "+"
        Me.SigneConj1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofdconj2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofdconj2.Enabled = False
        Me.Cofdconj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofdconj2.ForeColor = System.Drawing.Color.Teal
        Me.Cofdconj2.Location = New System.Drawing.Point(772, 70)
        Me.Cofdconj2.Multiline = True
        Me.Cofdconj2.Name = "Cofdconj2"
        Me.Cofdconj2.ReadOnly = True
        Me.Cofdconj2.Size = New System.Drawing.Size(68, 30)
        Me.Cofdconj2.TabIndex = 19
        Me.Cofdconj2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofdconj1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofdconj1.Enabled = False
        Me.Cofdconj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofdconj1.ForeColor = System.Drawing.Color.Teal
        Me.Cofdconj1.Location = New System.Drawing.Point(332, 75)
        Me.Cofdconj1.Multiline = True
        Me.Cofdconj1.Name = "Cofdconj1"
        Me.Cofdconj1.ReadOnly = True
        Me.Cofdconj1.Size = New System.Drawing.Size(68, 30)
        Me.Cofdconj1.TabIndex = 19
        Me.Cofdconj1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofcconj2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofcconj2.Enabled = False
        Me.Cofcconj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofcconj2.ForeColor = System.Drawing.Color.Teal
        Me.Cofcconj2.Location = New System.Drawing.Point(660, 69)
        Me.Cofcconj2.Multiline = True
        Me.Cofcconj2.Name = "Cofcconj2"
        Me.Cofcconj2.ReadOnly = True
        Me.Cofcconj2.Size = New System.Drawing.Size(65, 30)
        Me.Cofcconj2.TabIndex = 22
        Me.Cofcconj2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofcconj1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofcconj1.Enabled = False
        Me.Cofcconj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofcconj1.ForeColor = System.Drawing.Color.Teal
        Me.Cofcconj1.Location = New System.Drawing.Point(220, 74)
        Me.Cofcconj1.Multiline = True
        Me.Cofcconj1.Name = "Cofcconj1"
        Me.Cofcconj1.ReadOnly = True
        Me.Cofcconj1.Size = New System.Drawing.Size(65, 30)
        Me.Cofcconj1.TabIndex = 22
        Me.Cofcconj1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofaconj2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofaconj2.Enabled = False
        Me.Cofaconj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofaconj2.ForeColor = System.Drawing.Color.Teal
        Me.Cofaconj2.Location = New System.Drawing.Point(451, 70)
        Me.Cofaconj2.Multiline = True
        Me.Cofaconj2.Name = "Cofaconj2"
        Me.Cofaconj2.ReadOnly = True
        Me.Cofaconj2.Size = New System.Drawing.Size(54, 30)
        Me.Cofaconj2.TabIndex = 20
        Me.Cofaconj2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofbconj2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofbconj2.Enabled = False
        Me.Cofbconj2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofbconj2.ForeColor = System.Drawing.Color.Teal
        Me.Cofbconj2.Location = New System.Drawing.Point(551, 70)
        Me.Cofbconj2.Multiline = True
        Me.Cofbconj2.Name = "Cofbconj2"
        Me.Cofbconj2.ReadOnly = True
        Me.Cofbconj2.Size = New System.Drawing.Size(61, 30)
        Me.Cofbconj2.TabIndex = 21
        Me.Cofbconj2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cofaconj1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofaconj1.Enabled = False
        Me.Cofaconj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofaconj1.ForeColor = System.Drawing.Color.Teal
        Me.Cofaconj1.Location = New System.Drawing.Point(11, 75)
        Me.Cofaconj1.Multiline = True
        Me.Cofaconj1.Name = "Cofaconj1"
        Me.Cofaconj1.ReadOnly = True
        Me.Cofaconj1.Size = New System.Drawing.Size(54, 30)
        Me.Cofaconj1.TabIndex = 20
        Me.Cofaconj1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RacineConj4.Image = CType(resources.GetObject("RacineConj4.Image"), System.Drawing.Image)
        Me.RacineConj4.Location = New System.Drawing.Point(717, 54)
        Me.RacineConj4.Name = "RacineConj4"
        Me.RacineConj4.Size = New System.Drawing.Size(123, 46)
        Me.RacineConj4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineConj4.TabIndex = 24
        Me.RacineConj4.TabStop = False
        Me.Cofbconj1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofbconj1.Enabled = False
        Me.Cofbconj1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cofbconj1.ForeColor = System.Drawing.Color.Teal
        Me.Cofbconj1.Location = New System.Drawing.Point(111, 75)
        Me.Cofbconj1.Multiline = True
        Me.Cofbconj1.Name = "Cofbconj1"
        Me.Cofbconj1.ReadOnly = True
        Me.Cofbconj1.Size = New System.Drawing.Size(61, 30)
        Me.Cofbconj1.TabIndex = 21
        Me.Cofbconj1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RacineConj3.Image = CType(resources.GetObject("RacineConj3.Image"), System.Drawing.Image)
        Me.RacineConj3.Location = New System.Drawing.Point(500, 54)
        Me.RacineConj3.Name = "RacineConj3"
        Me.RacineConj3.Size = New System.Drawing.Size(112, 47)
        Me.RacineConj3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineConj3.TabIndex = 25
        Me.RacineConj3.TabStop = False
        Me.RacineConj2.Image = CType(resources.GetObject("RacineConj2.Image"), System.Drawing.Image)
        Me.RacineConj2.Location = New System.Drawing.Point(277, 59)
        Me.RacineConj2.Name = "RacineConj2"
        Me.RacineConj2.Size = New System.Drawing.Size(123, 46)
        Me.RacineConj2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineConj2.TabIndex = 24
        Me.RacineConj2.TabStop = False
        Me.RacineConj1.Image = CType(resources.GetObject("RacineConj1.Image"), System.Drawing.Image)
        Me.RacineConj1.Location = New System.Drawing.Point(60, 59)
        Me.RacineConj1.Name = "RacineConj1"
        Me.RacineConj1.Size = New System.Drawing.Size(112, 47)
        Me.RacineConj1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RacineConj1.TabIndex = 25
        Me.RacineConj1.TabStop = False
        Me.TabPage9.Controls.Add(Me.cacher5)
        Me.TabPage9.Controls.Add(Me.PictureBox20)
        Me.TabPage9.Controls.Add(Me.PictureBox32)
        Me.TabPage9.Controls.Add(Me.PictureBox31)
        Me.TabPage9.Controls.Add(Me.TextBox29)
        Me.TabPage9.Controls.Add(Me.TextBox46)
        Me.TabPage9.Controls.Add(Me.TextBox2)
        Me.TabPage9.Controls.Add(Me.cofdsans3)
        Me.TabPage9.Controls.Add(Me.cofdsans4)
        Me.TabPage9.Controls.Add(Me.cofdsans2)
        Me.TabPage9.Controls.Add(Me.cofbsans4)
        Me.TabPage9.Controls.Add(Me.cofddsans3)
        Me.TabPage9.Controls.Add(Me.cofbsans2)
        Me.TabPage9.Controls.Add(Me.cofdsans1)
        Me.TabPage9.Controls.Add(Me.signesans8)
        Me.TabPage9.Controls.Add(Me.signesans5)
        Me.TabPage9.Controls.Add(Me.signesans7)
        Me.TabPage9.Controls.Add(Me.cofbsans1)
        Me.TabPage9.Controls.Add(Me.signesans3)
        Me.TabPage9.Controls.Add(Me.signesans6)
        Me.TabPage9.Controls.Add(Me.signesans4)
        Me.TabPage9.Controls.Add(Me.signesans1)
        Me.TabPage9.Controls.Add(Me.TextBox32)
        Me.TabPage9.Controls.Add(Me.cofsansracine)
        Me.TabPage9.Controls.Add(Me.cofcsans3)
        Me.TabPage9.Controls.Add(Me.signesans2)
        Me.TabPage9.Controls.Add(Me.cofcsans2)
        Me.TabPage9.Controls.Add(Me.PictureBox10)
        Me.TabPage9.Controls.Add(Me.cofcsans4)
        Me.TabPage9.Controls.Add(Me.PictureBox7)
        Me.TabPage9.Controls.Add(Me.cofccsans3)
        Me.TabPage9.Controls.Add(Me.cofasans4)
        Me.TabPage9.Controls.Add(Me.cofcsans1)
        Me.TabPage9.Controls.Add(Me.PictureBox28)
        Me.TabPage9.Controls.Add(Me.cofasans2)
        Me.TabPage9.Controls.Add(Me.PictureBox9)
        Me.TabPage9.Controls.Add(Me.PictureBox27)
        Me.TabPage9.Controls.Add(Me.PictureBox6)
        Me.TabPage9.Controls.Add(Me.PictureBox5)
        Me.TabPage9.Controls.Add(Me.cofasans1)
        Me.TabPage9.Controls.Add(Me.PictureBox25)
        Me.TabPage9.Controls.Add(Me.PictureBox18)
        Me.TabPage9.Controls.Add(Me.PictureBox17)
        Me.TabPage9.Controls.Add(Me.PictureBox23)
        Me.TabPage9.Controls.Add(Me.PictureBox14)
        Me.TabPage9.Controls.Add(Me.PictureBox12)
        Me.TabPage9.Controls.Add(Me.PictureBox21)
        Me.TabPage9.Controls.Add(Me.PictureBox16)
        Me.TabPage9.Controls.Add(Me.PictureBox15)
        Me.TabPage9.Controls.Add(Me.PictureBox19)
        Me.TabPage9.Controls.Add(Me.PictureBox13)
        Me.TabPage9.Controls.Add(Me.PictureBox11)
        Me.TabPage9.Controls.Add(Me.PictureBox8)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(848, 278)
        Me.TabPage9.TabIndex = 4
        Me.TabPage9.Text = "Ecriture sans racine au dénominateur"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(10, 56)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(198, 10)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 40
        Me.PictureBox20.TabStop = False
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox32.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(250, 196)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(442, 10)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 40
        Me.PictureBox32.TabStop = False
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(250, 55)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(429, 14)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 40
        Me.PictureBox31.TabStop = False
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.Enabled = False
        Me.TextBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29.ForeColor = System.Drawing.Color.Teal
        Me.TextBox29.Location = New System.Drawing.Point(684, 50)
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(23, 30)
        Me.TextBox29.TabIndex = 43
        Me.TextBox29.Text = "="
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox46.Enabled = False
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.ForeColor = System.Drawing.Color.Teal
        Me.TextBox46.Location = New System.Drawing.Point(216, 186)
        Me.TextBox46.Multiline = True
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.Size = New System.Drawing.Size(23, 30)
        Me.TextBox46.TabIndex = 43
        Me.TextBox46.Text = "="
        Me.TextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Teal
        Me.TextBox2.Location = New System.Drawing.Point(216, 47)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(23, 30)
        Me.TextBox2.TabIndex = 43
        Me.TextBox2.Text = "="
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofdsans3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofdsans3.Enabled = False
        Me.cofdsans3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofdsans3.ForeColor = System.Drawing.Color.Teal
        Me.cofdsans3.Location = New System.Drawing.Point(618, 75)
        Me.cofdsans3.Multiline = True
        Me.cofdsans3.Name = "cofdsans3"
        Me.cofdsans3.ReadOnly = True
        Me.cofdsans3.Size = New System.Drawing.Size(48, 30)
        Me.cofdsans3.TabIndex = 28
        Me.cofdsans3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofdsans4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofdsans4.Enabled = False
        Me.cofdsans4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofdsans4.ForeColor = System.Drawing.Color.Teal
        Me.cofdsans4.Location = New System.Drawing.Point(625, 155)
        Me.cofdsans4.Multiline = True
        Me.cofdsans4.Name = "cofdsans4"
        Me.cofdsans4.ReadOnly = True
        Me.cofdsans4.Size = New System.Drawing.Size(55, 30)
        Me.cofdsans4.TabIndex = 29
        Me.cofdsans4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofdsans2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofdsans2.Enabled = False
        Me.cofdsans2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofdsans2.ForeColor = System.Drawing.Color.Teal
        Me.cofdsans2.Location = New System.Drawing.Point(405, 78)
        Me.cofdsans2.Multiline = True
        Me.cofdsans2.Name = "cofdsans2"
        Me.cofdsans2.ReadOnly = True
        Me.cofdsans2.Size = New System.Drawing.Size(54, 30)
        Me.cofdsans2.TabIndex = 28
        Me.cofdsans2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofbsans4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofbsans4.Enabled = False
        Me.cofbsans4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofbsans4.ForeColor = System.Drawing.Color.Teal
        Me.cofbsans4.Location = New System.Drawing.Point(405, 158)
        Me.cofbsans4.Multiline = True
        Me.cofbsans4.Name = "cofbsans4"
        Me.cofbsans4.ReadOnly = True
        Me.cofbsans4.Size = New System.Drawing.Size(54, 30)
        Me.cofbsans4.TabIndex = 29
        Me.cofbsans4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofddsans3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofddsans3.Enabled = False
        Me.cofddsans3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofddsans3.ForeColor = System.Drawing.Color.Teal
        Me.cofddsans3.Location = New System.Drawing.Point(616, 22)
        Me.cofddsans3.Multiline = True
        Me.cofddsans3.Name = "cofddsans3"
        Me.cofddsans3.ReadOnly = True
        Me.cofddsans3.Size = New System.Drawing.Size(48, 30)
        Me.cofddsans3.TabIndex = 29
        Me.cofddsans3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofbsans2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofbsans2.Enabled = False
        Me.cofbsans2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofbsans2.ForeColor = System.Drawing.Color.Teal
    End Sub

End Class
