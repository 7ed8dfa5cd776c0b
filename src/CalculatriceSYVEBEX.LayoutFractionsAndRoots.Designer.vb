Partial Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutFractionsAndRoots()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatriceSYVEBEX))
        Me.TabPage4.Controls.Add(Me.FracS5)
        Me.TabPage4.Controls.Add(Me.FracS4)
        Me.TabPage4.Controls.Add(Me.FracS3)
        Me.TabPage4.Controls.Add(Me.FracS2)
        Me.TabPage4.Controls.Add(Me.FracS1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(848, 277)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Les Fractions"
        '
        'Masquefrac
        '
        Me.Masquefrac.BackColor = System.Drawing.Color.White
        Me.Masquefrac.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquefrac.Enabled = False
        Me.Masquefrac.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masquefrac.ForeColor = System.Drawing.Color.Teal
        Me.Masquefrac.Location = New System.Drawing.Point(7, 8)
        Me.Masquefrac.Multiline = True
        Me.Masquefrac.Name = "Masquefrac"
        Me.Masquefrac.ReadOnly = True
        Me.Masquefrac.Size = New System.Drawing.Size(833, 259)
        Me.Masquefrac.TabIndex = 0
        Me.Masquefrac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Teal
        Me.TextBox1.Location = New System.Drawing.Point(774, 86)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(68, 181)
        Me.TextBox1.TabIndex = 1
        '
        'SigneFrac6
        '
        Me.SigneFrac6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneFrac6.Enabled = False
        Me.SigneFrac6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneFrac6.ForeColor = System.Drawing.Color.Teal
        Me.SigneFrac6.Location = New System.Drawing.Point(483, 202)
        Me.SigneFrac6.Multiline = True
        Me.SigneFrac6.Name = "SigneFrac6"
        Me.SigneFrac6.ReadOnly = True
        Me.SigneFrac6.Size = New System.Drawing.Size(72, 30)
        Me.SigneFrac6.TabIndex = 0
        Me.SigneFrac6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SigneFrac6.Visible = False
        '
        'SigneFrac5
        '
        Me.SigneFrac5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneFrac5.Enabled = False
        Me.SigneFrac5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneFrac5.ForeColor = System.Drawing.Color.Teal
        Me.SigneFrac5.Location = New System.Drawing.Point(483, 123)
        Me.SigneFrac5.Multiline = True
        Me.SigneFrac5.Name = "SigneFrac5"
        Me.SigneFrac5.ReadOnly = True
        Me.SigneFrac5.Size = New System.Drawing.Size(72, 30)
        Me.SigneFrac5.TabIndex = 0
        Me.SigneFrac5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SigneFrac5.Visible = False
        '
        'SigneFrac4
        '
        Me.SigneFrac4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneFrac4.Enabled = False
        Me.SigneFrac4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneFrac4.ForeColor = System.Drawing.Color.Teal
        Me.SigneFrac4.Location = New System.Drawing.Point(207, 202)
        Me.SigneFrac4.Multiline = True
        Me.SigneFrac4.Name = "SigneFrac4"
        Me.SigneFrac4.ReadOnly = True
        Me.SigneFrac4.Size = New System.Drawing.Size(72, 30)
        Me.SigneFrac4.TabIndex = 0
        Me.SigneFrac4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SigneFrac3
        '
        Me.SigneFrac3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneFrac3.Enabled = False
        Me.SigneFrac3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneFrac3.ForeColor = System.Drawing.Color.Teal
        Me.SigneFrac3.Location = New System.Drawing.Point(208, 121)
        Me.SigneFrac3.Multiline = True
        Me.SigneFrac3.Name = "SigneFrac3"
        Me.SigneFrac3.ReadOnly = True
        Me.SigneFrac3.Size = New System.Drawing.Size(72, 30)
        Me.SigneFrac3.TabIndex = 0
        Me.SigneFrac3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS18
        '
        Me.FracS18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS18.Enabled = False
        Me.FracS18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS18.ForeColor = System.Drawing.Color.Teal
        Me.FracS18.Location = New System.Drawing.Point(588, 216)
        Me.FracS18.Multiline = True
        Me.FracS18.Name = "FracS18"
        Me.FracS18.ReadOnly = True
        Me.FracS18.Size = New System.Drawing.Size(156, 30)
        Me.FracS18.TabIndex = 0
        Me.FracS18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FracS18.Visible = False
        '
        'FracS16
        '
        Me.FracS16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS16.Enabled = False
        Me.FracS16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS16.ForeColor = System.Drawing.Color.Teal
        Me.FracS16.Location = New System.Drawing.Point(588, 137)
        Me.FracS16.Multiline = True
        Me.FracS16.Name = "FracS16"
        Me.FracS16.ReadOnly = True
        Me.FracS16.Size = New System.Drawing.Size(156, 30)
        Me.FracS16.TabIndex = 0
        Me.FracS16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FracS16.Visible = False
        '
        'SigneFrac2
        '
        Me.SigneFrac2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneFrac2.Enabled = False
        Me.SigneFrac2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneFrac2.ForeColor = System.Drawing.Color.Teal
        Me.SigneFrac2.Location = New System.Drawing.Point(491, 42)
        Me.SigneFrac2.Multiline = True
        Me.SigneFrac2.Name = "SigneFrac2"
        Me.SigneFrac2.ReadOnly = True
        Me.SigneFrac2.Size = New System.Drawing.Size(72, 30)
        Me.SigneFrac2.TabIndex = 0
        Me.SigneFrac2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS14
        '
        Me.FracS14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS14.Enabled = False
        Me.FracS14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS14.ForeColor = System.Drawing.Color.Teal
        Me.FracS14.Location = New System.Drawing.Point(312, 216)
        Me.FracS14.Multiline = True
        Me.FracS14.Name = "FracS14"
        Me.FracS14.ReadOnly = True
        Me.FracS14.Size = New System.Drawing.Size(156, 30)
        Me.FracS14.TabIndex = 0
        Me.FracS14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS10
        '
        Me.FracS10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS10.Enabled = False
        Me.FracS10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS10.ForeColor = System.Drawing.Color.Teal
        Me.FracS10.Location = New System.Drawing.Point(313, 137)
        Me.FracS10.Multiline = True
        Me.FracS10.Name = "FracS10"
        Me.FracS10.ReadOnly = True
        Me.FracS10.Size = New System.Drawing.Size(156, 30)
        Me.FracS10.TabIndex = 0
        Me.FracS10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS12
        '
        Me.FracS12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS12.Enabled = False
        Me.FracS12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS12.ForeColor = System.Drawing.Color.Teal
        Me.FracS12.Location = New System.Drawing.Point(20, 216)
        Me.FracS12.Multiline = True
        Me.FracS12.Name = "FracS12"
        Me.FracS12.ReadOnly = True
        Me.FracS12.Size = New System.Drawing.Size(156, 30)
        Me.FracS12.TabIndex = 0
        Me.FracS12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS17
        '
        Me.FracS17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS17.Enabled = False
        Me.FracS17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS17.ForeColor = System.Drawing.Color.Teal
        Me.FracS17.Location = New System.Drawing.Point(588, 185)
        Me.FracS17.Multiline = True
        Me.FracS17.Name = "FracS17"
        Me.FracS17.ReadOnly = True
        Me.FracS17.Size = New System.Drawing.Size(156, 30)
        Me.FracS17.TabIndex = 0
        Me.FracS17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FracS17.Visible = False
        '
        'FracS8
        '
        Me.FracS8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS8.Enabled = False
        Me.FracS8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS8.ForeColor = System.Drawing.Color.Teal
        Me.FracS8.Location = New System.Drawing.Point(21, 137)
        Me.FracS8.Multiline = True
        Me.FracS8.Name = "FracS8"
        Me.FracS8.ReadOnly = True
        Me.FracS8.Size = New System.Drawing.Size(156, 30)
        Me.FracS8.TabIndex = 0
        Me.FracS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS15
        '
        Me.FracS15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS15.Enabled = False
        Me.FracS15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS15.ForeColor = System.Drawing.Color.Teal
        Me.FracS15.Location = New System.Drawing.Point(588, 106)
        Me.FracS15.Multiline = True
        Me.FracS15.Name = "FracS15"
        Me.FracS15.ReadOnly = True
        Me.FracS15.Size = New System.Drawing.Size(156, 30)
        Me.FracS15.TabIndex = 0
        Me.FracS15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FracS15.Visible = False
        '
        'SigneFrac1
        '
        Me.SigneFrac1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneFrac1.Enabled = False
        Me.SigneFrac1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneFrac1.ForeColor = System.Drawing.Color.Teal
        Me.SigneFrac1.Location = New System.Drawing.Point(208, 40)
        Me.SigneFrac1.Multiline = True
        Me.SigneFrac1.Name = "SigneFrac1"
        Me.SigneFrac1.ReadOnly = True
        Me.SigneFrac1.Size = New System.Drawing.Size(72, 30)
        Me.SigneFrac1.TabIndex = 0
        Me.SigneFrac1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS13
        '
        Me.FracS13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS13.Enabled = False
        Me.FracS13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS13.ForeColor = System.Drawing.Color.Teal
        Me.FracS13.Location = New System.Drawing.Point(312, 185)
        Me.FracS13.Multiline = True
        Me.FracS13.Name = "FracS13"
        Me.FracS13.ReadOnly = True
        Me.FracS13.Size = New System.Drawing.Size(156, 30)
        Me.FracS13.TabIndex = 0
        Me.FracS13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS9
        '
        Me.FracS9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS9.Enabled = False
        Me.FracS9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS9.ForeColor = System.Drawing.Color.Teal
        Me.FracS9.Location = New System.Drawing.Point(313, 106)
        Me.FracS9.Multiline = True
        Me.FracS9.Name = "FracS9"
        Me.FracS9.ReadOnly = True
        Me.FracS9.Size = New System.Drawing.Size(156, 30)
        Me.FracS9.TabIndex = 0
        Me.FracS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS11
        '
        Me.FracS11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS11.Enabled = False
        Me.FracS11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS11.ForeColor = System.Drawing.Color.Teal
        Me.FracS11.Location = New System.Drawing.Point(20, 185)
        Me.FracS11.Multiline = True
        Me.FracS11.Name = "FracS11"
        Me.FracS11.ReadOnly = True
        Me.FracS11.Size = New System.Drawing.Size(156, 30)
        Me.FracS11.TabIndex = 0
        Me.FracS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS7
        '
        Me.FracS7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS7.Enabled = False
        Me.FracS7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS7.ForeColor = System.Drawing.Color.Teal
        Me.FracS7.Location = New System.Drawing.Point(21, 106)
        Me.FracS7.Multiline = True
        Me.FracS7.Name = "FracS7"
        Me.FracS7.ReadOnly = True
        Me.FracS7.Size = New System.Drawing.Size(156, 30)
        Me.FracS7.TabIndex = 0
        Me.FracS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS6
        '
        Me.FracS6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS6.Enabled = False
        Me.FracS6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS6.ForeColor = System.Drawing.Color.Teal
        Me.FracS6.Location = New System.Drawing.Point(580, 56)
        Me.FracS6.Multiline = True
        Me.FracS6.Name = "FracS6"
        Me.FracS6.ReadOnly = True
        Me.FracS6.Size = New System.Drawing.Size(156, 30)
        Me.FracS6.TabIndex = 0
        Me.FracS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS5
        '
        Me.FracS5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS5.Enabled = False
        Me.FracS5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS5.ForeColor = System.Drawing.Color.Teal
        Me.FracS5.Location = New System.Drawing.Point(580, 25)
        Me.FracS5.Multiline = True
        Me.FracS5.Name = "FracS5"
        Me.FracS5.ReadOnly = True
        Me.FracS5.Size = New System.Drawing.Size(156, 30)
        Me.FracS5.TabIndex = 0
        Me.FracS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS4
        '
        Me.FracS4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS4.Enabled = False
        Me.FracS4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS4.ForeColor = System.Drawing.Color.Teal
        Me.FracS4.Location = New System.Drawing.Point(313, 56)
        Me.FracS4.Multiline = True
        Me.FracS4.Name = "FracS4"
        Me.FracS4.ReadOnly = True
        Me.FracS4.Size = New System.Drawing.Size(156, 30)
        Me.FracS4.TabIndex = 0
        Me.FracS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS3
        '
        Me.FracS3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS3.Enabled = False
        Me.FracS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS3.ForeColor = System.Drawing.Color.Teal
        Me.FracS3.Location = New System.Drawing.Point(313, 25)
        Me.FracS3.Multiline = True
        Me.FracS3.Name = "FracS3"
        Me.FracS3.ReadOnly = True
        Me.FracS3.Size = New System.Drawing.Size(156, 30)
        Me.FracS3.TabIndex = 0
        Me.FracS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS2
        '
        Me.FracS2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS2.Enabled = False
        Me.FracS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS2.ForeColor = System.Drawing.Color.Teal
        Me.FracS2.Location = New System.Drawing.Point(21, 56)
        Me.FracS2.Multiline = True
        Me.FracS2.Name = "FracS2"
        Me.FracS2.ReadOnly = True
        Me.FracS2.Size = New System.Drawing.Size(156, 30)
        Me.FracS2.TabIndex = 0
        Me.FracS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FracS1
        '
        Me.FracS1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FracS1.Enabled = False
        Me.FracS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FracS1.ForeColor = System.Drawing.Color.Teal
        Me.FracS1.Location = New System.Drawing.Point(21, 25)
        Me.FracS1.Multiline = True
        Me.FracS1.Name = "FracS1"
        Me.FracS1.ReadOnly = True
        Me.FracS1.Size = New System.Drawing.Size(156, 30)
        Me.FracS1.TabIndex = 0
        Me.FracS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RacineCarre
        '
        Me.RacineCarre.Controls.Add(Me.TabPage5)
        Me.RacineCarre.Controls.Add(Me.Operation)
        Me.RacineCarre.Controls.Add(Me.TabPage7)
        Me.RacineCarre.Controls.Add(Me.TabPage8)
        Me.RacineCarre.Controls.Add(Me.TabPage9)
        Me.RacineCarre.Controls.Add(Me.TabPage6)
        Me.RacineCarre.Location = New System.Drawing.Point(16, 333)
        Me.RacineCarre.Name = "RacineCarre"
        Me.RacineCarre.SelectedIndex = 0
        Me.RacineCarre.Size = New System.Drawing.Size(856, 304)
        Me.RacineCarre.TabIndex = 23
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.cacher1)
        Me.TabPage5.Controls.Add(Me.SigneRac4)
        Me.TabPage5.Controls.Add(Me.Coef6)
        Me.TabPage5.Controls.Add(Me.Coef4)
        Me.TabPage5.Controls.Add(Me.Coef3)
        Me.TabPage5.Controls.Add(Me.Coef5)
        Me.TabPage5.Controls.Add(Me.SigneRac3)
        Me.TabPage5.Controls.Add(Me.SigneRac2)
        Me.TabPage5.Controls.Add(Me.Rac6)
        Me.TabPage5.Controls.Add(Me.FormuleRac)
        Me.TabPage5.Controls.Add(Me.Rac4)
        Me.TabPage5.Controls.Add(Me.Rac5)
        Me.TabPage5.Controls.Add(Me.SymboleRac4)
        Me.TabPage5.Controls.Add(Me.SymboleRac6)
        Me.TabPage5.Controls.Add(Me.Rac3)
        Me.TabPage5.Controls.Add(Me.SymboleRac3)
        Me.TabPage5.Controls.Add(Me.SymboleRac5)
        Me.TabPage5.Controls.Add(Me.SigneRac1)
        Me.TabPage5.Controls.Add(Me.Rac7)
        Me.TabPage5.Controls.Add(Me.Rac2)
        Me.TabPage5.Controls.Add(Me.Coef2)
        Me.TabPage5.Controls.Add(Me.Coef1)
        Me.TabPage5.Controls.Add(Me.Rac1)
        Me.TabPage5.Controls.Add(Me.SymboleRac7)
        Me.TabPage5.Controls.Add(Me.SymboleRac2)
        Me.TabPage5.Controls.Add(Me.SymboleRac1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(848, 278)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Calcule de racines carrées et comparaison"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'cacher1
        '
        Me.cacher1.BackColor = System.Drawing.Color.White
        Me.cacher1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cacher1.Enabled = False
        Me.cacher1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cacher1.ForeColor = System.Drawing.Color.Teal
        Me.cacher1.Location = New System.Drawing.Point(6, 13)
        Me.cacher1.Multiline = True
        Me.cacher1.Name = "cacher1"
        Me.cacher1.ReadOnly = True
        Me.cacher1.Size = New System.Drawing.Size(832, 253)
        Me.cacher1.TabIndex = 1
        Me.cacher1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SigneRac4
        '
        Me.SigneRac4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneRac4.Enabled = False
        Me.SigneRac4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneRac4.ForeColor = System.Drawing.Color.Teal
        Me.SigneRac4.Location = New System.Drawing.Point(504, 41)
        Me.SigneRac4.Multiline = True
        Me.SigneRac4.Name = "SigneRac4"
        Me.SigneRac4.ReadOnly = True
        Me.SigneRac4.Size = New System.Drawing.Size(51, 30)
        Me.SigneRac4.TabIndex = 9
        Me.SigneRac4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SigneRac4.Visible = False
        '
        'Coef6
        '
        Me.Coef6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coef6.Enabled = False
        Me.Coef6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coef6.ForeColor = System.Drawing.Color.Teal
        Me.Coef6.Location = New System.Drawing.Point(294, 215)
        Me.Coef6.Multiline = True
        Me.Coef6.Name = "Coef6"
        Me.Coef6.ReadOnly = True
        Me.Coef6.Size = New System.Drawing.Size(68, 30)
        Me.Coef6.TabIndex = 1
        Me.Coef6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Coef4
        '
        Me.Coef4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coef4.Enabled = False
        Me.Coef4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coef4.ForeColor = System.Drawing.Color.Teal
        Me.Coef4.Location = New System.Drawing.Point(294, 127)
        Me.Coef4.Multiline = True
        Me.Coef4.Name = "Coef4"
        Me.Coef4.ReadOnly = True
        Me.Coef4.Size = New System.Drawing.Size(68, 30)
        Me.Coef4.TabIndex = 1
        Me.Coef4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Coef3
        '
        Me.Coef3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coef3.Enabled = False
        Me.Coef3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coef3.ForeColor = System.Drawing.Color.Teal
        Me.Coef3.Location = New System.Drawing.Point(21, 124)
        Me.Coef3.Multiline = True
        Me.Coef3.Name = "Coef3"
        Me.Coef3.ReadOnly = True
        Me.Coef3.Size = New System.Drawing.Size(68, 30)
        Me.Coef3.TabIndex = 1
        Me.Coef3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Coef5
        '
        Me.Coef5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coef5.Enabled = False
        Me.Coef5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coef5.ForeColor = System.Drawing.Color.Teal
        Me.Coef5.Location = New System.Drawing.Point(22, 219)
        Me.Coef5.Multiline = True
        Me.Coef5.Name = "Coef5"
        Me.Coef5.ReadOnly = True
        Me.Coef5.Size = New System.Drawing.Size(68, 30)
        Me.Coef5.TabIndex = 1
        Me.Coef5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SigneRac3
        '
        Me.SigneRac3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneRac3.Enabled = False
        Me.SigneRac3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneRac3.ForeColor = System.Drawing.Color.Teal
        Me.SigneRac3.Location = New System.Drawing.Point(219, 216)
        Me.SigneRac3.Multiline = True
        Me.SigneRac3.Name = "SigneRac3"
        Me.SigneRac3.ReadOnly = True
        Me.SigneRac3.Size = New System.Drawing.Size(51, 30)
        Me.SigneRac3.TabIndex = 6
        Me.SigneRac3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SigneRac2
        '
        Me.SigneRac2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneRac2.Enabled = False
        Me.SigneRac2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneRac2.ForeColor = System.Drawing.Color.Teal
        Me.SigneRac2.Location = New System.Drawing.Point(222, 127)
        Me.SigneRac2.Multiline = True
        Me.SigneRac2.Name = "SigneRac2"
        Me.SigneRac2.ReadOnly = True
        Me.SigneRac2.Size = New System.Drawing.Size(51, 30)
        Me.SigneRac2.TabIndex = 6
        Me.SigneRac2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rac6
        '
        Me.Rac6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Rac6.Enabled = False
        Me.Rac6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rac6.ForeColor = System.Drawing.Color.Teal
        Me.Rac6.Location = New System.Drawing.Point(409, 211)
        Me.Rac6.Multiline = True
        Me.Rac6.Name = "Rac6"
        Me.Rac6.ReadOnly = True
        Me.Rac6.Size = New System.Drawing.Size(64, 30)
        Me.Rac6.TabIndex = 4
        Me.Rac6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormuleRac
        '
        Me.FormuleRac.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FormuleRac.Enabled = False
        Me.FormuleRac.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormuleRac.ForeColor = System.Drawing.Color.Teal
        Me.FormuleRac.Location = New System.Drawing.Point(521, 122)
        Me.FormuleRac.Multiline = True
        Me.FormuleRac.Name = "FormuleRac"
        Me.FormuleRac.ReadOnly = True
        Me.FormuleRac.Size = New System.Drawing.Size(292, 30)
        Me.FormuleRac.TabIndex = 4
        Me.FormuleRac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rac4
        '
        Me.Rac4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Rac4.Enabled = False
        Me.Rac4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rac4.ForeColor = System.Drawing.Color.Teal
        Me.Rac4.Location = New System.Drawing.Point(409, 124)
        Me.Rac4.Multiline = True
        Me.Rac4.Name = "Rac4"
        Me.Rac4.ReadOnly = True
        Me.Rac4.Size = New System.Drawing.Size(63, 30)
        Me.Rac4.TabIndex = 4
        Me.Rac4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rac5
        '
        Me.Rac5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Rac5.Enabled = False
        Me.Rac5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rac5.ForeColor = System.Drawing.Color.Teal
        Me.Rac5.Location = New System.Drawing.Point(135, 217)
        Me.Rac5.Multiline = True
        Me.Rac5.Name = "Rac5"
        Me.Rac5.ReadOnly = True
        Me.Rac5.Size = New System.Drawing.Size(61, 30)
        Me.Rac5.TabIndex = 5
        Me.Rac5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SymboleRac4
        '
        Me.SymboleRac4.Image = CType(resources.GetObject("SymboleRac4.Image"), System.Drawing.Image)
        Me.SymboleRac4.Location = New System.Drawing.Point(356, 108)
        Me.SymboleRac4.Name = "SymboleRac4"
        Me.SymboleRac4.Size = New System.Drawing.Size(120, 49)
        Me.SymboleRac4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SymboleRac4.TabIndex = 8
        Me.SymboleRac4.TabStop = False
        '
        'SymboleRac6
        '
        Me.SymboleRac6.Image = CType(resources.GetObject("SymboleRac6.Image"), System.Drawing.Image)
        Me.SymboleRac6.Location = New System.Drawing.Point(355, 197)
        Me.SymboleRac6.Name = "SymboleRac6"
        Me.SymboleRac6.Size = New System.Drawing.Size(120, 49)
        Me.SymboleRac6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SymboleRac6.TabIndex = 8
        Me.SymboleRac6.TabStop = False
        '
        'Rac3
        '
        Me.Rac3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Rac3.Enabled = False
        Me.Rac3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rac3.ForeColor = System.Drawing.Color.Teal
        Me.Rac3.Location = New System.Drawing.Point(133, 126)
        Me.Rac3.Multiline = True
        Me.Rac3.Name = "Rac3"
        Me.Rac3.ReadOnly = True
        Me.Rac3.Size = New System.Drawing.Size(66, 30)
        Me.Rac3.TabIndex = 5
        Me.Rac3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SymboleRac3
        '
        Me.SymboleRac3.Image = CType(resources.GetObject("SymboleRac3.Image"), System.Drawing.Image)
        Me.SymboleRac3.Location = New System.Drawing.Point(84, 108)
        Me.SymboleRac3.Name = "SymboleRac3"
        Me.SymboleRac3.Size = New System.Drawing.Size(112, 46)
        Me.SymboleRac3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SymboleRac3.TabIndex = 7
        Me.SymboleRac3.TabStop = False
        '
        'SymboleRac5
        '
        Me.SymboleRac5.Image = CType(resources.GetObject("SymboleRac5.Image"), System.Drawing.Image)
        Me.SymboleRac5.Location = New System.Drawing.Point(84, 203)
        Me.SymboleRac5.Name = "SymboleRac5"
        Me.SymboleRac5.Size = New System.Drawing.Size(112, 46)
        Me.SymboleRac5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SymboleRac5.TabIndex = 7
        Me.SymboleRac5.TabStop = False
        '
        'SigneRac1
        '
        Me.SigneRac1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SigneRac1.Enabled = False
        Me.SigneRac1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SigneRac1.ForeColor = System.Drawing.Color.Teal
        Me.SigneRac1.Location = New System.Drawing.Point(220, 42)
        Me.SigneRac1.Multiline = True
        Me.SigneRac1.Name = "SigneRac1"
        Me.SigneRac1.ReadOnly = True
        Me.SigneRac1.Size = New System.Drawing.Size(51, 30)
        Me.SigneRac1.TabIndex = 2
        Me.SigneRac1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rac7
        '
        Me.Rac7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Rac7.Enabled = False
        Me.Rac7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rac7.ForeColor = System.Drawing.Color.Teal
        Me.Rac7.Location = New System.Drawing.Point(638, 41)
        Me.Rac7.Multiline = True
        Me.Rac7.Name = "Rac7"
        Me.Rac7.ReadOnly = True
        Me.Rac7.Size = New System.Drawing.Size(68, 30)
        Me.Rac7.TabIndex = 1
        Me.Rac7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rac7.Visible = False
        '
        'Rac2
        '
        Me.Rac2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Rac2.Enabled = False
        Me.Rac2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rac2.ForeColor = System.Drawing.Color.Teal
        Me.Rac2.Location = New System.Drawing.Point(409, 42)
        Me.Rac2.Multiline = True
        Me.Rac2.Name = "Rac2"
        Me.Rac2.ReadOnly = True
        Me.Rac2.Size = New System.Drawing.Size(68, 30)
        Me.Rac2.TabIndex = 1
        Me.Rac2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Coef2
        '
        Me.Coef2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coef2.Enabled = False
        Me.Coef2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coef2.ForeColor = System.Drawing.Color.Teal
        Me.Coef2.Location = New System.Drawing.Point(294, 41)
        Me.Coef2.Multiline = True
        Me.Coef2.Name = "Coef2"
        Me.Coef2.ReadOnly = True
        Me.Coef2.Size = New System.Drawing.Size(68, 30)
        Me.Coef2.TabIndex = 1
        Me.Coef2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Coef1
        '
        Me.Coef1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coef1.Enabled = False
        Me.Coef1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coef1.ForeColor = System.Drawing.Color.Teal
        Me.Coef1.Location = New System.Drawing.Point(22, 42)
        Me.Coef1.Multiline = True
        Me.Coef1.Name = "Coef1"
        Me.Coef1.ReadOnly = True
        Me.Coef1.Size = New System.Drawing.Size(68, 30)
        Me.Coef1.TabIndex = 1
        Me.Coef1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Rac1
        '
        Me.Rac1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Rac1.Enabled = False
        Me.Rac1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rac1.ForeColor = System.Drawing.Color.Teal
        Me.Rac1.Location = New System.Drawing.Point(136, 42)
        Me.Rac1.Multiline = True
        Me.Rac1.Name = "Rac1"
        Me.Rac1.ReadOnly = True
        Me.Rac1.Size = New System.Drawing.Size(61, 30)
        Me.Rac1.TabIndex = 1
        Me.Rac1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SymboleRac7
        '
        Me.SymboleRac7.Image = CType(resources.GetObject("SymboleRac7.Image"), System.Drawing.Image)
        Me.SymboleRac7.Location = New System.Drawing.Point(583, 25)
        Me.SymboleRac7.Name = "SymboleRac7"
        Me.SymboleRac7.Size = New System.Drawing.Size(123, 46)
        Me.SymboleRac7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SymboleRac7.TabIndex = 3
        Me.SymboleRac7.TabStop = False
        Me.SymboleRac7.Visible = False
        '
        'SymboleRac2
        '
        Me.SymboleRac2.Image = CType(resources.GetObject("SymboleRac2.Image"), System.Drawing.Image)
        Me.SymboleRac2.Location = New System.Drawing.Point(354, 26)
        Me.SymboleRac2.Name = "SymboleRac2"
        Me.SymboleRac2.Size = New System.Drawing.Size(123, 46)
        Me.SymboleRac2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SymboleRac2.TabIndex = 3
        Me.SymboleRac2.TabStop = False
        '
        'SymboleRac1
        '
        Me.SymboleRac1.Image = CType(resources.GetObject("SymboleRac1.Image"), System.Drawing.Image)
        Me.SymboleRac1.Location = New System.Drawing.Point(85, 26)
        Me.SymboleRac1.Name = "SymboleRac1"
        Me.SymboleRac1.Size = New System.Drawing.Size(112, 47)
        Me.SymboleRac1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SymboleRac1.TabIndex = 3
        Me.SymboleRac1.TabStop = False
        '
        'Operation
        '
        Me.Operation.Controls.Add(Me.cacher2)
        Me.Operation.Controls.Add(Me.Egal3)
        Me.Operation.Controls.Add(Me.Egal2)
        Me.Operation.Controls.Add(Me.signe5)
        Me.Operation.Controls.Add(Me.Egal5)
        Me.Operation.Controls.Add(Me.Egal4)
        Me.Operation.Controls.Add(Me.Egal1)
        Me.Operation.Controls.Add(Me.signe3)
        Me.Operation.Controls.Add(Me.signe4)
        Me.Operation.Controls.Add(Me.signe2)
        Me.Operation.Controls.Add(Me.cofd3)
        Me.Operation.Controls.Add(Me.signe1)
        Me.Operation.Controls.Add(Me.cofbb)
        Me.Operation.Controls.Add(Me.cofd2)
        Me.Operation.Controls.Add(Me.cofc3)
        Me.Operation.Controls.Add(Me.cofd1)
        Me.Operation.Controls.Add(Me.cofcd)
        Me.Operation.Controls.Add(Me.Cofac)
        Me.Operation.Controls.Add(Me.cofc2)
        Me.Operation.Controls.Add(Me.cofa3)
        Me.Operation.Controls.Add(Me.cofc1)
        Me.Operation.Controls.Add(Me.cofa2)
        Me.Operation.Controls.Add(Me.cofabcd2)
        Me.Operation.Controls.Add(Me.cofabcd)
        Me.Operation.Controls.Add(Me.cofb3)
        Me.Operation.Controls.Add(Me.cofab)
        Me.Operation.Controls.Add(Me.cofa1)
        Me.Operation.Controls.Add(Me.cofb2)
        Me.Operation.Controls.Add(Me.racine6)
        Me.Operation.Controls.Add(Me.cofb1)
        Me.Operation.Controls.Add(Me.racine5)
        Me.Operation.Controls.Add(Me.racine7)
        Me.Operation.Controls.Add(Me.racine4)
        Me.Operation.Controls.Add(Me.racine3)
        Me.Operation.Controls.Add(Me.racine2)
        Me.Operation.Controls.Add(Me.racine1)
        Me.Operation.Location = New System.Drawing.Point(4, 22)
        Me.Operation.Name = "Operation"
        Me.Operation.Padding = New System.Windows.Forms.Padding(3)
        Me.Operation.Size = New System.Drawing.Size(848, 278)
        Me.Operation.TabIndex = 1
        Me.Operation.Text = "Addition - Soustraction - Multiplication"
        Me.Operation.UseVisualStyleBackColor = True
        '
        'cacher2
        '
        Me.cacher2.BackColor = System.Drawing.Color.White
        Me.cacher2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cacher2.Enabled = False
        Me.cacher2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cacher2.ForeColor = System.Drawing.Color.Teal
        Me.cacher2.Location = New System.Drawing.Point(8, 9)
        Me.cacher2.Multiline = True
        Me.cacher2.Name = "cacher2"
        Me.cacher2.ReadOnly = True
        Me.cacher2.Size = New System.Drawing.Size(832, 253)
        Me.cacher2.TabIndex = 20
        Me.cacher2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Egal3
        '
        Me.Egal3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Egal3.Enabled = False
        Me.Egal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Egal3.ForeColor = System.Drawing.Color.Teal
        Me.Egal3.Location = New System.Drawing.Point(417, 146)
        Me.Egal3.Multiline = True
        Me.Egal3.Name = "Egal3"
        Me.Egal3.ReadOnly = True
        Me.Egal3.Size = New System.Drawing.Size(23, 30)
        Me.Egal3.TabIndex = 19
        Me.Egal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Egal3.Visible = False
        '
        'Egal2
        '
        Me.Egal2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Egal2.Enabled = False
        Me.Egal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Egal2.ForeColor = System.Drawing.Color.Teal
        Me.Egal2.Location = New System.Drawing.Point(418, 79)
        Me.Egal2.Multiline = True
        Me.Egal2.Name = "Egal2"
        Me.Egal2.ReadOnly = True
        Me.Egal2.Size = New System.Drawing.Size(23, 30)
        Me.Egal2.TabIndex = 19
        Me.Egal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Egal2.Visible = False
        '
        'signe5
        '
        Me.signe5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe5.Enabled = False
        Me.signe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe5.ForeColor = System.Drawing.Color.Teal
        Me.signe5.Location = New System.Drawing.Point(567, 80)
        Me.signe5.Multiline = True
        Me.signe5.Name = "signe5"
        Me.signe5.ReadOnly = True
        Me.signe5.Size = New System.Drawing.Size(25, 30)
        Me.signe5.TabIndex = 19
        Me.signe5.Text = "x"
        Me.signe5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.signe5.Visible = False
        '
        'Egal5
        '
        Me.Egal5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Egal5.Enabled = False
        Me.Egal5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Egal5.ForeColor = System.Drawing.Color.Teal
        Me.Egal5.Location = New System.Drawing.Point(687, 79)
        Me.Egal5.Multiline = True
        Me.Egal5.Name = "Egal5"
        Me.Egal5.ReadOnly = True
        Me.Egal5.Size = New System.Drawing.Size(25, 30)
        Me.Egal5.TabIndex = 19
        Me.Egal5.Text = "="
        Me.Egal5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Egal5.Visible = False
        '
        'Egal4
        '
        Me.Egal4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Egal4.Enabled = False
        Me.Egal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Egal4.ForeColor = System.Drawing.Color.Teal
        Me.Egal4.Location = New System.Drawing.Point(687, 21)
        Me.Egal4.Multiline = True
        Me.Egal4.Name = "Egal4"
        Me.Egal4.ReadOnly = True
        Me.Egal4.Size = New System.Drawing.Size(25, 30)
        Me.Egal4.TabIndex = 19
        Me.Egal4.Text = "="
        Me.Egal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Egal4.Visible = False
        '
        'Egal1
        '
        Me.Egal1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Egal1.Enabled = False
        Me.Egal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Egal1.ForeColor = System.Drawing.Color.Teal
        Me.Egal1.Location = New System.Drawing.Point(418, 25)
        Me.Egal1.Multiline = True
        Me.Egal1.Name = "Egal1"
        Me.Egal1.ReadOnly = True
        Me.Egal1.Size = New System.Drawing.Size(23, 30)
        Me.Egal1.TabIndex = 19
        Me.Egal1.Text = "="
        Me.Egal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Egal1.Visible = False
        '
        'signe3
        '
        Me.signe3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe3.Enabled = False
        Me.signe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe3.ForeColor = System.Drawing.Color.Teal
        Me.signe3.Location = New System.Drawing.Point(186, 147)
        Me.signe3.Multiline = True
        Me.signe3.Name = "signe3"
        Me.signe3.ReadOnly = True
        Me.signe3.Size = New System.Drawing.Size(29, 30)
        Me.signe3.TabIndex = 15
        Me.signe3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.signe3.Visible = False
        '
        'signe4
        '
        Me.signe4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe4.Enabled = False
        Me.signe4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe4.ForeColor = System.Drawing.Color.Teal
        Me.signe4.Location = New System.Drawing.Point(560, 21)
        Me.signe4.Multiline = True
        Me.signe4.Name = "signe4"
        Me.signe4.ReadOnly = True
        Me.signe4.Size = New System.Drawing.Size(24, 30)
        Me.signe4.TabIndex = 15
        Me.signe4.Text = "+"
        Me.signe4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.signe4.Visible = False
        '
        'signe2
        '
        Me.signe2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe2.Enabled = False
        Me.signe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe2.ForeColor = System.Drawing.Color.Teal
        Me.signe2.Location = New System.Drawing.Point(187, 80)
        Me.signe2.Multiline = True
        Me.signe2.Name = "signe2"
        Me.signe2.ReadOnly = True
        Me.signe2.Size = New System.Drawing.Size(29, 30)
        Me.signe2.TabIndex = 15
        Me.signe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.signe2.Visible = False
        '
        'cofd3
        '
        Me.cofd3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofd3.Enabled = False
        Me.cofd3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofd3.ForeColor = System.Drawing.Color.Teal
        Me.cofd3.Location = New System.Drawing.Point(340, 147)
        Me.cofd3.Multiline = True
        Me.cofd3.Name = "cofd3"
        Me.cofd3.ReadOnly = True
        Me.cofd3.Size = New System.Drawing.Size(68, 30)
        Me.cofd3.TabIndex = 10
        Me.cofd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofd3.Visible = False
        '
        'signe1
        '
        Me.signe1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe1.Enabled = False
        Me.signe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe1.ForeColor = System.Drawing.Color.Teal
        Me.signe1.Location = New System.Drawing.Point(187, 26)
        Me.signe1.Multiline = True
        Me.signe1.Name = "signe1"
        Me.signe1.ReadOnly = True
        Me.signe1.Size = New System.Drawing.Size(29, 30)
        Me.signe1.TabIndex = 15
        Me.signe1.Text = "+"
        Me.signe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.signe1.Visible = False
        '
        'cofbb
        '
        Me.cofbb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofbb.Enabled = False
        Me.cofbb.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofbb.ForeColor = System.Drawing.Color.Teal
        Me.cofbb.Location = New System.Drawing.Point(605, 81)
        Me.cofbb.Multiline = True
        Me.cofbb.Name = "cofbb"
        Me.cofbb.ReadOnly = True
        Me.cofbb.Size = New System.Drawing.Size(68, 30)
        Me.cofbb.TabIndex = 10
        Me.cofbb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofbb.Visible = False
        '
        'cofd2
        '
        Me.cofd2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofd2.Enabled = False
        Me.cofd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofd2.ForeColor = System.Drawing.Color.Teal
        Me.cofd2.Location = New System.Drawing.Point(341, 80)
        Me.cofd2.Multiline = True
        Me.cofd2.Name = "cofd2"
        Me.cofd2.ReadOnly = True
        Me.cofd2.Size = New System.Drawing.Size(68, 30)
        Me.cofd2.TabIndex = 10
        Me.cofd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofd2.Visible = False
        '
        'cofc3
        '
        Me.cofc3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofc3.Enabled = False
        Me.cofc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofc3.ForeColor = System.Drawing.Color.Teal
        Me.cofc3.Location = New System.Drawing.Point(228, 146)
        Me.cofc3.Multiline = True
        Me.cofc3.Name = "cofc3"
        Me.cofc3.ReadOnly = True
        Me.cofc3.Size = New System.Drawing.Size(65, 30)
        Me.cofc3.TabIndex = 13
        Me.cofc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofc3.Visible = False
        '
        'cofd1
        '
        Me.cofd1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofd1.Enabled = False
        Me.cofd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofd1.ForeColor = System.Drawing.Color.Teal
        Me.cofd1.Location = New System.Drawing.Point(341, 26)
        Me.cofd1.Multiline = True
        Me.cofd1.Name = "cofd1"
        Me.cofd1.ReadOnly = True
        Me.cofd1.Size = New System.Drawing.Size(68, 30)
        Me.cofd1.TabIndex = 10
        Me.cofd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofd1.Visible = False
        '
        'cofcd
        '
        Me.cofcd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cofcd.Enabled = False
        Me.cofcd.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cofcd.ForeColor = System.Drawing.Color.Teal
        Me.cofcd.Location = New System.Drawing.Point(594, 20)
        Me.cofcd.Multiline = True
        Me.cofcd.Name = "cofcd"
        Me.cofcd.ReadOnly = True
        Me.cofcd.Size = New System.Drawing.Size(85, 30)
        Me.cofcd.TabIndex = 13
        Me.cofcd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cofcd.Visible = False
        '
        'Cofac
        '
        Me.Cofac.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cofac.Enabled = False
        Me.Cofac.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
