<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FC2Systeme3Equation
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FC2Systeme3Equation))
    Me.BtnReponse = New System.Windows.Forms.Button()
    Me.Coefy1 = New System.Windows.Forms.TextBox()
    Me.Coefy2 = New System.Windows.Forms.TextBox()
    Me.S2 = New System.Windows.Forms.TextBox()
    Me.S1 = New System.Windows.Forms.TextBox()
    Me.Acollade = New System.Windows.Forms.PictureBox()
    Me.S3 = New System.Windows.Forms.TextBox()
    Me.equa2 = New System.Windows.Forms.TextBox()
    Me.equa1 = New System.Windows.Forms.TextBox()
    Me.TextBox2 = New System.Windows.Forms.TextBox()
    Me.soluy2 = New System.Windows.Forms.TextBox()
    Me.solution = New System.Windows.Forms.TextBox()
    Me.S3P = New System.Windows.Forms.TextBox()
    Me.S33 = New System.Windows.Forms.TextBox()
    Me.Cofa1s1 = New System.Windows.Forms.TextBox()
    Me.Cofa2s2 = New System.Windows.Forms.TextBox()
    Me.S2P = New System.Windows.Forms.TextBox()
    Me.S22 = New System.Windows.Forms.TextBox()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.PictureBox3 = New System.Windows.Forms.PictureBox()
    Me.S222 = New System.Windows.Forms.TextBox()
    Me.Cofa2s3 = New System.Windows.Forms.TextBox()
    Me.Cofa11s1 = New System.Windows.Forms.TextBox()
    Me.S333 = New System.Windows.Forms.TextBox()
    Me.PictureBox2 = New System.Windows.Forms.PictureBox()
    Me.TextBox1 = New System.Windows.Forms.TextBox()
    Me.S1P = New System.Windows.Forms.TextBox()
    Me.TextBox3 = New System.Windows.Forms.TextBox()
    Me.TextBox4 = New System.Windows.Forms.TextBox()
    Me.TextBox5 = New System.Windows.Forms.TextBox()
    Me.TextBox6 = New System.Windows.Forms.TextBox()
    Me.TextBox7 = New System.Windows.Forms.TextBox()
    Me.TextBox8 = New System.Windows.Forms.TextBox()
    Me.TextBox9 = New System.Windows.Forms.TextBox()
    Me.S11P = New System.Windows.Forms.TextBox()
    Me.PictureBox4 = New System.Windows.Forms.PictureBox()
    Me.TextBox11 = New System.Windows.Forms.TextBox()
    Me.TextBox12 = New System.Windows.Forms.TextBox()
    Me.TextBox13 = New System.Windows.Forms.TextBox()
    Me.S22P = New System.Windows.Forms.TextBox()
    Me.S33P = New System.Windows.Forms.TextBox()
    Me.Button1 = New System.Windows.Forms.Button()
    CType(Me.Acollade, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BtnReponse
    '
    Me.BtnReponse.BackColor = System.Drawing.Color.Teal
    Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnReponse.ForeColor = System.Drawing.Color.White
    Me.BtnReponse.Location = New System.Drawing.Point(283, 406)
    Me.BtnReponse.Name = "BtnReponse"
    Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
    Me.BtnReponse.TabIndex = 6
    Me.BtnReponse.Text = "Answer"
    Me.BtnReponse.UseVisualStyleBackColor = False
    '
    'Coefy1
    '
    Me.Coefy1.BackColor = System.Drawing.Color.White
    Me.Coefy1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Coefy1.Enabled = False
    Me.Coefy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Coefy1.ForeColor = System.Drawing.Color.Teal
    Me.Coefy1.Location = New System.Drawing.Point(523, 37)
    Me.Coefy1.Multiline = True
    Me.Coefy1.Name = "Coefy1"
    Me.Coefy1.ReadOnly = True
    Me.Coefy1.Size = New System.Drawing.Size(69, 23)
    Me.Coefy1.TabIndex = 15
    Me.Coefy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.Coefy1.Visible = False
    '
    'Coefy2
    '
    Me.Coefy2.BackColor = System.Drawing.Color.White
    Me.Coefy2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Coefy2.Enabled = False
    Me.Coefy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Coefy2.ForeColor = System.Drawing.Color.Teal
    Me.Coefy2.Location = New System.Drawing.Point(524, 66)
    Me.Coefy2.Multiline = True
    Me.Coefy2.Name = "Coefy2"
    Me.Coefy2.ReadOnly = True
    Me.Coefy2.Size = New System.Drawing.Size(69, 23)
    Me.Coefy2.TabIndex = 13
    Me.Coefy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.Coefy2.Visible = False
    '
    'S2
    '
    Me.S2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S2.Enabled = False
    Me.S2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S2.ForeColor = System.Drawing.Color.Teal
    Me.S2.Location = New System.Drawing.Point(115, 39)
    Me.S2.Multiline = True
    Me.S2.Name = "S2"
    Me.S2.ReadOnly = True
    Me.S2.Size = New System.Drawing.Size(233, 24)
    Me.S2.TabIndex = 17
    '
    'S1
    '
    Me.S1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S1.Enabled = False
    Me.S1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S1.ForeColor = System.Drawing.Color.Teal
    Me.S1.Location = New System.Drawing.Point(115, 11)
    Me.S1.Multiline = True
    Me.S1.Name = "S1"
    Me.S1.ReadOnly = True
    Me.S1.Size = New System.Drawing.Size(232, 24)
    Me.S1.TabIndex = 16
    '
    'Acollade
    '
    Me.Acollade.Image = CType(resources.GetObject("Acollade.Image"), System.Drawing.Image)
    Me.Acollade.Location = New System.Drawing.Point(91, 11)
    Me.Acollade.Name = "Acollade"
    Me.Acollade.Size = New System.Drawing.Size(22, 95)
    Me.Acollade.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.Acollade.TabIndex = 18
    Me.Acollade.TabStop = False
    '
    'S3
    '
    Me.S3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S3.Enabled = False
    Me.S3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S3.ForeColor = System.Drawing.Color.Teal
    Me.S3.Location = New System.Drawing.Point(115, 69)
    Me.S3.Multiline = True
    Me.S3.Name = "S3"
    Me.S3.ReadOnly = True
    Me.S3.Size = New System.Drawing.Size(233, 24)
    Me.S3.TabIndex = 17
    '
    'equa2
    '
    Me.equa2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.equa2.Enabled = False
    Me.equa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.equa2.ForeColor = System.Drawing.Color.Teal
    Me.equa2.Location = New System.Drawing.Point(370, 41)
    Me.equa2.Name = "equa2"
    Me.equa2.ReadOnly = True
    Me.equa2.Size = New System.Drawing.Size(51, 20)
    Me.equa2.TabIndex = 20
    Me.equa2.Text = "(S2)"
    Me.equa2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'equa1
    '
    Me.equa1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.equa1.Enabled = False
    Me.equa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.equa1.ForeColor = System.Drawing.Color.Teal
    Me.equa1.Location = New System.Drawing.Point(370, 15)
    Me.equa1.Name = "equa1"
    Me.equa1.ReadOnly = True
    Me.equa1.Size = New System.Drawing.Size(51, 20)
    Me.equa1.TabIndex = 19
    Me.equa1.Text = "(S1)"
    Me.equa1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TextBox2
    '
    Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox2.Enabled = False
    Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox2.ForeColor = System.Drawing.Color.Teal
    Me.TextBox2.Location = New System.Drawing.Point(370, 70)
    Me.TextBox2.Name = "TextBox2"
    Me.TextBox2.ReadOnly = True
    Me.TextBox2.Size = New System.Drawing.Size(51, 20)
    Me.TextBox2.TabIndex = 20
    Me.TextBox2.Text = "(S3)"
    Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'soluy2
    '
    Me.soluy2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.soluy2.Enabled = False
    Me.soluy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.soluy2.ForeColor = System.Drawing.Color.Teal
    Me.soluy2.Location = New System.Drawing.Point(283, 474)
    Me.soluy2.Multiline = True
    Me.soluy2.Name = "soluy2"
    Me.soluy2.ReadOnly = True
    Me.soluy2.Size = New System.Drawing.Size(286, 23)
    Me.soluy2.TabIndex = 25
    Me.soluy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.soluy2.Visible = False
    '
    'solution
    '
    Me.solution.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.solution.Enabled = False
    Me.solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.solution.ForeColor = System.Drawing.Color.Teal
    Me.solution.Location = New System.Drawing.Point(116, 356)
    Me.solution.Multiline = True
    Me.solution.Name = "solution"
    Me.solution.ReadOnly = True
    Me.solution.Size = New System.Drawing.Size(584, 31)
    Me.solution.TabIndex = 26
    Me.solution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'S3P
    '
    Me.S3P.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S3P.Enabled = False
    Me.S3P.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S3P.ForeColor = System.Drawing.Color.Teal
    Me.S3P.Location = New System.Drawing.Point(116, 307)
    Me.S3P.Multiline = True
    Me.S3P.Name = "S3P"
    Me.S3P.ReadOnly = True
    Me.S3P.Size = New System.Drawing.Size(233, 23)
    Me.S3P.TabIndex = 27
    '
    'S33
    '
    Me.S33.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S33.Enabled = False
    Me.S33.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S33.ForeColor = System.Drawing.Color.Teal
    Me.S33.Location = New System.Drawing.Point(115, 177)
    Me.S33.Multiline = True
    Me.S33.Name = "S33"
    Me.S33.ReadOnly = True
    Me.S33.Size = New System.Drawing.Size(233, 23)
    Me.S33.TabIndex = 28
    '
    'Cofa1s1
    '
    Me.Cofa1s1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Cofa1s1.Enabled = False
    Me.Cofa1s1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cofa1s1.ForeColor = System.Drawing.Color.Teal
    Me.Cofa1s1.Location = New System.Drawing.Point(22, 177)
    Me.Cofa1s1.Multiline = True
    Me.Cofa1s1.Name = "Cofa1s1"
    Me.Cofa1s1.ReadOnly = True
    Me.Cofa1s1.Size = New System.Drawing.Size(69, 23)
    Me.Cofa1s1.TabIndex = 23
    Me.Cofa1s1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Cofa2s2
    '
    Me.Cofa2s2.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Cofa2s2.Enabled = False
    Me.Cofa2s2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cofa2s2.ForeColor = System.Drawing.Color.Teal
    Me.Cofa2s2.Location = New System.Drawing.Point(22, 144)
    Me.Cofa2s2.Multiline = True
    Me.Cofa2s2.Name = "Cofa2s2"
    Me.Cofa2s2.ReadOnly = True
    Me.Cofa2s2.Size = New System.Drawing.Size(69, 23)
    Me.Cofa2s2.TabIndex = 22
    Me.Cofa2s2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'S2P
    '
    Me.S2P.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S2P.Enabled = False
    Me.S2P.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S2P.ForeColor = System.Drawing.Color.Teal
    Me.S2P.Location = New System.Drawing.Point(115, 274)
    Me.S2P.Multiline = True
    Me.S2P.Name = "S2P"
    Me.S2P.ReadOnly = True
    Me.S2P.Size = New System.Drawing.Size(232, 23)
    Me.S2P.TabIndex = 21
    '
    'S22
    '
    Me.S22.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S22.Enabled = False
    Me.S22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S22.ForeColor = System.Drawing.Color.Teal
    Me.S22.Location = New System.Drawing.Point(115, 144)
    Me.S22.Multiline = True
    Me.S22.Name = "S22"
    Me.S22.ReadOnly = True
    Me.S22.Size = New System.Drawing.Size(232, 23)
    Me.S22.TabIndex = 24
    '
    'PictureBox1
    '
    Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
    Me.PictureBox1.Location = New System.Drawing.Point(92, 140)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(20, 68)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox1.TabIndex = 29
    Me.PictureBox1.TabStop = False
    '
    'PictureBox3
    '
    Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
    Me.PictureBox3.Location = New System.Drawing.Point(558, 140)
    Me.PictureBox3.Name = "PictureBox3"
    Me.PictureBox3.Size = New System.Drawing.Size(20, 68)
    Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox3.TabIndex = 29
    Me.PictureBox3.TabStop = False
    '
    'S222
    '
    Me.S222.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S222.Enabled = False
    Me.S222.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S222.ForeColor = System.Drawing.Color.Teal
    Me.S222.Location = New System.Drawing.Point(581, 144)
    Me.S222.Multiline = True
    Me.S222.Name = "S222"
    Me.S222.ReadOnly = True
    Me.S222.Size = New System.Drawing.Size(232, 23)
    Me.S222.TabIndex = 24
    '
    'Cofa2s3
    '
    Me.Cofa2s3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Cofa2s3.Enabled = False
    Me.Cofa2s3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cofa2s3.ForeColor = System.Drawing.Color.Teal
    Me.Cofa2s3.Location = New System.Drawing.Point(488, 144)
    Me.Cofa2s3.Multiline = True
    Me.Cofa2s3.Name = "Cofa2s3"
    Me.Cofa2s3.ReadOnly = True
    Me.Cofa2s3.Size = New System.Drawing.Size(69, 23)
    Me.Cofa2s3.TabIndex = 22
    Me.Cofa2s3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Cofa11s1
    '
    Me.Cofa11s1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.Cofa11s1.Enabled = False
    Me.Cofa11s1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Cofa11s1.ForeColor = System.Drawing.Color.Teal
    Me.Cofa11s1.Location = New System.Drawing.Point(488, 177)
    Me.Cofa11s1.Multiline = True
    Me.Cofa11s1.Name = "Cofa11s1"
    Me.Cofa11s1.ReadOnly = True
    Me.Cofa11s1.Size = New System.Drawing.Size(69, 23)
    Me.Cofa11s1.TabIndex = 23
    Me.Cofa11s1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'S333
    '
    Me.S333.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S333.Enabled = False
    Me.S333.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S333.ForeColor = System.Drawing.Color.Teal
    Me.S333.Location = New System.Drawing.Point(581, 177)
    Me.S333.Multiline = True
    Me.S333.Name = "S333"
    Me.S333.ReadOnly = True
    Me.S333.Size = New System.Drawing.Size(233, 23)
    Me.S333.TabIndex = 28
    '
    'PictureBox2
    '
    Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
    Me.PictureBox2.Location = New System.Drawing.Point(90, 245)
    Me.PictureBox2.Name = "PictureBox2"
    Me.PictureBox2.Size = New System.Drawing.Size(22, 95)
    Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox2.TabIndex = 18
    Me.PictureBox2.TabStop = False
    Me.PictureBox2.Visible = False
    '
    'TextBox1
    '
    Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox1.Enabled = False
    Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox1.ForeColor = System.Drawing.Color.Teal
    Me.TextBox1.Location = New System.Drawing.Point(282, 751)
    Me.TextBox1.Multiline = True
    Me.TextBox1.Name = "TextBox1"
    Me.TextBox1.ReadOnly = True
    Me.TextBox1.Size = New System.Drawing.Size(286, 23)
    Me.TextBox1.TabIndex = 25
    Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'S1P
    '
    Me.S1P.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S1P.Enabled = False
    Me.S1P.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S1P.ForeColor = System.Drawing.Color.Teal
    Me.S1P.Location = New System.Drawing.Point(115, 245)
    Me.S1P.Multiline = True
    Me.S1P.Name = "S1P"
    Me.S1P.ReadOnly = True
    Me.S1P.Size = New System.Drawing.Size(234, 24)
    Me.S1P.TabIndex = 16
    '
    'TextBox3
    '
    Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox3.Enabled = False
    Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox3.ForeColor = System.Drawing.Color.Teal
    Me.TextBox3.Location = New System.Drawing.Point(370, 147)
    Me.TextBox3.Name = "TextBox3"
    Me.TextBox3.ReadOnly = True
    Me.TextBox3.Size = New System.Drawing.Size(51, 20)
    Me.TextBox3.TabIndex = 19
    Me.TextBox3.Text = "(S1)"
    Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TextBox4
    '
    Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox4.Enabled = False
    Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox4.ForeColor = System.Drawing.Color.Teal
    Me.TextBox4.Location = New System.Drawing.Point(370, 173)
    Me.TextBox4.Name = "TextBox4"
    Me.TextBox4.ReadOnly = True
    Me.TextBox4.Size = New System.Drawing.Size(51, 20)
    Me.TextBox4.TabIndex = 20
    Me.TextBox4.Text = "(S2)"
    Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TextBox5
    '
    Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox5.Enabled = False
    Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox5.ForeColor = System.Drawing.Color.Teal
    Me.TextBox5.Location = New System.Drawing.Point(820, 143)
    Me.TextBox5.Name = "TextBox5"
    Me.TextBox5.ReadOnly = True
    Me.TextBox5.Size = New System.Drawing.Size(51, 20)
    Me.TextBox5.TabIndex = 19
    Me.TextBox5.Text = "(S1)"
    Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TextBox6
    '
    Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox6.Enabled = False
    Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox6.ForeColor = System.Drawing.Color.Teal
    Me.TextBox6.Location = New System.Drawing.Point(823, 178)
    Me.TextBox6.Name = "TextBox6"
    Me.TextBox6.ReadOnly = True
    Me.TextBox6.Size = New System.Drawing.Size(51, 20)
    Me.TextBox6.TabIndex = 20
    Me.TextBox6.Text = "(S3)"
    Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TextBox7
    '
    Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox7.Enabled = False
    Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox7.ForeColor = System.Drawing.Color.Teal
    Me.TextBox7.Location = New System.Drawing.Point(374, 245)
    Me.TextBox7.Name = "TextBox7"
    Me.TextBox7.ReadOnly = True
    Me.TextBox7.Size = New System.Drawing.Size(51, 20)
    Me.TextBox7.TabIndex = 19
    Me.TextBox7.Text = "(S1)"
    Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TextBox8
    '
    Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox8.Enabled = False
    Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox8.ForeColor = System.Drawing.Color.Teal
    Me.TextBox8.Location = New System.Drawing.Point(374, 277)
    Me.TextBox8.Name = "TextBox8"
    Me.TextBox8.ReadOnly = True
    Me.TextBox8.Size = New System.Drawing.Size(51, 20)
    Me.TextBox8.TabIndex = 20
    Me.TextBox8.Text = "(S'2)"
    Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TextBox9
    '
    Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox9.Enabled = False
    Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox9.ForeColor = System.Drawing.Color.Teal
    Me.TextBox9.Location = New System.Drawing.Point(374, 310)
    Me.TextBox9.Name = "TextBox9"
    Me.TextBox9.ReadOnly = True
    Me.TextBox9.Size = New System.Drawing.Size(51, 20)
    Me.TextBox9.TabIndex = 20
    Me.TextBox9.Text = "(S'3)"
    Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'S11P
    '
    Me.S11P.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S11P.Enabled = False
    Me.S11P.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S11P.ForeColor = System.Drawing.Color.Teal
    Me.S11P.Location = New System.Drawing.Point(579, 242)
    Me.S11P.Multiline = True
    Me.S11P.Name = "S11P"
    Me.S11P.ReadOnly = True
    Me.S11P.Size = New System.Drawing.Size(234, 24)
    Me.S11P.TabIndex = 16
    '
    'PictureBox4
    '
    Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
    Me.PictureBox4.Location = New System.Drawing.Point(554, 242)
    Me.PictureBox4.Name = "PictureBox4"
    Me.PictureBox4.Size = New System.Drawing.Size(22, 95)
    Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBox4.TabIndex = 18
    Me.PictureBox4.TabStop = False
    '
    'TextBox11
    '
    Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox11.Enabled = False
    Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox11.ForeColor = System.Drawing.Color.Teal
    Me.TextBox11.Location = New System.Drawing.Point(819, 242)
    Me.TextBox11.Name = "TextBox11"
    Me.TextBox11.ReadOnly = True
    Me.TextBox11.Size = New System.Drawing.Size(51, 20)
    Me.TextBox11.TabIndex = 19
    Me.TextBox11.Text = "(S1)"
    Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TextBox12
    '
    Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox12.Enabled = False
    Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox12.ForeColor = System.Drawing.Color.Teal
    Me.TextBox12.Location = New System.Drawing.Point(819, 274)
    Me.TextBox12.Name = "TextBox12"
    Me.TextBox12.ReadOnly = True
    Me.TextBox12.Size = New System.Drawing.Size(51, 20)
    Me.TextBox12.TabIndex = 20
    Me.TextBox12.Text = "(S''2)"
    Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TextBox13
    '
    Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TextBox13.Enabled = False
    Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TextBox13.ForeColor = System.Drawing.Color.Teal
    Me.TextBox13.Location = New System.Drawing.Point(819, 307)
    Me.TextBox13.Name = "TextBox13"
    Me.TextBox13.ReadOnly = True
    Me.TextBox13.Size = New System.Drawing.Size(51, 20)
    Me.TextBox13.TabIndex = 20
    Me.TextBox13.Text = "(S''3)"
    Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'S22P
    '
    Me.S22P.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S22P.Enabled = False
    Me.S22P.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S22P.ForeColor = System.Drawing.Color.Teal
    Me.S22P.Location = New System.Drawing.Point(579, 271)
    Me.S22P.Multiline = True
    Me.S22P.Name = "S22P"
    Me.S22P.ReadOnly = True
    Me.S22P.Size = New System.Drawing.Size(232, 23)
    Me.S22P.TabIndex = 21
    '
    'S33P
    '
    Me.S33P.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.S33P.Enabled = False
    Me.S33P.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.S33P.ForeColor = System.Drawing.Color.Teal
    Me.S33P.Location = New System.Drawing.Point(580, 304)
    Me.S33P.Multiline = True
    Me.S33P.Name = "S33P"
    Me.S33P.ReadOnly = True
    Me.S33P.Size = New System.Drawing.Size(233, 23)
    Me.S33P.TabIndex = 27
    '
    'Button1
    '
    Me.Button1.BackColor = System.Drawing.Color.Fuchsia
    Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button1.ForeColor = System.Drawing.Color.White
    Me.Button1.Location = New System.Drawing.Point(415, 406)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(113, 33)
    Me.Button1.TabIndex = 6
    Me.Button1.Text = "Next"
    Me.Button1.UseVisualStyleBackColor = False
    '
    'FC2Systeme3Equation
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(884, 461)
    Me.Controls.Add(Me.TextBox1)
    Me.Controls.Add(Me.soluy2)
    Me.Controls.Add(Me.solution)
    Me.Controls.Add(Me.S33P)
    Me.Controls.Add(Me.S3P)
    Me.Controls.Add(Me.S333)
    Me.Controls.Add(Me.S33)
    Me.Controls.Add(Me.Cofa11s1)
    Me.Controls.Add(Me.Cofa1s1)
    Me.Controls.Add(Me.Cofa2s3)
    Me.Controls.Add(Me.Cofa2s2)
    Me.Controls.Add(Me.S22P)
    Me.Controls.Add(Me.S2P)
    Me.Controls.Add(Me.S222)
    Me.Controls.Add(Me.PictureBox3)
    Me.Controls.Add(Me.S22)
    Me.Controls.Add(Me.PictureBox1)
    Me.Controls.Add(Me.TextBox6)
    Me.Controls.Add(Me.TextBox13)
    Me.Controls.Add(Me.TextBox9)
    Me.Controls.Add(Me.TextBox2)
    Me.Controls.Add(Me.TextBox12)
    Me.Controls.Add(Me.TextBox8)
    Me.Controls.Add(Me.TextBox4)
    Me.Controls.Add(Me.equa2)
    Me.Controls.Add(Me.TextBox5)
    Me.Controls.Add(Me.TextBox11)
    Me.Controls.Add(Me.TextBox7)
    Me.Controls.Add(Me.TextBox3)
    Me.Controls.Add(Me.equa1)
    Me.Controls.Add(Me.S3)
    Me.Controls.Add(Me.S2)
    Me.Controls.Add(Me.PictureBox4)
    Me.Controls.Add(Me.PictureBox2)
    Me.Controls.Add(Me.S11P)
    Me.Controls.Add(Me.S1P)
    Me.Controls.Add(Me.S1)
    Me.Controls.Add(Me.Acollade)
    Me.Controls.Add(Me.Coefy1)
    Me.Controls.Add(Me.Coefy2)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.BtnReponse)
    Me.MaximumSize = New System.Drawing.Size(900, 500)
    Me.MinimumSize = New System.Drawing.Size(900, 500)
    Me.Name = "FC2Systeme3Equation"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "System of 3 equation to three unknown"
    CType(Me.Acollade, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

	End Sub
	Friend WithEvents BtnReponse As System.Windows.Forms.Button
	Friend WithEvents Coefy1 As System.Windows.Forms.TextBox
	Friend WithEvents Coefy2 As System.Windows.Forms.TextBox
    Friend WithEvents S2 As System.Windows.Forms.TextBox
    Friend WithEvents S1 As System.Windows.Forms.TextBox
    Friend WithEvents Acollade As System.Windows.Forms.PictureBox
    Friend WithEvents S3 As System.Windows.Forms.TextBox
    Friend WithEvents equa2 As System.Windows.Forms.TextBox
    Friend WithEvents equa1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents soluy2 As System.Windows.Forms.TextBox
    Friend WithEvents solution As System.Windows.Forms.TextBox
    Friend WithEvents S3P As System.Windows.Forms.TextBox
    Friend WithEvents S33 As System.Windows.Forms.TextBox
    Friend WithEvents Cofa1s1 As System.Windows.Forms.TextBox
    Friend WithEvents Cofa2s2 As System.Windows.Forms.TextBox
    Friend WithEvents S2P As System.Windows.Forms.TextBox
    Friend WithEvents S22 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents S222 As System.Windows.Forms.TextBox
    Friend WithEvents Cofa2s3 As System.Windows.Forms.TextBox
    Friend WithEvents Cofa11s1 As System.Windows.Forms.TextBox
    Friend WithEvents S333 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents S1P As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents S11P As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents S22P As System.Windows.Forms.TextBox
    Friend WithEvents S33P As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
