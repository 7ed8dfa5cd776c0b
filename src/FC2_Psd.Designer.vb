<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FC2_Psd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FC2_Psd))
        Me.TabMatiere = New System.Windows.Forms.TabControl()
        Me.T_Resume = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Cacher5 = New System.Windows.Forms.TextBox()
        Me.Cacher6 = New System.Windows.Forms.TextBox()
        Me.Cacher4 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Cacher7 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.NbreC = New System.Windows.Forms.NumericUpDown()
        Me.NbreB = New System.Windows.Forms.NumericUpDown()
        Me.NbreA = New System.Windows.Forms.NumericUpDown()
        Me.cacher3 = New System.Windows.Forms.TextBox()
        Me.Cacher2 = New System.Windows.Forms.TextBox()
        Me.X2Valeur = New System.Windows.Forms.TextBox()
        Me.X2Denominateur = New System.Windows.Forms.TextBox()
        Me.X2Numerateur = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.X1Valeur = New System.Windows.Forms.TextBox()
        Me.X1Denominateur = New System.Windows.Forms.TextBox()
        Me.X1Numerateur = New System.Windows.Forms.TextBox()
        Me.xDouble = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CalculerSolution2 = New System.Windows.Forms.Button()
        Me.CalculerDiscriminant2 = New System.Windows.Forms.Button()
        Me.ValiderEquation = New System.Windows.Forms.Button()
        Me.Discri0 = New System.Windows.Forms.TextBox()
        Me.Equation2 = New System.Windows.Forms.TextBox()
        Me.EnsembleSolution2 = New System.Windows.Forms.TextBox()
        Me.Observation2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.T_Exercices = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Cacher1 = New System.Windows.Forms.TextBox()
        Me.NbrA2 = New System.Windows.Forms.TextBox()
        Me.S2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.NbrA1 = New System.Windows.Forms.TextBox()
        Me.S1 = New System.Windows.Forms.TextBox()
        Me.discri = New System.Windows.Forms.TextBox()
        Me.S4 = New System.Windows.Forms.TextBox()
        Me.S3 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.solutionCanonique = New System.Windows.Forms.Button()
        Me.genererPolynome = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NbrA3 = New System.Windows.Forms.TextBox()
        Me.NbrC = New System.Windows.Forms.TextBox()
        Me.Nbr2A2 = New System.Windows.Forms.TextBox()
        Me.NbrA4 = New System.Windows.Forms.TextBox()
        Me.NbrB2 = New System.Windows.Forms.TextBox()
        Me.Nbr2A1 = New System.Windows.Forms.TextBox()
        Me.NbrB1 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Polynome = New System.Windows.Forms.TextBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CalculSolution = New System.Windows.Forms.Button()
        Me.CalculDiscriminant = New System.Windows.Forms.Button()
        Me.GenererEquation = New System.Windows.Forms.Button()
        Me.Discriminant = New System.Windows.Forms.TextBox()
        Me.EnsembleSolution = New System.Windows.Forms.TextBox()
        Me.racine = New System.Windows.Forms.TextBox()
        Me.observation = New System.Windows.Forms.TextBox()
        Me.equation = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TabMatiere.SuspendLayout()
        Me.T_Resume.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.NbreC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NbreB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NbreA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Exercices.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.T_Resume)
        Me.TabMatiere.Controls.Add(Me.T_Exercices)
        Me.TabMatiere.Location = New System.Drawing.Point(19, 6)
        Me.TabMatiere.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(852, 597)
        Me.TabMatiere.TabIndex = 0
        '
        'T_Resume
        '
        Me.T_Resume.Controls.Add(Me.Panel8)
        Me.T_Resume.Controls.Add(Me.Panel7)
        Me.T_Resume.Controls.Add(Me.Panel6)
        Me.T_Resume.Location = New System.Drawing.Point(4, 28)
        Me.T_Resume.Name = "T_Resume"
        Me.T_Resume.Padding = New System.Windows.Forms.Padding(3)
        Me.T_Resume.Size = New System.Drawing.Size(844, 565)
        Me.T_Resume.TabIndex = 11
        Me.T_Resume.Text = "General"
        Me.T_Resume.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.Cacher5)
        Me.Panel8.Controls.Add(Me.Cacher6)
        Me.Panel8.Controls.Add(Me.Cacher4)
        Me.Panel8.Controls.Add(Me.Button3)
        Me.Panel8.Controls.Add(Me.Button2)
        Me.Panel8.Controls.Add(Me.Button1)
        Me.Panel8.Controls.Add(Me.PictureBox2)
        Me.Panel8.Controls.Add(Me.PictureBox1)
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Controls.Add(Me.Label11)
        Me.Panel8.Controls.Add(Me.Label13)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Location = New System.Drawing.Point(3, 7)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(415, 555)
        Me.Panel8.TabIndex = 4
        '
        'Cacher5
        '
        Me.Cacher5.BackColor = System.Drawing.Color.White
        Me.Cacher5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cacher5.Enabled = False
        Me.Cacher5.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cacher5.Location = New System.Drawing.Point(6, 142)
        Me.Cacher5.Multiline = True
        Me.Cacher5.Name = "Cacher5"
        Me.Cacher5.ReadOnly = True
        Me.Cacher5.Size = New System.Drawing.Size(401, 329)
        Me.Cacher5.TabIndex = 22
        Me.Cacher5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cacher6
        '
        Me.Cacher6.BackColor = System.Drawing.Color.White
        Me.Cacher6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cacher6.Enabled = False
        Me.Cacher6.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cacher6.Location = New System.Drawing.Point(3, 482)
        Me.Cacher6.Multiline = True
        Me.Cacher6.Name = "Cacher6"
        Me.Cacher6.ReadOnly = True
        Me.Cacher6.Size = New System.Drawing.Size(401, 71)
        Me.Cacher6.TabIndex = 22
        Me.Cacher6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cacher4
        '
        Me.Cacher4.BackColor = System.Drawing.Color.White
        Me.Cacher4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cacher4.Enabled = False
        Me.Cacher4.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cacher4.Location = New System.Drawing.Point(7, 37)
        Me.Cacher4.Multiline = True
        Me.Cacher4.Name = "Cacher4"
        Me.Cacher4.ReadOnly = True
        Me.Cacher4.Size = New System.Drawing.Size(401, 100)
        Me.Cacher4.TabIndex = 22
        Me.Cacher4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(343, 447)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(46, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "↑"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(356, 111)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(46, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "↑"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(359, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(46, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "↑"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 483)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(331, 65)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 145)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(331, 278)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Teal
        Me.Label15.Location = New System.Drawing.Point(101, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(313, 22)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "a ≠ 0 (This condition is obligatory )"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(57, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 22)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "NB : "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Olive
        Me.Label11.Location = New System.Drawing.Point(164, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(222, 22)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "with a, b and c being real"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(116, 447)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(197, 22)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "is called discriminant"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Olive
        Me.Label3.Location = New System.Drawing.Point(15, 447)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 22)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "∆ = b²- 4ac"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(3, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(163, 22)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "P(x) = ax² + bx + c"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(83, 110)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(156, 24)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Canonical form "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(48, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(283, 24)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Polynomial of second degree"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.Cacher7)
        Me.Panel7.Controls.Add(Me.TextBox5)
        Me.Panel7.Controls.Add(Me.TextBox3)
        Me.Panel7.Controls.Add(Me.TextBox2)
        Me.Panel7.Controls.Add(Me.Label16)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.PictureBox3)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Location = New System.Drawing.Point(419, 375)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(415, 184)
        Me.Panel7.TabIndex = 3
        '
        'Cacher7
        '
        Me.Cacher7.BackColor = System.Drawing.Color.White
        Me.Cacher7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cacher7.Enabled = False
        Me.Cacher7.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cacher7.Location = New System.Drawing.Point(9, 39)
        Me.Cacher7.Multiline = True
        Me.Cacher7.Name = "Cacher7"
        Me.Cacher7.ReadOnly = True
        Me.Cacher7.Size = New System.Drawing.Size(401, 141)
        Me.Cacher7.TabIndex = 21
        Me.Cacher7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Teal
        Me.Label16.Location = New System.Drawing.Point(73, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(242, 22)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Sign of a if   ∆  = 0   or   ∆ < 0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Cambria", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(17, 145)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 22)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "NB : "
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(359, 10)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(46, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "↑"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(10, 47)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(396, 75)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(38, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(159, 24)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Sign polynomial"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.NbreC)
        Me.Panel6.Controls.Add(Me.NbreB)
        Me.Panel6.Controls.Add(Me.NbreA)
        Me.Panel6.Controls.Add(Me.cacher3)
        Me.Panel6.Controls.Add(Me.Cacher2)
        Me.Panel6.Controls.Add(Me.X2Valeur)
        Me.Panel6.Controls.Add(Me.X2Denominateur)
        Me.Panel6.Controls.Add(Me.X2Numerateur)
        Me.Panel6.Controls.Add(Me.TextBox45)
        Me.Panel6.Controls.Add(Me.X1Valeur)
        Me.Panel6.Controls.Add(Me.X1Denominateur)
        Me.Panel6.Controls.Add(Me.X1Numerateur)
        Me.Panel6.Controls.Add(Me.xDouble)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.CalculerSolution2)
        Me.Panel6.Controls.Add(Me.CalculerDiscriminant2)
        Me.Panel6.Controls.Add(Me.ValiderEquation)
        Me.Panel6.Controls.Add(Me.Discri0)
        Me.Panel6.Controls.Add(Me.Equation2)
        Me.Panel6.Controls.Add(Me.EnsembleSolution2)
        Me.Panel6.Controls.Add(Me.Observation2)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.PictureBox4)
        Me.Panel6.Controls.Add(Me.PictureBox5)
        Me.Panel6.Location = New System.Drawing.Point(419, 7)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(415, 367)
        Me.Panel6.TabIndex = 2
        '
        'NbreC
        '
        Me.NbreC.Location = New System.Drawing.Point(332, 30)
        Me.NbreC.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NbreC.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NbreC.Name = "NbreC"
        Me.NbreC.Size = New System.Drawing.Size(58, 26)
        Me.NbreC.TabIndex = 22
        Me.NbreC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbreB
        '
        Me.NbreB.Location = New System.Drawing.Point(200, 29)
        Me.NbreB.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NbreB.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NbreB.Name = "NbreB"
        Me.NbreB.Size = New System.Drawing.Size(58, 26)
        Me.NbreB.TabIndex = 22
        Me.NbreB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbreA
        '
        Me.NbreA.Location = New System.Drawing.Point(78, 29)
        Me.NbreA.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NbreA.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NbreA.Name = "NbreA"
        Me.NbreA.Size = New System.Drawing.Size(58, 26)
        Me.NbreA.TabIndex = 22
        Me.NbreA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NbreA.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cacher3
        '
        Me.cacher3.BackColor = System.Drawing.Color.White
        Me.cacher3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cacher3.Enabled = False
        Me.cacher3.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cacher3.Location = New System.Drawing.Point(8, 215)
        Me.cacher3.Multiline = True
        Me.cacher3.Name = "cacher3"
        Me.cacher3.ReadOnly = True
        Me.cacher3.Size = New System.Drawing.Size(401, 74)
        Me.cacher3.TabIndex = 21
        Me.cacher3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cacher2
        '
        Me.Cacher2.BackColor = System.Drawing.Color.White
        Me.Cacher2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cacher2.Enabled = False
        Me.Cacher2.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cacher2.Location = New System.Drawing.Point(5, 141)
        Me.Cacher2.Multiline = True
        Me.Cacher2.Name = "Cacher2"
        Me.Cacher2.ReadOnly = True
        Me.Cacher2.Size = New System.Drawing.Size(401, 78)
        Me.Cacher2.TabIndex = 21
        Me.Cacher2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'X2Valeur
        '
        Me.X2Valeur.BackColor = System.Drawing.Color.White
        Me.X2Valeur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.X2Valeur.Enabled = False
        Me.X2Valeur.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X2Valeur.ForeColor = System.Drawing.Color.Green
        Me.X2Valeur.Location = New System.Drawing.Point(260, 232)
        Me.X2Valeur.Multiline = True
        Me.X2Valeur.Name = "X2Valeur"
        Me.X2Valeur.Size = New System.Drawing.Size(112, 33)
        Me.X2Valeur.TabIndex = 20
        '
        'X2Denominateur
        '
        Me.X2Denominateur.BackColor = System.Drawing.Color.White
        Me.X2Denominateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.X2Denominateur.Enabled = False
        Me.X2Denominateur.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X2Denominateur.ForeColor = System.Drawing.Color.Purple
        Me.X2Denominateur.Location = New System.Drawing.Point(109, 253)
        Me.X2Denominateur.Multiline = True
        Me.X2Denominateur.Name = "X2Denominateur"
        Me.X2Denominateur.Size = New System.Drawing.Size(151, 32)
        Me.X2Denominateur.TabIndex = 19
        Me.X2Denominateur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'X2Numerateur
        '
        Me.X2Numerateur.BackColor = System.Drawing.Color.White
        Me.X2Numerateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.X2Numerateur.Enabled = False
        Me.X2Numerateur.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X2Numerateur.ForeColor = System.Drawing.Color.Purple
        Me.X2Numerateur.Location = New System.Drawing.Point(111, 218)
        Me.X2Numerateur.Multiline = True
        Me.X2Numerateur.Name = "X2Numerateur"
        Me.X2Numerateur.Size = New System.Drawing.Size(150, 25)
        Me.X2Numerateur.TabIndex = 18
        Me.X2Numerateur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox45
        '
        Me.TextBox45.BackColor = System.Drawing.Color.White
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox45.Enabled = False
        Me.TextBox45.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.ForeColor = System.Drawing.Color.Olive
        Me.TextBox45.Location = New System.Drawing.Point(8, 236)
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(95, 26)
        Me.TextBox45.TabIndex = 17
        Me.TextBox45.Text = "X2 ="
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'X1Valeur
        '
        Me.X1Valeur.BackColor = System.Drawing.Color.White
        Me.X1Valeur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.X1Valeur.Enabled = False
        Me.X1Valeur.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X1Valeur.ForeColor = System.Drawing.Color.Green
        Me.X1Valeur.Location = New System.Drawing.Point(263, 161)
        Me.X1Valeur.Multiline = True
        Me.X1Valeur.Name = "X1Valeur"
        Me.X1Valeur.Size = New System.Drawing.Size(112, 33)
        Me.X1Valeur.TabIndex = 16
        '
        'X1Denominateur
        '
        Me.X1Denominateur.BackColor = System.Drawing.Color.White
        Me.X1Denominateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.X1Denominateur.Enabled = False
        Me.X1Denominateur.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X1Denominateur.ForeColor = System.Drawing.Color.Purple
        Me.X1Denominateur.Location = New System.Drawing.Point(112, 177)
        Me.X1Denominateur.Multiline = True
        Me.X1Denominateur.Name = "X1Denominateur"
        Me.X1Denominateur.Size = New System.Drawing.Size(151, 32)
        Me.X1Denominateur.TabIndex = 15
        Me.X1Denominateur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'X1Numerateur
        '
        Me.X1Numerateur.BackColor = System.Drawing.Color.White
        Me.X1Numerateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.X1Numerateur.Enabled = False
        Me.X1Numerateur.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X1Numerateur.ForeColor = System.Drawing.Color.Purple
        Me.X1Numerateur.Location = New System.Drawing.Point(114, 145)
        Me.X1Numerateur.Multiline = True
        Me.X1Numerateur.Name = "X1Numerateur"
        Me.X1Numerateur.Size = New System.Drawing.Size(150, 25)
        Me.X1Numerateur.TabIndex = 14
        Me.X1Numerateur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'xDouble
        '
        Me.xDouble.BackColor = System.Drawing.Color.White
        Me.xDouble.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.xDouble.Enabled = False
        Me.xDouble.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xDouble.ForeColor = System.Drawing.Color.Olive
        Me.xDouble.Location = New System.Drawing.Point(9, 163)
        Me.xDouble.Multiline = True
        Me.xDouble.Name = "xDouble"
        Me.xDouble.ReadOnly = True
        Me.xDouble.Size = New System.Drawing.Size(99, 26)
        Me.xDouble.TabIndex = 13
        Me.xDouble.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Teal
        Me.Label7.Location = New System.Drawing.Point(287, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 25)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "c ="
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Teal
        Me.Label5.Location = New System.Drawing.Point(153, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 25)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "b ="
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Teal
        Me.Label6.Location = New System.Drawing.Point(32, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 25)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "a ="
        '
        'CalculerSolution2
        '
        Me.CalculerSolution2.BackColor = System.Drawing.Color.Teal
        Me.CalculerSolution2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculerSolution2.ForeColor = System.Drawing.Color.White
        Me.CalculerSolution2.Location = New System.Drawing.Point(271, 327)
        Me.CalculerSolution2.Name = "CalculerSolution2"
        Me.CalculerSolution2.Size = New System.Drawing.Size(122, 33)
        Me.CalculerSolution2.TabIndex = 5
        Me.CalculerSolution2.Text = "Solution"
        Me.CalculerSolution2.UseVisualStyleBackColor = False
        '
        'CalculerDiscriminant2
        '
        Me.CalculerDiscriminant2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CalculerDiscriminant2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculerDiscriminant2.ForeColor = System.Drawing.Color.White
        Me.CalculerDiscriminant2.Location = New System.Drawing.Point(137, 328)
        Me.CalculerDiscriminant2.Name = "CalculerDiscriminant2"
        Me.CalculerDiscriminant2.Size = New System.Drawing.Size(114, 33)
        Me.CalculerDiscriminant2.TabIndex = 4
        Me.CalculerDiscriminant2.Text = "Discriminant"
        Me.CalculerDiscriminant2.UseVisualStyleBackColor = False
        '
        'ValiderEquation
        '
        Me.ValiderEquation.BackColor = System.Drawing.Color.Green
        Me.ValiderEquation.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValiderEquation.ForeColor = System.Drawing.Color.White
        Me.ValiderEquation.Location = New System.Drawing.Point(7, 327)
        Me.ValiderEquation.Name = "ValiderEquation"
        Me.ValiderEquation.Size = New System.Drawing.Size(113, 33)
        Me.ValiderEquation.TabIndex = 3
        Me.ValiderEquation.Text = "Equation"
        Me.ValiderEquation.UseVisualStyleBackColor = False
        '
        'Discri0
        '
        Me.Discri0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Discri0.Enabled = False
        Me.Discri0.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Discri0.ForeColor = System.Drawing.Color.Olive
        Me.Discri0.Location = New System.Drawing.Point(251, 64)
        Me.Discri0.Multiline = True
        Me.Discri0.Name = "Discri0"
        Me.Discri0.ReadOnly = True
        Me.Discri0.Size = New System.Drawing.Size(144, 33)
        Me.Discri0.TabIndex = 2
        Me.Discri0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Equation2
        '
        Me.Equation2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Equation2.Enabled = False
        Me.Equation2.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Equation2.ForeColor = System.Drawing.Color.Purple
        Me.Equation2.Location = New System.Drawing.Point(9, 63)
        Me.Equation2.Multiline = True
        Me.Equation2.Name = "Equation2"
        Me.Equation2.ReadOnly = True
        Me.Equation2.Size = New System.Drawing.Size(236, 33)
        Me.Equation2.TabIndex = 2
        Me.Equation2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EnsembleSolution2
        '
        Me.EnsembleSolution2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.EnsembleSolution2.Enabled = False
        Me.EnsembleSolution2.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnsembleSolution2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EnsembleSolution2.Location = New System.Drawing.Point(10, 292)
        Me.EnsembleSolution2.Multiline = True
        Me.EnsembleSolution2.Name = "EnsembleSolution2"
        Me.EnsembleSolution2.ReadOnly = True
        Me.EnsembleSolution2.Size = New System.Drawing.Size(386, 33)
        Me.EnsembleSolution2.TabIndex = 2
        Me.EnsembleSolution2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Observation2
        '
        Me.Observation2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Observation2.Enabled = False
        Me.Observation2.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Observation2.ForeColor = System.Drawing.Color.Teal
        Me.Observation2.Location = New System.Drawing.Point(9, 102)
        Me.Observation2.Multiline = True
        Me.Observation2.Name = "Observation2"
        Me.Observation2.ReadOnly = True
        Me.Observation2.Size = New System.Drawing.Size(386, 33)
        Me.Observation2.TabIndex = 2
        Me.Observation2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(47, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(304, 24)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Write your equation and solve it"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(109, 165)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(155, 18)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 23
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(109, 240)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(155, 18)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 23
        Me.PictureBox5.TabStop = False
        '
        'T_Exercices
        '
        Me.T_Exercices.Controls.Add(Me.Panel4)
        Me.T_Exercices.Controls.Add(Me.Panel3)
        Me.T_Exercices.Controls.Add(Me.Panel2)
        Me.T_Exercices.Controls.Add(Me.Panel1)
        Me.T_Exercices.Location = New System.Drawing.Point(4, 28)
        Me.T_Exercices.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.T_Exercices.Name = "T_Exercices"
        Me.T_Exercices.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.T_Exercices.Size = New System.Drawing.Size(844, 565)
        Me.T_Exercices.TabIndex = 12
        Me.T_Exercices.Text = "Exercises"
        Me.T_Exercices.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(421, 292)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(415, 263)
        Me.Panel4.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(5, 292)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(415, 263)
        Me.Panel3.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Cacher1)
        Me.Panel2.Controls.Add(Me.NbrA2)
        Me.Panel2.Controls.Add(Me.S2)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.TextBox20)
        Me.Panel2.Controls.Add(Me.NbrA1)
        Me.Panel2.Controls.Add(Me.S1)
        Me.Panel2.Controls.Add(Me.discri)
        Me.Panel2.Controls.Add(Me.S4)
        Me.Panel2.Controls.Add(Me.S3)
        Me.Panel2.Controls.Add(Me.TextBox11)
        Me.Panel2.Controls.Add(Me.solutionCanonique)
        Me.Panel2.Controls.Add(Me.genererPolynome)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.NbrA3)
        Me.Panel2.Controls.Add(Me.NbrC)
        Me.Panel2.Controls.Add(Me.Nbr2A2)
        Me.Panel2.Controls.Add(Me.NbrA4)
        Me.Panel2.Controls.Add(Me.NbrB2)
        Me.Panel2.Controls.Add(Me.Nbr2A1)
        Me.Panel2.Controls.Add(Me.NbrB1)
        Me.Panel2.Controls.Add(Me.TextBox8)
        Me.Panel2.Controls.Add(Me.TextBox13)
        Me.Panel2.Controls.Add(Me.TextBox4)
        Me.Panel2.Controls.Add(Me.TextBox7)
        Me.Panel2.Controls.Add(Me.Polynome)
        Me.Panel2.Controls.Add(Me.PictureBox9)
        Me.Panel2.Controls.Add(Me.PictureBox8)
        Me.Panel2.Controls.Add(Me.PictureBox7)
        Me.Panel2.Controls.Add(Me.PictureBox6)
        Me.Panel2.Location = New System.Drawing.Point(421, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(415, 278)
        Me.Panel2.TabIndex = 0
        '
        'Cacher1
        '
        Me.Cacher1.BackColor = System.Drawing.Color.White
        Me.Cacher1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cacher1.Enabled = False
        Me.Cacher1.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cacher1.Location = New System.Drawing.Point(3, 70)
        Me.Cacher1.Multiline = True
        Me.Cacher1.Name = "Cacher1"
        Me.Cacher1.ReadOnly = True
        Me.Cacher1.Size = New System.Drawing.Size(401, 158)
        Me.Cacher1.TabIndex = 2
        Me.Cacher1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbrA2
        '
        Me.NbrA2.BackColor = System.Drawing.Color.White
        Me.NbrA2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrA2.Enabled = False
        Me.NbrA2.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrA2.Location = New System.Drawing.Point(75, 161)
        Me.NbrA2.Multiline = True
        Me.NbrA2.Name = "NbrA2"
        Me.NbrA2.Size = New System.Drawing.Size(55, 32)
        Me.NbrA2.TabIndex = 2
        Me.NbrA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'S2
        '
        Me.S2.BackColor = System.Drawing.Color.White
        Me.S2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S2.Enabled = False
        Me.S2.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S2.Location = New System.Drawing.Point(251, 87)
        Me.S2.Multiline = True
        Me.S2.Name = "S2"
        Me.S2.Size = New System.Drawing.Size(33, 35)
        Me.S2.TabIndex = 8
        Me.S2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Teal
        Me.TextBox1.Location = New System.Drawing.Point(3, 93)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(78, 33)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "P(x) =  "
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox20
        '
        Me.TextBox20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox20.BackColor = System.Drawing.Color.White
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Enabled = False
        Me.TextBox20.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(124, 88)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(38, 35)
        Me.TextBox20.TabIndex = 2
        Me.TextBox20.Text = "(x²"
        '
        'NbrA1
        '
        Me.NbrA1.BackColor = System.Drawing.Color.White
        Me.NbrA1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrA1.Enabled = False
        Me.NbrA1.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrA1.Location = New System.Drawing.Point(75, 88)
        Me.NbrA1.Multiline = True
        Me.NbrA1.Name = "NbrA1"
        Me.NbrA1.Size = New System.Drawing.Size(55, 35)
        Me.NbrA1.TabIndex = 2
        Me.NbrA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'S1
        '
        Me.S1.BackColor = System.Drawing.Color.White
        Me.S1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S1.Enabled = False
        Me.S1.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S1.Location = New System.Drawing.Point(154, 88)
        Me.S1.Multiline = True
        Me.S1.Name = "S1"
        Me.S1.Size = New System.Drawing.Size(30, 35)
        Me.S1.TabIndex = 6
        Me.S1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'discri
        '
        Me.discri.BackColor = System.Drawing.Color.White
        Me.discri.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.discri.Enabled = False
        Me.discri.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discri.Location = New System.Drawing.Point(287, 146)
        Me.discri.Multiline = True
        Me.discri.Name = "discri"
        Me.discri.ReadOnly = True
        Me.discri.Size = New System.Drawing.Size(92, 25)
        Me.discri.TabIndex = 7
        Me.discri.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'S4
        '
        Me.S4.BackColor = System.Drawing.Color.White
        Me.S4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S4.Enabled = False
        Me.S4.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S4.Location = New System.Drawing.Point(257, 164)
        Me.S4.Multiline = True
        Me.S4.Name = "S4"
        Me.S4.ReadOnly = True
        Me.S4.Size = New System.Drawing.Size(25, 23)
        Me.S4.TabIndex = 6
        '
        'S3
        '
        Me.S3.BackColor = System.Drawing.Color.White
        Me.S3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S3.Enabled = False
        Me.S3.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S3.Location = New System.Drawing.Point(156, 161)
        Me.S3.Multiline = True
        Me.S3.Name = "S3"
        Me.S3.ReadOnly = True
        Me.S3.Size = New System.Drawing.Size(25, 23)
        Me.S3.TabIndex = 6
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.White
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Enabled = False
        Me.TextBox11.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(129, 160)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(29, 33)
        Me.TextBox11.TabIndex = 2
        Me.TextBox11.Text = "(x"
        '
        'solutionCanonique
        '
        Me.solutionCanonique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.solutionCanonique.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutionCanonique.ForeColor = System.Drawing.Color.White
        Me.solutionCanonique.Location = New System.Drawing.Point(236, 238)
        Me.solutionCanonique.Name = "solutionCanonique"
        Me.solutionCanonique.Size = New System.Drawing.Size(113, 33)
        Me.solutionCanonique.TabIndex = 4
        Me.solutionCanonique.Text = "Solution"
        Me.solutionCanonique.UseVisualStyleBackColor = False
        '
        'genererPolynome
        '
        Me.genererPolynome.BackColor = System.Drawing.Color.Green
        Me.genererPolynome.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.genererPolynome.ForeColor = System.Drawing.Color.White
        Me.genererPolynome.Location = New System.Drawing.Point(64, 238)
        Me.genererPolynome.Name = "genererPolynome"
        Me.genererPolynome.Size = New System.Drawing.Size(113, 33)
        Me.genererPolynome.TabIndex = 4
        Me.genererPolynome.Text = "Polynômes"
        Me.genererPolynome.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(40, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(350, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Donne la forme canonique de ce polynôme"
        '
        'NbrA3
        '
        Me.NbrA3.BackColor = System.Drawing.Color.White
        Me.NbrA3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrA3.Enabled = False
        Me.NbrA3.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrA3.Location = New System.Drawing.Point(283, 107)
        Me.NbrA3.Multiline = True
        Me.NbrA3.Name = "NbrA3"
        Me.NbrA3.Size = New System.Drawing.Size(40, 30)
        Me.NbrA3.TabIndex = 2
        Me.NbrA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbrC
        '
        Me.NbrC.BackColor = System.Drawing.Color.White
        Me.NbrC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrC.Enabled = False
        Me.NbrC.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrC.Location = New System.Drawing.Point(283, 74)
        Me.NbrC.Multiline = True
        Me.NbrC.Name = "NbrC"
        Me.NbrC.Size = New System.Drawing.Size(40, 25)
        Me.NbrC.TabIndex = 2
        Me.NbrC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbr2A2
        '
        Me.Nbr2A2.BackColor = System.Drawing.Color.White
        Me.Nbr2A2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbr2A2.Enabled = False
        Me.Nbr2A2.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbr2A2.Location = New System.Drawing.Point(174, 176)
        Me.Nbr2A2.Multiline = True
        Me.Nbr2A2.Name = "Nbr2A2"
        Me.Nbr2A2.ReadOnly = True
        Me.Nbr2A2.Size = New System.Drawing.Size(57, 32)
        Me.Nbr2A2.TabIndex = 2
        Me.Nbr2A2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbrA4
        '
        Me.NbrA4.BackColor = System.Drawing.Color.White
        Me.NbrA4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrA4.Enabled = False
        Me.NbrA4.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrA4.Location = New System.Drawing.Point(287, 177)
        Me.NbrA4.Multiline = True
        Me.NbrA4.Name = "NbrA4"
        Me.NbrA4.ReadOnly = True
        Me.NbrA4.Size = New System.Drawing.Size(92, 26)
        Me.NbrA4.TabIndex = 2
        Me.NbrA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbrB2
        '
        Me.NbrB2.BackColor = System.Drawing.Color.White
        Me.NbrB2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrB2.Enabled = False
        Me.NbrB2.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrB2.Location = New System.Drawing.Point(186, 146)
        Me.NbrB2.Multiline = True
        Me.NbrB2.Name = "NbrB2"
        Me.NbrB2.ReadOnly = True
        Me.NbrB2.Size = New System.Drawing.Size(40, 26)
        Me.NbrB2.TabIndex = 2
        Me.NbrB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Nbr2A1
        '
        Me.Nbr2A1.BackColor = System.Drawing.Color.White
        Me.Nbr2A1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nbr2A1.Enabled = False
        Me.Nbr2A1.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nbr2A1.Location = New System.Drawing.Point(181, 107)
        Me.Nbr2A1.Multiline = True
        Me.Nbr2A1.Name = "Nbr2A1"
        Me.Nbr2A1.Size = New System.Drawing.Size(55, 32)
        Me.Nbr2A1.TabIndex = 2
        Me.Nbr2A1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbrB1
        '
        Me.NbrB1.BackColor = System.Drawing.Color.White
        Me.NbrB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbrB1.Enabled = False
        Me.NbrB1.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbrB1.Location = New System.Drawing.Point(188, 73)
        Me.NbrB1.Multiline = True
        Me.NbrB1.Name = "NbrB1"
        Me.NbrB1.Size = New System.Drawing.Size(40, 25)
        Me.NbrB1.TabIndex = 2
        Me.NbrB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Enabled = False
        Me.TextBox8.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(230, 160)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(29, 33)
        Me.TextBox8.TabIndex = 2
        Me.TextBox8.Text = ")²"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.White
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Enabled = False
        Me.TextBox13.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(324, 88)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(19, 33)
        Me.TextBox13.TabIndex = 2
        Me.TextBox13.Text = ")"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Enabled = False
        Me.TextBox4.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(231, 88)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(28, 33)
        Me.TextBox4.TabIndex = 2
        Me.TextBox4.Text = "x"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Enabled = False
        Me.TextBox7.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Teal
        Me.TextBox7.Location = New System.Drawing.Point(2, 160)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(79, 33)
        Me.TextBox7.TabIndex = 2
        Me.TextBox7.Text = "P(x) =  "
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Polynome
        '
        Me.Polynome.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Polynome.Enabled = False
        Me.Polynome.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Polynome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Polynome.Location = New System.Drawing.Point(11, 31)
        Me.Polynome.Multiline = True
        Me.Polynome.Name = "Polynome"
        Me.Polynome.ReadOnly = True
        Me.Polynome.Size = New System.Drawing.Size(386, 33)
        Me.Polynome.TabIndex = 2
        Me.Polynome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(289, 164)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(91, 20)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox9.TabIndex = 27
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(280, 93)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(43, 20)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox8.TabIndex = 26
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(186, 94)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(43, 20)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox7.TabIndex = 25
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(181, 164)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(43, 20)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 24
        Me.PictureBox6.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.CalculSolution)
        Me.Panel1.Controls.Add(Me.CalculDiscriminant)
        Me.Panel1.Controls.Add(Me.GenererEquation)
        Me.Panel1.Controls.Add(Me.Discriminant)
        Me.Panel1.Controls.Add(Me.EnsembleSolution)
        Me.Panel1.Controls.Add(Me.racine)
        Me.Panel1.Controls.Add(Me.observation)
        Me.Panel1.Controls.Add(Me.equation)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(5, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(415, 278)
        Me.Panel1.TabIndex = 0
        '
        'CalculSolution
        '
        Me.CalculSolution.BackColor = System.Drawing.Color.Teal
        Me.CalculSolution.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculSolution.ForeColor = System.Drawing.Color.White
        Me.CalculSolution.Location = New System.Drawing.Point(273, 238)
        Me.CalculSolution.Name = "CalculSolution"
        Me.CalculSolution.Size = New System.Drawing.Size(122, 33)
        Me.CalculSolution.TabIndex = 5
        Me.CalculSolution.Text = "Solution"
        Me.CalculSolution.UseVisualStyleBackColor = False
        '
        'CalculDiscriminant
        '
        Me.CalculDiscriminant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CalculDiscriminant.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculDiscriminant.ForeColor = System.Drawing.Color.White
        Me.CalculDiscriminant.Location = New System.Drawing.Point(139, 238)
        Me.CalculDiscriminant.Name = "CalculDiscriminant"
        Me.CalculDiscriminant.Size = New System.Drawing.Size(114, 33)
        Me.CalculDiscriminant.TabIndex = 4
        Me.CalculDiscriminant.Text = "Discriminant"
        Me.CalculDiscriminant.UseVisualStyleBackColor = False
        '
        'GenererEquation
        '
        Me.GenererEquation.BackColor = System.Drawing.Color.Green
        Me.GenererEquation.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GenererEquation.ForeColor = System.Drawing.Color.White
        Me.GenererEquation.Location = New System.Drawing.Point(9, 238)
        Me.GenererEquation.Name = "GenererEquation"
        Me.GenererEquation.Size = New System.Drawing.Size(113, 33)
        Me.GenererEquation.TabIndex = 3
        Me.GenererEquation.Text = "Equations"
        Me.GenererEquation.UseVisualStyleBackColor = False
        '
        'Discriminant
        '
        Me.Discriminant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Discriminant.Enabled = False
        Me.Discriminant.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Discriminant.Location = New System.Drawing.Point(117, 90)
        Me.Discriminant.Multiline = True
        Me.Discriminant.Name = "Discriminant"
        Me.Discriminant.ReadOnly = True
        Me.Discriminant.Size = New System.Drawing.Size(163, 33)
        Me.Discriminant.TabIndex = 2
        Me.Discriminant.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EnsembleSolution
        '
        Me.EnsembleSolution.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EnsembleSolution.Enabled = False
        Me.EnsembleSolution.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnsembleSolution.Location = New System.Drawing.Point(9, 199)
        Me.EnsembleSolution.Multiline = True
        Me.EnsembleSolution.Name = "EnsembleSolution"
        Me.EnsembleSolution.ReadOnly = True
        Me.EnsembleSolution.Size = New System.Drawing.Size(386, 33)
        Me.EnsembleSolution.TabIndex = 2
        Me.EnsembleSolution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'racine
        '
        Me.racine.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.racine.Enabled = False
        Me.racine.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.racine.Location = New System.Drawing.Point(9, 160)
        Me.racine.Multiline = True
        Me.racine.Name = "racine"
        Me.racine.ReadOnly = True
        Me.racine.Size = New System.Drawing.Size(386, 33)
        Me.racine.TabIndex = 2
        Me.racine.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'observation
        '
        Me.observation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.observation.Enabled = False
        Me.observation.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.observation.Location = New System.Drawing.Point(9, 128)
        Me.observation.Multiline = True
        Me.observation.Name = "observation"
        Me.observation.ReadOnly = True
        Me.observation.Size = New System.Drawing.Size(386, 33)
        Me.observation.TabIndex = 2
        Me.observation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'equation
        '
        Me.equation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.equation.Enabled = False
        Me.equation.Font = New System.Drawing.Font("Cambria", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.equation.Location = New System.Drawing.Point(14, 51)
        Me.equation.Multiline = True
        Me.equation.Name = "equation"
        Me.equation.ReadOnly = True
        Me.equation.Size = New System.Drawing.Size(386, 33)
        Me.equation.TabIndex = 2
        Me.equation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(29, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(294, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Résous cette équation dans IR"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Olive
        Me.TextBox2.Location = New System.Drawing.Point(99, 86)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(81, 23)
        Me.TextBox2.TabIndex = 2
        Me.TextBox2.Text = "Sign of a"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Olive
        Me.TextBox3.Location = New System.Drawing.Point(189, 86)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(77, 23)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "Sign of -a"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Enabled = False
        Me.TextBox5.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Olive
        Me.TextBox5.Location = New System.Drawing.Point(292, 86)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(98, 23)
        Me.TextBox5.TabIndex = 2
        Me.TextBox5.Text = "Sign of a"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FC2_Psd
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(885, 617)
        Me.Controls.Add(Me.TabMatiere)
        Me.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(895, 650)
        Me.MinimumSize = New System.Drawing.Size(895, 650)
        Me.Name = "FC2_Psd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "polynomial of second degree"
        Me.TabMatiere.ResumeLayout(False)
        Me.T_Resume.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.NbreC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NbreB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NbreA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.T_Exercices.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents T_Exercices As System.Windows.Forms.TabPage
    Friend WithEvents T_Resume As System.Windows.Forms.TabPage
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents equation As System.Windows.Forms.TextBox
    Friend WithEvents Discriminant As System.Windows.Forms.TextBox
    Friend WithEvents GenererEquation As System.Windows.Forms.Button
    Friend WithEvents CalculDiscriminant As System.Windows.Forms.Button
    Friend WithEvents racine As System.Windows.Forms.TextBox
    Friend WithEvents observation As System.Windows.Forms.TextBox
    Friend WithEvents CalculSolution As System.Windows.Forms.Button
    Friend WithEvents EnsembleSolution As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents solutionCanonique As System.Windows.Forms.Button
    Friend WithEvents genererPolynome As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Polynome As System.Windows.Forms.TextBox
    Friend WithEvents Nbr2A1 As System.Windows.Forms.TextBox
    Friend WithEvents NbrB1 As System.Windows.Forms.TextBox
    Friend WithEvents NbrA3 As System.Windows.Forms.TextBox
    Friend WithEvents NbrC As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents NbrA4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Nbr2A2 As System.Windows.Forms.TextBox
    Friend WithEvents NbrB2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents S3 As System.Windows.Forms.TextBox
    Friend WithEvents discri As System.Windows.Forms.TextBox
    Friend WithEvents S4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents NbrA1 As System.Windows.Forms.TextBox
    Friend WithEvents S1 As System.Windows.Forms.TextBox
    Friend WithEvents S2 As System.Windows.Forms.TextBox
    Friend WithEvents NbrA2 As System.Windows.Forms.TextBox
    Friend WithEvents Cacher1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents X1Valeur As System.Windows.Forms.TextBox
    Friend WithEvents X1Denominateur As System.Windows.Forms.TextBox
    Friend WithEvents X1Numerateur As System.Windows.Forms.TextBox
    Friend WithEvents xDouble As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CalculerSolution2 As System.Windows.Forms.Button
    Friend WithEvents CalculerDiscriminant2 As System.Windows.Forms.Button
    Friend WithEvents ValiderEquation As System.Windows.Forms.Button
    Friend WithEvents Discri0 As System.Windows.Forms.TextBox
    Friend WithEvents Equation2 As System.Windows.Forms.TextBox
    Friend WithEvents EnsembleSolution2 As System.Windows.Forms.TextBox
    Friend WithEvents Observation2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents X2Valeur As System.Windows.Forms.TextBox
    Friend WithEvents X2Denominateur As System.Windows.Forms.TextBox
    Friend WithEvents X2Numerateur As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents cacher3 As System.Windows.Forms.TextBox
    Friend WithEvents NbreA As System.Windows.Forms.NumericUpDown
    Friend WithEvents NbreC As System.Windows.Forms.NumericUpDown
    Friend WithEvents NbreB As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Cacher5 As System.Windows.Forms.TextBox
    Friend WithEvents Cacher6 As System.Windows.Forms.TextBox
    Friend WithEvents Cacher4 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Cacher7 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Cacher2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

End Class
