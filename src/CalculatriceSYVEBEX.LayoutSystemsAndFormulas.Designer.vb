Partial Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub LayoutSystemsAndFormulas()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatriceSYVEBEX))
        '
        'DistBN
        '
        Me.DistBN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistBN.ForeColor = System.Drawing.Color.Teal
        Me.DistBN.Location = New System.Drawing.Point(197, 639)
        Me.DistBN.Name = "DistBN"
        Me.DistBN.ReadOnly = True
        Me.DistBN.Size = New System.Drawing.Size(131, 23)
        Me.DistBN.TabIndex = 0
        Me.DistBN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DistBM
        '
        Me.DistBM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DistBM.Enabled = False
        Me.DistBM.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistBM.ForeColor = System.Drawing.Color.Teal
        Me.DistBM.Location = New System.Drawing.Point(215, 616)
        Me.DistBM.Name = "DistBM"
        Me.DistBM.ReadOnly = True
        Me.DistBM.Size = New System.Drawing.Size(131, 23)
        Me.DistBM.TabIndex = 0
        Me.DistBM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.DistBM.Visible = False
        '
        'S2
        '
        Me.S2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S2.Enabled = False
        Me.S2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S2.ForeColor = System.Drawing.Color.Teal
        Me.S2.Location = New System.Drawing.Point(163, 297)
        Me.S2.Multiline = True
        Me.S2.Name = "S2"
        Me.S2.ReadOnly = True
        Me.S2.Size = New System.Drawing.Size(563, 30)
        Me.S2.TabIndex = 0
        Me.S2.Visible = False
        '
        'Formule
        '
        Me.Formule.AutoSize = True
        Me.Formule.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Formule.ForeColor = System.Drawing.Color.Red
        Me.Formule.Location = New System.Drawing.Point(36, 142)
        Me.Formule.Name = "Formule"
        Me.Formule.Size = New System.Drawing.Size(83, 22)
        Me.Formule.TabIndex = 8
        Me.Formule.Text = "Formule"
        '
        'Solution
        '
        Me.Solution.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Solution.Enabled = False
        Me.Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Solution.ForeColor = System.Drawing.Color.Teal
        Me.Solution.Location = New System.Drawing.Point(188, 633)
        Me.Solution.Name = "Solution"
        Me.Solution.ReadOnly = True
        Me.Solution.Size = New System.Drawing.Size(149, 23)
        Me.Solution.TabIndex = 1
        Me.Solution.Text = "solution"
        Me.Solution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Solution.Visible = False
        '
        'Systeme
        '
        Me.Systeme.Controls.Add(Me.TabPage1)
        Me.Systeme.Controls.Add(Me.TabPage2)
        Me.Systeme.Controls.Add(Me.TabPage3)
        Me.Systeme.Location = New System.Drawing.Point(16, 333)
        Me.Systeme.Name = "Systeme"
        Me.Systeme.SelectedIndex = 0
        Me.Systeme.Size = New System.Drawing.Size(856, 303)
        Me.Systeme.TabIndex = 19
        Me.Systeme.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Masque1)
        Me.TabPage1.Controls.Add(Me.solutiony3)
        Me.TabPage1.Controls.Add(Me.solutiony2)
        Me.TabPage1.Controls.Add(Me.solutiony)
        Me.TabPage1.Controls.Add(Me.solutionx3)
        Me.TabPage1.Controls.Add(Me.solutionx2)
        Me.TabPage1.Controls.Add(Me.solutionx)
        Me.TabPage1.Controls.Add(Me.DeterminantY2)
        Me.TabPage1.Controls.Add(Me.DeterminantY)
        Me.TabPage1.Controls.Add(Me.DeterminantX2)
        Me.TabPage1.Controls.Add(Me.DeterminantX)
        Me.TabPage1.Controls.Add(Me.Determinant2)
        Me.TabPage1.Controls.Add(Me.Determinant)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(848, 277)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Résolution par déterminant"
        '
        'Masque1
        '
        Me.Masque1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masque1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masque1.Enabled = False
        Me.Masque1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masque1.ForeColor = System.Drawing.Color.Teal
        Me.Masque1.Location = New System.Drawing.Point(6, 6)
        Me.Masque1.Multiline = True
        Me.Masque1.Name = "Masque1"
        Me.Masque1.ReadOnly = True
        Me.Masque1.Size = New System.Drawing.Size(836, 261)
        Me.Masque1.TabIndex = 1
        '
        'solutiony3
        '
        Me.solutiony3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutiony3.Enabled = False
        Me.solutiony3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutiony3.ForeColor = System.Drawing.Color.Teal
        Me.solutiony3.Location = New System.Drawing.Point(551, 222)
        Me.solutiony3.Multiline = True
        Me.solutiony3.Name = "solutiony3"
        Me.solutiony3.ReadOnly = True
        Me.solutiony3.Size = New System.Drawing.Size(160, 32)
        Me.solutiony3.TabIndex = 0
        '
        'solutiony2
        '
        Me.solutiony2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutiony2.Enabled = False
        Me.solutiony2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutiony2.ForeColor = System.Drawing.Color.Teal
        Me.solutiony2.Location = New System.Drawing.Point(551, 187)
        Me.solutiony2.Multiline = True
        Me.solutiony2.Name = "solutiony2"
        Me.solutiony2.ReadOnly = True
        Me.solutiony2.Size = New System.Drawing.Size(160, 32)
        Me.solutiony2.TabIndex = 0
        '
        'solutiony
        '
        Me.solutiony.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutiony.Enabled = False
        Me.solutiony.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutiony.ForeColor = System.Drawing.Color.Teal
        Me.solutiony.Location = New System.Drawing.Point(551, 153)
        Me.solutiony.Multiline = True
        Me.solutiony.Name = "solutiony"
        Me.solutiony.ReadOnly = True
        Me.solutiony.Size = New System.Drawing.Size(160, 32)
        Me.solutiony.TabIndex = 0
        '
        'solutionx3
        '
        Me.solutionx3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutionx3.Enabled = False
        Me.solutionx3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutionx3.ForeColor = System.Drawing.Color.Teal
        Me.solutionx3.Location = New System.Drawing.Point(86, 222)
        Me.solutionx3.Multiline = True
        Me.solutionx3.Name = "solutionx3"
        Me.solutionx3.ReadOnly = True
        Me.solutionx3.Size = New System.Drawing.Size(172, 32)
        Me.solutionx3.TabIndex = 0
        '
        'solutionx2
        '
        Me.solutionx2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutionx2.Enabled = False
        Me.solutionx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutionx2.ForeColor = System.Drawing.Color.Teal
        Me.solutionx2.Location = New System.Drawing.Point(86, 188)
        Me.solutionx2.Multiline = True
        Me.solutionx2.Name = "solutionx2"
        Me.solutionx2.ReadOnly = True
        Me.solutionx2.Size = New System.Drawing.Size(172, 32)
        Me.solutionx2.TabIndex = 0
        '
        'solutionx
        '
        Me.solutionx.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solutionx.Enabled = False
        Me.solutionx.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutionx.ForeColor = System.Drawing.Color.Teal
        Me.solutionx.Location = New System.Drawing.Point(86, 154)
        Me.solutionx.Multiline = True
        Me.solutionx.Name = "solutionx"
        Me.solutionx.ReadOnly = True
        Me.solutionx.Size = New System.Drawing.Size(172, 32)
        Me.solutionx.TabIndex = 0
        '
        'DeterminantY2
        '
        Me.DeterminantY2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeterminantY2.Enabled = False
        Me.DeterminantY2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeterminantY2.ForeColor = System.Drawing.Color.Teal
        Me.DeterminantY2.Location = New System.Drawing.Point(478, 117)
        Me.DeterminantY2.Multiline = True
        Me.DeterminantY2.Name = "DeterminantY2"
        Me.DeterminantY2.ReadOnly = True
        Me.DeterminantY2.Size = New System.Drawing.Size(285, 30)
        Me.DeterminantY2.TabIndex = 0
        '
        'DeterminantY
        '
        Me.DeterminantY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeterminantY.Enabled = False
        Me.DeterminantY.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeterminantY.ForeColor = System.Drawing.Color.Teal
        Me.DeterminantY.Location = New System.Drawing.Point(478, 86)
        Me.DeterminantY.Multiline = True
        Me.DeterminantY.Name = "DeterminantY"
        Me.DeterminantY.ReadOnly = True
        Me.DeterminantY.Size = New System.Drawing.Size(285, 30)
        Me.DeterminantY.TabIndex = 0
        '
        'DeterminantX2
        '
        Me.DeterminantX2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeterminantX2.Enabled = False
        Me.DeterminantX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeterminantX2.ForeColor = System.Drawing.Color.Teal
        Me.DeterminantX2.Location = New System.Drawing.Point(27, 117)
        Me.DeterminantX2.Multiline = True
        Me.DeterminantX2.Name = "DeterminantX2"
        Me.DeterminantX2.ReadOnly = True
        Me.DeterminantX2.Size = New System.Drawing.Size(314, 30)
        Me.DeterminantX2.TabIndex = 0
        '
        'DeterminantX
        '
        Me.DeterminantX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DeterminantX.Enabled = False
        Me.DeterminantX.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DeterminantX.ForeColor = System.Drawing.Color.Teal
        Me.DeterminantX.Location = New System.Drawing.Point(27, 86)
        Me.DeterminantX.Multiline = True
        Me.DeterminantX.Name = "DeterminantX"
        Me.DeterminantX.ReadOnly = True
        Me.DeterminantX.Size = New System.Drawing.Size(314, 30)
        Me.DeterminantX.TabIndex = 0
        '
        'Determinant2
        '
        Me.Determinant2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Determinant2.Enabled = False
        Me.Determinant2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Determinant2.ForeColor = System.Drawing.Color.Teal
        Me.Determinant2.Location = New System.Drawing.Point(243, 46)
        Me.Determinant2.Multiline = True
        Me.Determinant2.Name = "Determinant2"
        Me.Determinant2.ReadOnly = True
        Me.Determinant2.Size = New System.Drawing.Size(371, 30)
        Me.Determinant2.TabIndex = 0
        '
        'Determinant
        '
        Me.Determinant.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Determinant.Enabled = False
        Me.Determinant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Determinant.ForeColor = System.Drawing.Color.Teal
        Me.Determinant.Location = New System.Drawing.Point(243, 13)
        Me.Determinant.Multiline = True
        Me.Determinant.Name = "Determinant"
        Me.Determinant.ReadOnly = True
        Me.Determinant.Size = New System.Drawing.Size(371, 30)
        Me.Determinant.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Masque2)
        Me.TabPage2.Controls.Add(Me.Subtitu6)
        Me.TabPage2.Controls.Add(Me.Subtitu5)
        Me.TabPage2.Controls.Add(Me.Subtitu4)
        Me.TabPage2.Controls.Add(Me.Subtitu3)
        Me.TabPage2.Controls.Add(Me.Subtitu2)
        Me.TabPage2.Controls.Add(Me.Subtitu1)
        Me.TabPage2.Controls.Add(Me.TextBox5)
        Me.TabPage2.Controls.Add(Me.TextBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(848, 277)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Résolution par subtitution"
        '
        'Masque2
        '
        Me.Masque2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masque2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masque2.Enabled = False
        Me.Masque2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masque2.ForeColor = System.Drawing.Color.Teal
        Me.Masque2.Location = New System.Drawing.Point(6, 8)
        Me.Masque2.Multiline = True
        Me.Masque2.Name = "Masque2"
        Me.Masque2.ReadOnly = True
        Me.Masque2.Size = New System.Drawing.Size(827, 261)
        Me.Masque2.TabIndex = 2
        '
        'Subtitu6
        '
        Me.Subtitu6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu6.Enabled = False
        Me.Subtitu6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu6.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu6.Location = New System.Drawing.Point(85, 227)
        Me.Subtitu6.Multiline = True
        Me.Subtitu6.Name = "Subtitu6"
        Me.Subtitu6.ReadOnly = True
        Me.Subtitu6.Size = New System.Drawing.Size(683, 30)
        Me.Subtitu6.TabIndex = 1
        '
        'Subtitu5
        '
        Me.Subtitu5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu5.Enabled = False
        Me.Subtitu5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu5.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu5.Location = New System.Drawing.Point(85, 191)
        Me.Subtitu5.Multiline = True
        Me.Subtitu5.Name = "Subtitu5"
        Me.Subtitu5.ReadOnly = True
        Me.Subtitu5.Size = New System.Drawing.Size(683, 30)
        Me.Subtitu5.TabIndex = 1
        '
        'Subtitu4
        '
        Me.Subtitu4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu4.Enabled = False
        Me.Subtitu4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu4.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu4.Location = New System.Drawing.Point(85, 133)
        Me.Subtitu4.Multiline = True
        Me.Subtitu4.Name = "Subtitu4"
        Me.Subtitu4.ReadOnly = True
        Me.Subtitu4.Size = New System.Drawing.Size(683, 30)
        Me.Subtitu4.TabIndex = 1
        '
        'Subtitu3
        '
        Me.Subtitu3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu3.Enabled = False
        Me.Subtitu3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu3.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu3.Location = New System.Drawing.Point(85, 97)
        Me.Subtitu3.Multiline = True
        Me.Subtitu3.Name = "Subtitu3"
        Me.Subtitu3.ReadOnly = True
        Me.Subtitu3.Size = New System.Drawing.Size(683, 30)
        Me.Subtitu3.TabIndex = 1
        '
        'Subtitu2
        '
        Me.Subtitu2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu2.Enabled = False
        Me.Subtitu2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu2.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu2.Location = New System.Drawing.Point(85, 61)
        Me.Subtitu2.Multiline = True
        Me.Subtitu2.Name = "Subtitu2"
        Me.Subtitu2.ReadOnly = True
        Me.Subtitu2.Size = New System.Drawing.Size(683, 30)
        Me.Subtitu2.TabIndex = 1
        '
        'Subtitu1
        '
        Me.Subtitu1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Subtitu1.Enabled = False
        Me.Subtitu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Subtitu1.ForeColor = System.Drawing.Color.Teal
        Me.Subtitu1.Location = New System.Drawing.Point(85, 25)
        Me.Subtitu1.Multiline = True
        Me.Subtitu1.Name = "Subtitu1"
        Me.Subtitu1.ReadOnly = True
        Me.Subtitu1.Size = New System.Drawing.Size(683, 30)
        Me.Subtitu1.TabIndex = 1
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Enabled = False
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Teal
        Me.TextBox5.Location = New System.Drawing.Point(22, 64)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(51, 20)
        Me.TextBox5.TabIndex = 0
        Me.TextBox5.Text = "(S2)"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Enabled = False
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Teal
        Me.TextBox4.Location = New System.Drawing.Point(22, 25)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(51, 20)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Text = "(S1)"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Masque3)
        Me.TabPage3.Controls.Add(Me.solux2)
        Me.TabPage3.Controls.Add(Me.soluy2)
        Me.TabPage3.Controls.Add(Me.solux1)
        Me.TabPage3.Controls.Add(Me.soluy1)
        Me.TabPage3.Controls.Add(Me.Lineairex4)
        Me.TabPage3.Controls.Add(Me.Lineairey4)
        Me.TabPage3.Controls.Add(Me.Lineairex2)
        Me.TabPage3.Controls.Add(Me.Lineairey2)
        Me.TabPage3.Controls.Add(Me.Coefx1)
        Me.TabPage3.Controls.Add(Me.Coefy1)
        Me.TabPage3.Controls.Add(Me.Coefx2)
        Me.TabPage3.Controls.Add(Me.Lineairex3)
        Me.TabPage3.Controls.Add(Me.Coefy2)
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Controls.Add(Me.Lineairey3)
        Me.TabPage3.Controls.Add(Me.Lineairex)
        Me.TabPage3.Controls.Add(Me.PictureBox2)
        Me.TabPage3.Controls.Add(Me.PictureBox3)
        Me.TabPage3.Controls.Add(Me.Lineairey)
        Me.TabPage3.Controls.Add(Me.PictureBox1)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(848, 277)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Résolution par Combinaison linéaire"
        '
        'Masque3
        '
        Me.Masque3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masque3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masque3.Enabled = False
        Me.Masque3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masque3.ForeColor = System.Drawing.Color.Teal
        Me.Masque3.Location = New System.Drawing.Point(6, 9)
        Me.Masque3.Multiline = True
        Me.Masque3.Name = "Masque3"
        Me.Masque3.ReadOnly = True
        Me.Masque3.Size = New System.Drawing.Size(827, 261)
        Me.Masque3.TabIndex = 0
        '
        'solux2
        '
        Me.solux2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solux2.Enabled = False
        Me.solux2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solux2.ForeColor = System.Drawing.Color.Teal
        Me.solux2.Location = New System.Drawing.Point(512, 213)
        Me.solux2.Multiline = True
        Me.solux2.Name = "solux2"
        Me.solux2.ReadOnly = True
        Me.solux2.Size = New System.Drawing.Size(313, 23)
        Me.solux2.TabIndex = 12
        Me.solux2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'soluy2
        '
        Me.soluy2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.soluy2.Enabled = False
        Me.soluy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.soluy2.ForeColor = System.Drawing.Color.Teal
        Me.soluy2.Location = New System.Drawing.Point(101, 213)
        Me.soluy2.Multiline = True
        Me.soluy2.Name = "soluy2"
        Me.soluy2.ReadOnly = True
        Me.soluy2.Size = New System.Drawing.Size(286, 23)
        Me.soluy2.TabIndex = 12
        Me.soluy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'solux1
        '
        Me.solux1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.solux1.Enabled = False
        Me.solux1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solux1.ForeColor = System.Drawing.Color.Teal
        Me.solux1.Location = New System.Drawing.Point(511, 184)
        Me.solux1.Multiline = True
        Me.solux1.Name = "solux1"
        Me.solux1.ReadOnly = True
        Me.solux1.Size = New System.Drawing.Size(313, 23)
        Me.solux1.TabIndex = 12
        Me.solux1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'soluy1
        '
        Me.soluy1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.soluy1.Enabled = False
        Me.soluy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.soluy1.ForeColor = System.Drawing.Color.Teal
        Me.soluy1.Location = New System.Drawing.Point(100, 184)
        Me.soluy1.Multiline = True
        Me.soluy1.Name = "soluy1"
        Me.soluy1.ReadOnly = True
        Me.soluy1.Size = New System.Drawing.Size(286, 23)
        Me.soluy1.TabIndex = 12
        Me.soluy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lineairex4
        '
        Me.Lineairex4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairex4.Enabled = False
        Me.Lineairex4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairex4.ForeColor = System.Drawing.Color.Teal
        Me.Lineairex4.Location = New System.Drawing.Point(512, 150)
        Me.Lineairex4.Multiline = True
        Me.Lineairex4.Name = "Lineairex4"
        Me.Lineairex4.ReadOnly = True
        Me.Lineairex4.Size = New System.Drawing.Size(313, 23)
        Me.Lineairex4.TabIndex = 12
        '
        'Lineairey4
        '
        Me.Lineairey4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairey4.Enabled = False
        Me.Lineairey4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairey4.ForeColor = System.Drawing.Color.Teal
        Me.Lineairey4.Location = New System.Drawing.Point(101, 150)
        Me.Lineairey4.Multiline = True
        Me.Lineairey4.Name = "Lineairey4"
        Me.Lineairey4.ReadOnly = True
        Me.Lineairey4.Size = New System.Drawing.Size(286, 23)
        Me.Lineairey4.TabIndex = 12
        '
        'Lineairex2
        '
        Me.Lineairex2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairex2.Enabled = False
        Me.Lineairex2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairex2.ForeColor = System.Drawing.Color.Teal
        Me.Lineairex2.Location = New System.Drawing.Point(510, 81)
        Me.Lineairex2.Multiline = True
        Me.Lineairex2.Name = "Lineairex2"
        Me.Lineairex2.ReadOnly = True
        Me.Lineairex2.Size = New System.Drawing.Size(313, 23)
        Me.Lineairex2.TabIndex = 12
        '
        'Lineairey2
        '
        Me.Lineairey2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairey2.Enabled = False
        Me.Lineairey2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairey2.ForeColor = System.Drawing.Color.Teal
        Me.Lineairey2.Location = New System.Drawing.Point(99, 81)
        Me.Lineairey2.Multiline = True
        Me.Lineairey2.Name = "Lineairey2"
        Me.Lineairey2.ReadOnly = True
        Me.Lineairey2.Size = New System.Drawing.Size(286, 23)
        Me.Lineairey2.TabIndex = 12
        '
        'Coefx1
        '
        Me.Coefx1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coefx1.Enabled = False
        Me.Coefx1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefx1.ForeColor = System.Drawing.Color.Teal
        Me.Coefx1.Location = New System.Drawing.Point(417, 81)
        Me.Coefx1.Multiline = True
        Me.Coefx1.Name = "Coefx1"
        Me.Coefx1.ReadOnly = True
        Me.Coefx1.Size = New System.Drawing.Size(69, 23)
        Me.Coefx1.TabIndex = 11
        Me.Coefx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Coefy1
        '
        Me.Coefy1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coefy1.Enabled = False
        Me.Coefy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefy1.ForeColor = System.Drawing.Color.Teal
        Me.Coefy1.Location = New System.Drawing.Point(6, 81)
        Me.Coefy1.Multiline = True
        Me.Coefy1.Name = "Coefy1"
        Me.Coefy1.ReadOnly = True
        Me.Coefy1.Size = New System.Drawing.Size(69, 23)
        Me.Coefy1.TabIndex = 11
        Me.Coefy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Coefx2
        '
        Me.Coefx2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coefx2.Enabled = False
        Me.Coefx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefx2.ForeColor = System.Drawing.Color.Teal
        Me.Coefx2.Location = New System.Drawing.Point(417, 48)
        Me.Coefx2.Multiline = True
        Me.Coefx2.Name = "Coefx2"
        Me.Coefx2.ReadOnly = True
        Me.Coefx2.Size = New System.Drawing.Size(69, 23)
        Me.Coefx2.TabIndex = 11
        Me.Coefx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lineairex3
        '
        Me.Lineairex3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairex3.Enabled = False
        Me.Lineairex3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairex3.ForeColor = System.Drawing.Color.Teal
        Me.Lineairex3.Location = New System.Drawing.Point(511, 117)
        Me.Lineairex3.Multiline = True
        Me.Lineairex3.Name = "Lineairex3"
        Me.Lineairex3.ReadOnly = True
        Me.Lineairex3.Size = New System.Drawing.Size(312, 23)
        Me.Lineairex3.TabIndex = 11
        '
        'Coefy2
        '
        Me.Coefy2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Coefy2.Enabled = False
        Me.Coefy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Coefy2.ForeColor = System.Drawing.Color.Teal
        Me.Coefy2.Location = New System.Drawing.Point(6, 48)
        Me.Coefy2.Multiline = True
        Me.Coefy2.Name = "Coefy2"
        Me.Coefy2.ReadOnly = True
        Me.Coefy2.Size = New System.Drawing.Size(69, 23)
        Me.Coefy2.TabIndex = 11
        Me.Coefy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(487, 113)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 13
        Me.PictureBox4.TabStop = False
        '
        'Lineairey3
        '
        Me.Lineairey3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairey3.Enabled = False
        Me.Lineairey3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairey3.ForeColor = System.Drawing.Color.Teal
        Me.Lineairey3.Location = New System.Drawing.Point(100, 117)
        Me.Lineairey3.Multiline = True
        Me.Lineairey3.Name = "Lineairey3"
        Me.Lineairey3.ReadOnly = True
        Me.Lineairey3.Size = New System.Drawing.Size(285, 23)
        Me.Lineairey3.TabIndex = 11
        '
        'Lineairex
        '
        Me.Lineairex.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairex.Enabled = False
        Me.Lineairex.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairex.ForeColor = System.Drawing.Color.Teal
        Me.Lineairex.Location = New System.Drawing.Point(510, 48)
        Me.Lineairex.Multiline = True
        Me.Lineairex.Name = "Lineairex"
        Me.Lineairex.ReadOnly = True
        Me.Lineairex.Size = New System.Drawing.Size(312, 23)
        Me.Lineairex.TabIndex = 11
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(76, 113)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(487, 44)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 13
        Me.PictureBox3.TabStop = False
        '
        'Lineairey
        '
        Me.Lineairey.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lineairey.Enabled = False
        Me.Lineairey.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lineairey.ForeColor = System.Drawing.Color.Teal
        Me.Lineairey.Location = New System.Drawing.Point(99, 48)
        Me.Lineairey.Multiline = True
        Me.Lineairey.Name = "Lineairey"
        Me.Lineairey.ReadOnly = True
        Me.Lineairey.Size = New System.Drawing.Size(285, 23)
        Me.Lineairey.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(76, 44)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Magenta
        Me.Label5.Location = New System.Drawing.Point(539, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 22)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Elimination de y"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Magenta
        Me.Label4.Location = New System.Drawing.Point(101, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(151, 22)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Elimination de x"
        '
        'equa1
        '
        Me.equa1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.equa1.Enabled = False
        Me.equa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.equa1.ForeColor = System.Drawing.Color.Teal
        Me.equa1.Location = New System.Drawing.Point(737, 223)
        Me.equa1.Name = "equa1"
        Me.equa1.ReadOnly = True
        Me.equa1.Size = New System.Drawing.Size(51, 20)
        Me.equa1.TabIndex = 0
        Me.equa1.Text = "(S1)"
        Me.equa1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.equa1.Visible = False
        '
        'equa2
        '
        Me.equa2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.equa2.Enabled = False
        Me.equa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.equa2.ForeColor = System.Drawing.Color.Teal
        Me.equa2.Location = New System.Drawing.Point(737, 258)
        Me.equa2.Name = "equa2"
        Me.equa2.ReadOnly = True
        Me.equa2.Size = New System.Drawing.Size(51, 20)
        Me.equa2.TabIndex = 0
        Me.equa2.Text = "(S2)"
        Me.equa2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.equa2.Visible = False
        '
        'BtnAide
        '
        Me.BtnAide.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnAide.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAide.ForeColor = System.Drawing.Color.Olive
        Me.BtnAide.Location = New System.Drawing.Point(839, 10)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(39, 28)
        Me.BtnAide.TabIndex = 5
        Me.BtnAide.Text = "?"
        Me.BtnAide.UseVisualStyleBackColor = False
        '
        'Nbre1
        '
        Me.Nbre1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre1.Enabled = False
        Me.Nbre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre1.Location = New System.Drawing.Point(14, 100)
        Me.Nbre1.Multiline = True
        Me.Nbre1.Name = "Nbre1"
        Me.Nbre1.Size = New System.Drawing.Size(118, 28)
        Me.Nbre1.TabIndex = 7
        Me.Nbre1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre2
        '
        Me.Nbre2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre2.Enabled = False
        Me.Nbre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre2.Location = New System.Drawing.Point(137, 100)
        Me.Nbre2.Multiline = True
        Me.Nbre2.Name = "Nbre2"
        Me.Nbre2.Size = New System.Drawing.Size(118, 28)
        Me.Nbre2.TabIndex = 7
        Me.Nbre2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre3
        '
        Me.Nbre3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre3.Enabled = False
        Me.Nbre3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre3.Location = New System.Drawing.Point(260, 100)
        Me.Nbre3.Multiline = True
        Me.Nbre3.Name = "Nbre3"
        Me.Nbre3.Size = New System.Drawing.Size(118, 28)
        Me.Nbre3.TabIndex = 7
        Me.Nbre3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre4
        '
        Me.Nbre4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre4.Enabled = False
        Me.Nbre4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre4.Location = New System.Drawing.Point(385, 100)
        Me.Nbre4.Multiline = True
        Me.Nbre4.Name = "Nbre4"
        Me.Nbre4.Size = New System.Drawing.Size(118, 28)
        Me.Nbre4.TabIndex = 7
        Me.Nbre4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre5
        '
        Me.Nbre5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre5.Enabled = False
        Me.Nbre5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre5.Location = New System.Drawing.Point(510, 100)
        Me.Nbre5.Multiline = True
        Me.Nbre5.Name = "Nbre5"
        Me.Nbre5.Size = New System.Drawing.Size(118, 28)
        Me.Nbre5.TabIndex = 7
        Me.Nbre5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon2
        '
        Me.Tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2.Enabled = False
        Me.Tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2.Location = New System.Drawing.Point(770, 178)
        Me.Tampon2.Name = "Tampon2"
        Me.Tampon2.ReadOnly = True
        Me.Tampon2.Size = New System.Drawing.Size(83, 23)
        Me.Tampon2.TabIndex = 1
        Me.Tampon2.Text = "tampon2"
        Me.Tampon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon2.Visible = False
        '
        'Nbre6
        '
        Me.Nbre6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre6.Enabled = False
        Me.Nbre6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre6.Location = New System.Drawing.Point(635, 100)
        Me.Nbre6.Multiline = True
        Me.Nbre6.Name = "Nbre6"
        Me.Nbre6.Size = New System.Drawing.Size(118, 28)
        Me.Nbre6.TabIndex = 7
        Me.Nbre6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Entree1
        '
        Me.Entree1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Entree1.Enabled = False
        Me.Entree1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entree1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Entree1.Location = New System.Drawing.Point(14, 71)
        Me.Entree1.Multiline = True
        Me.Entree1.Name = "Entree1"
        Me.Entree1.Size = New System.Drawing.Size(118, 28)
        Me.Entree1.TabIndex = 7
        Me.Entree1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Entree2
        '
        Me.Entree2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Entree2.Enabled = False
        Me.Entree2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entree2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Entree2.Location = New System.Drawing.Point(137, 71)
        Me.Entree2.Multiline = True
        Me.Entree2.Name = "Entree2"
        Me.Entree2.Size = New System.Drawing.Size(118, 28)
        Me.Entree2.TabIndex = 7
        Me.Entree2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Entree3
        '
        Me.Entree3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Entree3.Enabled = False
        Me.Entree3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entree3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Entree3.Location = New System.Drawing.Point(260, 71)
        Me.Entree3.Multiline = True
        Me.Entree3.Name = "Entree3"
        Me.Entree3.Size = New System.Drawing.Size(118, 28)
        Me.Entree3.TabIndex = 7
        Me.Entree3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Entree4
        '
        Me.Entree4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Entree4.Enabled = False
        Me.Entree4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entree4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Entree4.Location = New System.Drawing.Point(385, 71)
        Me.Entree4.Multiline = True
        Me.Entree4.Name = "Entree4"
        Me.Entree4.Size = New System.Drawing.Size(118, 28)
        Me.Entree4.TabIndex = 7
        Me.Entree4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Entree5
        '
        Me.Entree5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Entree5.Enabled = False
        Me.Entree5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entree5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Entree5.Location = New System.Drawing.Point(510, 71)
        Me.Entree5.Multiline = True
        Me.Entree5.Name = "Entree5"
        Me.Entree5.Size = New System.Drawing.Size(118, 28)
        Me.Entree5.TabIndex = 7
        Me.Entree5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Entree6
        '
        Me.Entree6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Entree6.Enabled = False
        Me.Entree6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entree6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Entree6.Location = New System.Drawing.Point(635, 71)
        Me.Entree6.Multiline = True
        Me.Entree6.Name = "Entree6"
        Me.Entree6.Size = New System.Drawing.Size(118, 28)
        Me.Entree6.TabIndex = 7
        Me.Entree6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Figure
        '
        Me.Figure.Image = CType(resources.GetObject("Figure.Image"), System.Drawing.Image)
        Me.Figure.Location = New System.Drawing.Point(234, 280)
        Me.Figure.Name = "Figure"
        Me.Figure.Size = New System.Drawing.Size(420, 329)
        Me.Figure.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Figure.TabIndex = 20
        Me.Figure.TabStop = False
        Me.Figure.Visible = False
        '
        'Entree7
        '
        Me.Entree7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Entree7.Enabled = False
        Me.Entree7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entree7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Entree7.Location = New System.Drawing.Point(760, 71)
        Me.Entree7.Multiline = True
        Me.Entree7.Name = "Entree7"
        Me.Entree7.Size = New System.Drawing.Size(118, 28)
        Me.Entree7.TabIndex = 7
        Me.Entree7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbre7
        '
        Me.Nbre7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbre7.Enabled = False
        Me.Nbre7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbre7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nbre7.Location = New System.Drawing.Point(760, 100)
        Me.Nbre7.Multiline = True
        Me.Nbre7.Name = "Nbre7"
        Me.Nbre7.Size = New System.Drawing.Size(118, 28)
        Me.Nbre7.TabIndex = 7
        Me.Nbre7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ImageFormule
        '
        Me.ImageFormule.Location = New System.Drawing.Point(136, 140)
        Me.ImageFormule.Name = "ImageFormule"
        Me.ImageFormule.Size = New System.Drawing.Size(113, 29)
        Me.ImageFormule.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ImageFormule.TabIndex = 21
        Me.ImageFormule.TabStop = False
        '
        'BtnEffacer
        '
        Me.BtnEffacer.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnEffacer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEffacer.ForeColor = System.Drawing.Color.White
        Me.BtnEffacer.Location = New System.Drawing.Point(768, 136)
        Me.BtnEffacer.Name = "BtnEffacer"
        Me.BtnEffacer.Size = New System.Drawing.Size(113, 33)
        Me.BtnEffacer.TabIndex = 5
        Me.BtnEffacer.Text = "Effacer"
        Me.BtnEffacer.UseVisualStyleBackColor = False
        '
        'ValeurACalculer
        '
        Me.ValeurACalculer.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ValeurACalculer.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ValeurACalculer.Enabled = False
        Me.ValeurACalculer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurACalculer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValeurACalculer.FormattingEnabled = True
        Me.ValeurACalculer.Location = New System.Drawing.Point(510, 9)
        Me.ValeurACalculer.Name = "ValeurACalculer"
        Me.ValeurACalculer.Size = New System.Drawing.Size(323, 28)
        Me.ValeurACalculer.TabIndex = 16
        Me.ValeurACalculer.Text = "Valeur à calculer"
        '
        'ImageFormule2
        '
        Me.ImageFormule2.Location = New System.Drawing.Point(425, 140)
        Me.ImageFormule2.Name = "ImageFormule2"
        Me.ImageFormule2.Size = New System.Drawing.Size(113, 29)
        Me.ImageFormule2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ImageFormule2.TabIndex = 21
        Me.ImageFormule2.TabStop = False
        '
        'Fraction
        '
        Me.Fraction.Controls.Add(Me.TabPage4)
        Me.Fraction.Location = New System.Drawing.Point(16, 335)
        Me.Fraction.Name = "Fraction"
        Me.Fraction.SelectedIndex = 0
        Me.Fraction.Size = New System.Drawing.Size(856, 303)
        Me.Fraction.TabIndex = 22
        Me.Fraction.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.Masquefrac)
        Me.TabPage4.Controls.Add(Me.TextBox1)
        Me.TabPage4.Controls.Add(Me.SigneFrac6)
        Me.TabPage4.Controls.Add(Me.SigneFrac5)
        Me.TabPage4.Controls.Add(Me.SigneFrac4)
        Me.TabPage4.Controls.Add(Me.SigneFrac3)
        Me.TabPage4.Controls.Add(Me.FracS18)
        Me.TabPage4.Controls.Add(Me.FracS16)
        Me.TabPage4.Controls.Add(Me.SigneFrac2)
        Me.TabPage4.Controls.Add(Me.FracS14)
        Me.TabPage4.Controls.Add(Me.FracS10)
        Me.TabPage4.Controls.Add(Me.FracS12)
        Me.TabPage4.Controls.Add(Me.FracS17)
        Me.TabPage4.Controls.Add(Me.FracS8)
        Me.TabPage4.Controls.Add(Me.FracS15)
        Me.TabPage4.Controls.Add(Me.SigneFrac1)
        Me.TabPage4.Controls.Add(Me.FracS13)
        Me.TabPage4.Controls.Add(Me.FracS9)
        Me.TabPage4.Controls.Add(Me.FracS11)
        Me.TabPage4.Controls.Add(Me.FracS7)
        Me.TabPage4.Controls.Add(Me.FracS6)
    End Sub

End Class
