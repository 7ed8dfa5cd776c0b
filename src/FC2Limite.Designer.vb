Partial Class FC2Limite
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FC2Limite))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.masque1 = New System.Windows.Forms.TextBox()
        Me.reponse = New System.Windows.Forms.TextBox()
        Me.TamponOk = New System.Windows.Forms.TextBox()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.reponseOk = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.appreciation = New System.Windows.Forms.Label()
        Me.S2 = New System.Windows.Forms.TextBox()
        Me.Borne2 = New System.Windows.Forms.TextBox()
        Me.Borne1 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Limite3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Limite2 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Limite1 = New System.Windows.Forms.TextBox()
        Me.BtnOperation1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnReponse1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.masque2 = New System.Windows.Forms.TextBox()
        Me.Reponse2 = New System.Windows.Forms.TextBox()
        Me.Reponse2Ok = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Borne22 = New System.Windows.Forms.TextBox()
        Me.Borne11 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.LimiteOk = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.chronometre = New System.Windows.Forms.TextBox()
        Me.Enoncer = New System.Windows.Forms.Label()
        Me.appreciation2 = New System.Windows.Forms.Label()
        Me.Denominateur3 = New System.Windows.Forms.TextBox()
        Me.Denominateur2 = New System.Windows.Forms.TextBox()
        Me.Denominateur = New System.Windows.Forms.TextBox()
        Me.numerateur3 = New System.Windows.Forms.TextBox()
        Me.numerateur2 = New System.Windows.Forms.TextBox()
        Me.numerateur = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.BtnOperation2 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtnReponse2 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Chrono3 = New System.Windows.Forms.TextBox()
        Me.BtnOperation3 = New System.Windows.Forms.Button()
        Me.BtnRepons3 = New System.Windows.Forms.Button()
        Me.masque3 = New System.Windows.Forms.TextBox()
        Me.Signe2 = New System.Windows.Forms.TextBox()
        Me.Signe1 = New System.Windows.Forms.TextBox()
        Me.DenoSigne = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.Racine = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Borne222 = New System.Windows.Forms.TextBox()
        Me.Borne444 = New System.Windows.Forms.TextBox()
        Me.Borne333 = New System.Windows.Forms.TextBox()
        Me.Borne111 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Lim2 = New System.Windows.Forms.TextBox()
        Me.Lim4 = New System.Windows.Forms.TextBox()
        Me.Lim3 = New System.Windows.Forms.TextBox()
        Me.Lim1 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Deno2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Deno4 = New System.Windows.Forms.TextBox()
        Me.Deno3 = New System.Windows.Forms.TextBox()
        Me.Deno1 = New System.Windows.Forms.TextBox()
        Me.ValeurNum = New System.Windows.Forms.TextBox()
        Me.DomaineDefinition = New System.Windows.Forms.TextBox()
        Me.Num4 = New System.Windows.Forms.TextBox()
        Me.Num2 = New System.Windows.Forms.TextBox()
        Me.Num3 = New System.Windows.Forms.TextBox()
        Me.Deno = New System.Windows.Forms.TextBox()
        Me.Num1 = New System.Windows.Forms.TextBox()
        Me.Num = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(3, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(835, 536)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.masque1)
        Me.TabPage1.Controls.Add(Me.reponse)
        Me.TabPage1.Controls.Add(Me.TamponOk)
        Me.TabPage1.Controls.Add(Me.Chrono)
        Me.TabPage1.Controls.Add(Me.reponseOk)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.appreciation)
        Me.TabPage1.Controls.Add(Me.S2)
        Me.TabPage1.Controls.Add(Me.Borne2)
        Me.TabPage1.Controls.Add(Me.Borne1)
        Me.TabPage1.Controls.Add(Me.TextBox7)
        Me.TabPage1.Controls.Add(Me.TextBox9)
        Me.TabPage1.Controls.Add(Me.Limite3)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.Limite2)
        Me.TabPage1.Controls.Add(Me.TextBox6)
        Me.TabPage1.Controls.Add(Me.Limite1)
        Me.TabPage1.Controls.Add(Me.BtnOperation1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.BtnReponse1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(827, 510)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Limit of the polynomials "
        '
        'masque1
        '
        Me.masque1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.masque1.Location = New System.Drawing.Point(26, 100)
        Me.masque1.Multiline = True
        Me.masque1.Name = "masque1"
        Me.masque1.Size = New System.Drawing.Size(509, 80)
        Me.masque1.TabIndex = 25
        Me.masque1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'reponse
        '
        Me.reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.reponse.Location = New System.Drawing.Point(256, 186)
        Me.reponse.Multiline = True
        Me.reponse.Name = "reponse"
        Me.reponse.Size = New System.Drawing.Size(183, 29)
        Me.reponse.TabIndex = 25
        Me.reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TamponOk
        '
        Me.TamponOk.BackColor = System.Drawing.Color.White
        Me.TamponOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOk.ForeColor = System.Drawing.Color.Teal
        Me.TamponOk.Location = New System.Drawing.Point(523, 274)
        Me.TamponOk.Multiline = True
        Me.TamponOk.Name = "TamponOk"
        Me.TamponOk.Size = New System.Drawing.Size(183, 23)
        Me.TamponOk.TabIndex = 24
        Me.TamponOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponOk.Visible = False
        '
        'Chrono
        '
        Me.Chrono.BackColor = System.Drawing.Color.White
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(189, 287)
        Me.Chrono.Multiline = True
        Me.Chrono.Name = "Chrono"
        Me.Chrono.Size = New System.Drawing.Size(89, 23)
        Me.Chrono.TabIndex = 23
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'reponseOk
        '
        Me.reponseOk.BackColor = System.Drawing.Color.White
        Me.reponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.reponseOk.Enabled = False
        Me.reponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reponseOk.ForeColor = System.Drawing.Color.Teal
        Me.reponseOk.Location = New System.Drawing.Point(256, 217)
        Me.reponseOk.Multiline = True
        Me.reponseOk.Name = "reponseOk"
        Me.reponseOk.Size = New System.Drawing.Size(183, 29)
        Me.reponseOk.TabIndex = 23
        Me.reponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Teal
        Me.TextBox2.Location = New System.Drawing.Point(35, 220)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(215, 24)
        Me.TextBox2.TabIndex = 22
        Me.TextBox2.Text = "Good answer"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(476, 29)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Calculate the limit of the function below:"
        '
        'appreciation
        '
        Me.appreciation.AutoSize = True
        Me.appreciation.BackColor = System.Drawing.Color.White
        Me.appreciation.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation.Location = New System.Drawing.Point(462, 186)
        Me.appreciation.Name = "appreciation"
        Me.appreciation.Size = New System.Drawing.Size(27, 29)
        Me.appreciation.TabIndex = 21
        Me.appreciation.Text = "√"
        '
        'S2
        '
        Me.S2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S2.Enabled = False
        Me.S2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S2.ForeColor = System.Drawing.Color.Teal
        Me.S2.Location = New System.Drawing.Point(35, 191)
        Me.S2.Multiline = True
        Me.S2.Name = "S2"
        Me.S2.ReadOnly = True
        Me.S2.Size = New System.Drawing.Size(215, 24)
        Me.S2.TabIndex = 19
        Me.S2.Text = "Which is your answer"
        '
        'Borne2
        '
        Me.Borne2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Borne2.Enabled = False
        Me.Borne2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borne2.ForeColor = System.Drawing.Color.Teal
        Me.Borne2.Location = New System.Drawing.Point(115, 354)
        Me.Borne2.Multiline = True
        Me.Borne2.Name = "Borne2"
        Me.Borne2.ReadOnly = True
        Me.Borne2.Size = New System.Drawing.Size(48, 33)
        Me.Borne2.TabIndex = 18
        Me.Borne2.Text = "-20 "
        Me.Borne2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Borne2.Visible = False
        Me.Borne2.WordWrap = False
        '
        'Borne1
        '
        Me.Borne1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Borne1.Enabled = False
        Me.Borne1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borne1.ForeColor = System.Drawing.Color.Teal
        Me.Borne1.Location = New System.Drawing.Point(80, 125)
        Me.Borne1.Multiline = True
        Me.Borne1.Name = "Borne1"
        Me.Borne1.ReadOnly = True
        Me.Borne1.Size = New System.Drawing.Size(48, 33)
        Me.Borne1.TabIndex = 18
        Me.Borne1.Text = "-20 "
        Me.Borne1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox7
        '
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Enabled = False
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Teal
        Me.TextBox7.Location = New System.Drawing.Point(70, 354)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(49, 33)
        Me.TextBox7.TabIndex = 18
        Me.TextBox7.Text = "x-->"
        Me.TextBox7.Visible = False
        Me.TextBox7.WordWrap = False
        '
        'TextBox9
        '
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Enabled = False
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Teal
        Me.TextBox9.Location = New System.Drawing.Point(35, 125)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(49, 33)
        Me.TextBox9.TabIndex = 18
        Me.TextBox9.Text = "x-->"
        '
        'Limite3
        '
        Me.Limite3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Limite3.Enabled = False
        Me.Limite3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Limite3.ForeColor = System.Drawing.Color.Teal
        Me.Limite3.Location = New System.Drawing.Point(159, 330)
        Me.Limite3.Multiline = True
        Me.Limite3.Name = "Limite3"
        Me.Limite3.ReadOnly = True
        Me.Limite3.Size = New System.Drawing.Size(411, 33)
        Me.Limite3.TabIndex = 18
        Me.Limite3.Text = "f(x)  = "
        Me.Limite3.Visible = False
        Me.Limite3.WordWrap = False
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Enabled = False
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Teal
        Me.TextBox4.Location = New System.Drawing.Point(70, 330)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(93, 33)
        Me.TextBox4.TabIndex = 18
        Me.TextBox4.Text = "   Lim"
        Me.TextBox4.Visible = False
        Me.TextBox4.WordWrap = False
        '
        'Limite2
        '
        Me.Limite2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Limite2.Enabled = False
        Me.Limite2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Limite2.ForeColor = System.Drawing.Color.Teal
        Me.Limite2.Location = New System.Drawing.Point(124, 101)
        Me.Limite2.Multiline = True
        Me.Limite2.Name = "Limite2"
        Me.Limite2.ReadOnly = True
        Me.Limite2.Size = New System.Drawing.Size(411, 33)
        Me.Limite2.TabIndex = 18
        Me.Limite2.Text = "f(x)  = "
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Enabled = False
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Teal
        Me.TextBox6.Location = New System.Drawing.Point(35, 101)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(93, 33)
        Me.TextBox6.TabIndex = 18
        Me.TextBox6.Text = "   Lim"
        '
        'Limite1
        '
        Me.Limite1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Limite1.Enabled = False
        Me.Limite1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Limite1.ForeColor = System.Drawing.Color.Teal
        Me.Limite1.Location = New System.Drawing.Point(35, 61)
        Me.Limite1.Multiline = True
        Me.Limite1.Name = "Limite1"
        Me.Limite1.ReadOnly = True
        Me.Limite1.Size = New System.Drawing.Size(596, 33)
        Me.Limite1.TabIndex = 18
        Me.Limite1.Text = "f(x)  = "
        '
        'BtnOperation1
        '
        Me.BtnOperation1.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation1.ForeColor = System.Drawing.Color.White
        Me.BtnOperation1.Location = New System.Drawing.Point(326, 277)
        Me.BtnOperation1.Name = "BtnOperation1"
        Me.BtnOperation1.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation1.TabIndex = 8
        Me.BtnOperation1.Text = "Next"
        Me.BtnOperation1.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(564, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(45, 33)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "?"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'BtnReponse1
        '
        Me.BtnReponse1.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse1.ForeColor = System.Drawing.Color.White
        Me.BtnReponse1.Location = New System.Drawing.Point(35, 277)
        Me.BtnReponse1.Name = "BtnReponse1"
        Me.BtnReponse1.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse1.TabIndex = 7
        Me.BtnReponse1.Text = "Answer"
        Me.BtnReponse1.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.masque2)
        Me.TabPage2.Controls.Add(Me.Reponse2)
        Me.TabPage2.Controls.Add(Me.Reponse2Ok)
        Me.TabPage2.Controls.Add(Me.TextBox17)
        Me.TabPage2.Controls.Add(Me.TextBox18)
        Me.TabPage2.Controls.Add(Me.Borne22)
        Me.TabPage2.Controls.Add(Me.Borne11)
        Me.TabPage2.Controls.Add(Me.TextBox13)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.LimiteOk)
        Me.TabPage2.Controls.Add(Me.TextBox12)
        Me.TabPage2.Controls.Add(Me.TextBox5)
        Me.TabPage2.Controls.Add(Me.TextBox11)
        Me.TabPage2.Controls.Add(Me.TextBox10)
        Me.TabPage2.Controls.Add(Me.Tampon2Ok)
        Me.TabPage2.Controls.Add(Me.Tampon1Ok)
        Me.TabPage2.Controls.Add(Me.chronometre)
        Me.TabPage2.Controls.Add(Me.Enoncer)
        Me.TabPage2.Controls.Add(Me.appreciation2)
        Me.TabPage2.Controls.Add(Me.Denominateur3)
        Me.TabPage2.Controls.Add(Me.Denominateur2)
        Me.TabPage2.Controls.Add(Me.Denominateur)
        Me.TabPage2.Controls.Add(Me.numerateur3)
        Me.TabPage2.Controls.Add(Me.numerateur2)
        Me.TabPage2.Controls.Add(Me.numerateur)
        Me.TabPage2.Controls.Add(Me.TextBox8)
        Me.TabPage2.Controls.Add(Me.PictureBox3)
        Me.TabPage2.Controls.Add(Me.BtnOperation2)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.BtnReponse2)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(827, 510)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Limit of the rational functions"
        '
        'masque2
        '
        Me.masque2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.masque2.Location = New System.Drawing.Point(6, 89)
        Me.masque2.Multiline = True
        Me.masque2.Name = "masque2"
        Me.masque2.Size = New System.Drawing.Size(731, 177)
        Me.masque2.TabIndex = 47
        Me.masque2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse2
        '
        Me.Reponse2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2.Location = New System.Drawing.Point(321, 272)
        Me.Reponse2.Multiline = True
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(183, 29)
        Me.Reponse2.TabIndex = 46
        Me.Reponse2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse2Ok
        '
        Me.Reponse2Ok.BackColor = System.Drawing.Color.White
        Me.Reponse2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2Ok.Enabled = False
        Me.Reponse2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Reponse2Ok.Location = New System.Drawing.Point(321, 303)
        Me.Reponse2Ok.Multiline = True
        Me.Reponse2Ok.Name = "Reponse2Ok"
        Me.Reponse2Ok.Size = New System.Drawing.Size(183, 29)
        Me.Reponse2Ok.TabIndex = 45
        Me.Reponse2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox17
        '
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Enabled = False
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Teal
        Me.TextBox17.Location = New System.Drawing.Point(100, 306)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(215, 24)
        Me.TextBox17.TabIndex = 44
        Me.TextBox17.Text = "Bonne réponse"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Enabled = False
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.ForeColor = System.Drawing.Color.Teal
        Me.TextBox18.Location = New System.Drawing.Point(100, 277)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(215, 24)
        Me.TextBox18.TabIndex = 43
        Me.TextBox18.Text = "Which is your answer"
        '
        'Borne22
        '
        Me.Borne22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Borne22.Enabled = False
        Me.Borne22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borne22.ForeColor = System.Drawing.Color.Teal
        Me.Borne22.Location = New System.Drawing.Point(59, 223)
        Me.Borne22.Multiline = True
        Me.Borne22.Name = "Borne22"
        Me.Borne22.ReadOnly = True
        Me.Borne22.Size = New System.Drawing.Size(48, 33)
        Me.Borne22.TabIndex = 41
        Me.Borne22.Text = "-oo"
        Me.Borne22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Borne22.WordWrap = False
        '
        'Borne11
        '
        Me.Borne11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Borne11.Enabled = False
        Me.Borne11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borne11.ForeColor = System.Drawing.Color.Teal
        Me.Borne11.Location = New System.Drawing.Point(59, 137)
        Me.Borne11.Multiline = True
        Me.Borne11.Name = "Borne11"
        Me.Borne11.ReadOnly = True
        Me.Borne11.Size = New System.Drawing.Size(48, 33)
        Me.Borne11.TabIndex = 41
        Me.Borne11.Text = "+oo"
        Me.Borne11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Borne11.WordWrap = False
        '
        'TextBox13
        '
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Enabled = False
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.Teal
        Me.TextBox13.Location = New System.Drawing.Point(14, 223)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(49, 33)
        Me.TextBox13.TabIndex = 42
        Me.TextBox13.Text = "x-->"
        Me.TextBox13.WordWrap = False
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Teal
        Me.TextBox3.Location = New System.Drawing.Point(14, 137)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(49, 33)
        Me.TextBox3.TabIndex = 42
        Me.TextBox3.Text = "x-->"
        Me.TextBox3.WordWrap = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Teal
        Me.TextBox1.Location = New System.Drawing.Point(505, 199)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(33, 33)
        Me.TextBox1.TabIndex = 39
        Me.TextBox1.Text = "= "
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.WordWrap = False
        '
        'LimiteOk
        '
        Me.LimiteOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LimiteOk.Enabled = False
        Me.LimiteOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimiteOk.ForeColor = System.Drawing.Color.Teal
        Me.LimiteOk.Location = New System.Drawing.Point(538, 199)
        Me.LimiteOk.Multiline = True
        Me.LimiteOk.Name = "LimiteOk"
        Me.LimiteOk.ReadOnly = True
        Me.LimiteOk.Size = New System.Drawing.Size(108, 33)
        Me.LimiteOk.TabIndex = 39
        Me.LimiteOk.Text = "= "
        Me.LimiteOk.WordWrap = False
        '
        'TextBox12
        '
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Enabled = False
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Teal
        Me.TextBox12.Location = New System.Drawing.Point(104, 199)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(74, 33)
        Me.TextBox12.TabIndex = 39
        Me.TextBox12.Text = "f(x)  = "
        Me.TextBox12.WordWrap = False
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Enabled = False
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Teal
        Me.TextBox5.Location = New System.Drawing.Point(104, 113)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(74, 33)
        Me.TextBox5.TabIndex = 39
        Me.TextBox5.Text = "f(x)  = "
        Me.TextBox5.WordWrap = False
        '
        'TextBox11
        '
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Enabled = False
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Teal
        Me.TextBox11.Location = New System.Drawing.Point(14, 199)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(93, 33)
        Me.TextBox11.TabIndex = 40
        Me.TextBox11.Text = "   Lim"
        Me.TextBox11.WordWrap = False
        '
        'TextBox10
        '
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Enabled = False
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Teal
        Me.TextBox10.Location = New System.Drawing.Point(14, 113)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(93, 33)
        Me.TextBox10.TabIndex = 40
        Me.TextBox10.Text = "   Lim"
        Me.TextBox10.WordWrap = False
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BackColor = System.Drawing.Color.White
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(554, 359)
        Me.Tampon2Ok.Multiline = True
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.Size = New System.Drawing.Size(183, 23)
        Me.Tampon2Ok.TabIndex = 38
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon2Ok.Visible = False
        '
        'Tampon1Ok
        '
        Me.Tampon1Ok.BackColor = System.Drawing.Color.White
        Me.Tampon1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1Ok.Location = New System.Drawing.Point(554, 330)
        Me.Tampon1Ok.Multiline = True
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.Size = New System.Drawing.Size(183, 23)
        Me.Tampon1Ok.TabIndex = 37
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon1Ok.Visible = False
        '
        'chronometre
        '
        Me.chronometre.BackColor = System.Drawing.Color.White
        Me.chronometre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chronometre.Enabled = False
        Me.chronometre.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chronometre.ForeColor = System.Drawing.Color.Teal
        Me.chronometre.Location = New System.Drawing.Point(257, 354)
        Me.chronometre.Multiline = True
        Me.chronometre.Name = "chronometre"
        Me.chronometre.Size = New System.Drawing.Size(89, 23)
        Me.chronometre.TabIndex = 32
        Me.chronometre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Enoncer
        '
        Me.Enoncer.AutoSize = True
        Me.Enoncer.BackColor = System.Drawing.Color.White
        Me.Enoncer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enoncer.Location = New System.Drawing.Point(517, 30)
        Me.Enoncer.Name = "Enoncer"
        Me.Enoncer.Size = New System.Drawing.Size(223, 24)
        Me.Enoncer.TabIndex = 30
        Me.Enoncer.Text = "Calculer la limite à +oo"
        '
        'appreciation2
        '
        Me.appreciation2.AutoSize = True
        Me.appreciation2.BackColor = System.Drawing.Color.White
        Me.appreciation2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation2.Location = New System.Drawing.Point(515, 289)
        Me.appreciation2.Name = "appreciation2"
        Me.appreciation2.Size = New System.Drawing.Size(27, 29)
        Me.appreciation2.TabIndex = 30
        Me.appreciation2.Text = "√"
        '
        'Denominateur3
        '
        Me.Denominateur3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Denominateur3.Enabled = False
        Me.Denominateur3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Denominateur3.ForeColor = System.Drawing.Color.Teal
        Me.Denominateur3.Location = New System.Drawing.Point(189, 217)
        Me.Denominateur3.Multiline = True
        Me.Denominateur3.Name = "Denominateur3"
        Me.Denominateur3.ReadOnly = True
        Me.Denominateur3.Size = New System.Drawing.Size(315, 33)
        Me.Denominateur3.TabIndex = 28
        '
        'Denominateur2
        '
        Me.Denominateur2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Denominateur2.Enabled = False
        Me.Denominateur2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Denominateur2.ForeColor = System.Drawing.Color.Teal
        Me.Denominateur2.Location = New System.Drawing.Point(188, 131)
        Me.Denominateur2.Multiline = True
        Me.Denominateur2.Name = "Denominateur2"
        Me.Denominateur2.ReadOnly = True
        Me.Denominateur2.Size = New System.Drawing.Size(316, 33)
        Me.Denominateur2.TabIndex = 28
        '
        'Denominateur
        '
        Me.Denominateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Denominateur.Enabled = False
        Me.Denominateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Denominateur.ForeColor = System.Drawing.Color.Teal
        Me.Denominateur.Location = New System.Drawing.Point(188, 50)
        Me.Denominateur.Multiline = True
        Me.Denominateur.Name = "Denominateur"
        Me.Denominateur.ReadOnly = True
        Me.Denominateur.Size = New System.Drawing.Size(316, 33)
        Me.Denominateur.TabIndex = 28
        '
        'numerateur3
        '
        Me.numerateur3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numerateur3.Enabled = False
        Me.numerateur3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numerateur3.ForeColor = System.Drawing.Color.Teal
        Me.numerateur3.Location = New System.Drawing.Point(189, 184)
        Me.numerateur3.Multiline = True
        Me.numerateur3.Name = "numerateur3"
        Me.numerateur3.ReadOnly = True
        Me.numerateur3.Size = New System.Drawing.Size(315, 25)
        Me.numerateur3.TabIndex = 28
        '
        'numerateur2
        '
        Me.numerateur2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numerateur2.Enabled = False
        Me.numerateur2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numerateur2.ForeColor = System.Drawing.Color.Teal
        Me.numerateur2.Location = New System.Drawing.Point(188, 98)
        Me.numerateur2.Multiline = True
        Me.numerateur2.Name = "numerateur2"
        Me.numerateur2.ReadOnly = True
        Me.numerateur2.Size = New System.Drawing.Size(316, 25)
        Me.numerateur2.TabIndex = 28
        '
        'numerateur
        '
        Me.numerateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numerateur.Enabled = False
        Me.numerateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numerateur.ForeColor = System.Drawing.Color.Teal
        Me.numerateur.Location = New System.Drawing.Point(188, 17)
        Me.numerateur.Multiline = True
        Me.numerateur.Name = "numerateur"
        Me.numerateur.ReadOnly = True
        Me.numerateur.Size = New System.Drawing.Size(315, 25)
        Me.numerateur.TabIndex = 28
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Enabled = False
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Teal
        Me.TextBox8.Location = New System.Drawing.Point(112, 33)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(70, 33)
        Me.TextBox8.TabIndex = 28
        Me.TextBox8.Text = "f(x) = "
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(189, 203)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(315, 19)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 36
        Me.PictureBox3.TabStop = False
        '
        'BtnOperation2
        '
        Me.BtnOperation2.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation2.ForeColor = System.Drawing.Color.White
        Me.BtnOperation2.Location = New System.Drawing.Point(366, 350)
        Me.BtnOperation2.Name = "BtnOperation2"
        Me.BtnOperation2.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation2.TabIndex = 27
        Me.BtnOperation2.Text = "Next"
        Me.BtnOperation2.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(188, 117)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(316, 19)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 36
        Me.PictureBox2.TabStop = False
        '
        'BtnReponse2
        '
        Me.BtnReponse2.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse2.ForeColor = System.Drawing.Color.White
        Me.BtnReponse2.Location = New System.Drawing.Point(126, 350)
        Me.BtnReponse2.Name = "BtnReponse2"
        Me.BtnReponse2.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse2.TabIndex = 26
        Me.BtnReponse2.Text = "Answer"
        Me.BtnReponse2.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(188, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(316, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Chrono3)
        Me.TabPage3.Controls.Add(Me.BtnOperation3)
        Me.TabPage3.Controls.Add(Me.BtnRepons3)
        Me.TabPage3.Controls.Add(Me.masque3)
        Me.TabPage3.Controls.Add(Me.Signe2)
        Me.TabPage3.Controls.Add(Me.Signe1)
        Me.TabPage3.Controls.Add(Me.DenoSigne)
        Me.TabPage3.Controls.Add(Me.TextBox50)
        Me.TabPage3.Controls.Add(Me.TextBox52)
        Me.TabPage3.Controls.Add(Me.Racine)
        Me.TabPage3.Controls.Add(Me.TextBox49)
        Me.TabPage3.Controls.Add(Me.TextBox47)
        Me.TabPage3.Controls.Add(Me.PictureBox9)
        Me.TabPage3.Controls.Add(Me.Borne222)
        Me.TabPage3.Controls.Add(Me.Borne444)
        Me.TabPage3.Controls.Add(Me.Borne333)
        Me.TabPage3.Controls.Add(Me.Borne111)
        Me.TabPage3.Controls.Add(Me.TextBox27)
        Me.TabPage3.Controls.Add(Me.TextBox61)
        Me.TabPage3.Controls.Add(Me.TextBox45)
        Me.TabPage3.Controls.Add(Me.TextBox24)
        Me.TabPage3.Controls.Add(Me.Lim2)
        Me.TabPage3.Controls.Add(Me.Lim4)
        Me.TabPage3.Controls.Add(Me.Lim3)
        Me.TabPage3.Controls.Add(Me.Lim1)
        Me.TabPage3.Controls.Add(Me.TextBox25)
        Me.TabPage3.Controls.Add(Me.TextBox59)
        Me.TabPage3.Controls.Add(Me.TextBox43)
        Me.TabPage3.Controls.Add(Me.TextBox15)
        Me.TabPage3.Controls.Add(Me.TextBox23)
        Me.TabPage3.Controls.Add(Me.TextBox58)
        Me.TabPage3.Controls.Add(Me.TextBox42)
        Me.TabPage3.Controls.Add(Me.TextBox28)
        Me.TabPage3.Controls.Add(Me.TextBox21)
        Me.TabPage3.Controls.Add(Me.TextBox57)
        Me.TabPage3.Controls.Add(Me.TextBox41)
        Me.TabPage3.Controls.Add(Me.TextBox30)
        Me.TabPage3.Controls.Add(Me.TextBox31)
        Me.TabPage3.Controls.Add(Me.TextBox32)
        Me.TabPage3.Controls.Add(Me.Deno2)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.Deno4)
        Me.TabPage3.Controls.Add(Me.Deno3)
        Me.TabPage3.Controls.Add(Me.Deno1)
        Me.TabPage3.Controls.Add(Me.ValeurNum)
        Me.TabPage3.Controls.Add(Me.DomaineDefinition)
        Me.TabPage3.Controls.Add(Me.Num4)
        Me.TabPage3.Controls.Add(Me.Num2)
        Me.TabPage3.Controls.Add(Me.Num3)
        Me.TabPage3.Controls.Add(Me.Deno)
        Me.TabPage3.Controls.Add(Me.Num1)
        Me.TabPage3.Controls.Add(Me.Num)
        Me.TabPage3.Controls.Add(Me.TextBox40)
        Me.TabPage3.Controls.Add(Me.PictureBox8)
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Controls.Add(Me.PictureBox7)
        Me.TabPage3.Controls.Add(Me.PictureBox5)
        Me.TabPage3.Controls.Add(Me.PictureBox6)
        Me.TabPage3.Controls.Add(Me.TextBox14)
        Me.TabPage3.Controls.Add(Me.TextBox16)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(827, 510)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Limit at the boundaries of the field of definition "
        '
        'Chrono3
        '
        Me.Chrono3.BackColor = System.Drawing.Color.White
        Me.Chrono3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono3.Enabled = False
        Me.Chrono3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono3.ForeColor = System.Drawing.Color.Teal
        Me.Chrono3.Location = New System.Drawing.Point(334, 469)
        Me.Chrono3.Multiline = True
        Me.Chrono3.Name = "Chrono3"
        Me.Chrono3.Size = New System.Drawing.Size(89, 23)
        Me.Chrono3.TabIndex = 59
        Me.Chrono3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnOperation3
        '
        Me.BtnOperation3.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation3.ForeColor = System.Drawing.Color.White
        Me.BtnOperation3.Location = New System.Drawing.Point(443, 465)
        Me.BtnOperation3.Name = "BtnOperation3"
        Me.BtnOperation3.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation3.TabIndex = 49
        Me.BtnOperation3.Text = "Next"
        Me.BtnOperation3.UseVisualStyleBackColor = False
        '
        'BtnRepons3
        '
        Me.BtnRepons3.BackColor = System.Drawing.Color.Teal
        Me.BtnRepons3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRepons3.ForeColor = System.Drawing.Color.White
        Me.BtnRepons3.Location = New System.Drawing.Point(203, 465)
        Me.BtnRepons3.Name = "BtnRepons3"
        Me.BtnRepons3.Size = New System.Drawing.Size(113, 33)
        Me.BtnRepons3.TabIndex = 48
        Me.BtnRepons3.Text = "Answer"
        Me.BtnRepons3.UseVisualStyleBackColor = False
        '
        'masque3
        '
        Me.masque3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque3.Enabled = False
        Me.masque3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque3.ForeColor = System.Drawing.Color.Teal
        Me.masque3.Location = New System.Drawing.Point(11, 89)
        Me.masque3.Multiline = True
        Me.masque3.Name = "masque3"
        Me.masque3.ReadOnly = True
        Me.masque3.Size = New System.Drawing.Size(806, 365)
        Me.masque3.TabIndex = 68
        Me.masque3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.masque3.WordWrap = False
        '
        'Signe2
        '
        Me.Signe2.BackColor = System.Drawing.Color.White
        Me.Signe2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Signe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Signe2.ForeColor = System.Drawing.Color.Red
        Me.Signe2.Location = New System.Drawing.Point(477, 197)
        Me.Signe2.Multiline = True
        Me.Signe2.Name = "Signe2"
        Me.Signe2.ReadOnly = True
        Me.Signe2.Size = New System.Drawing.Size(51, 25)
        Me.Signe2.TabIndex = 56
        Me.Signe2.Text = "+"
        Me.Signe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Signe1
        '
        Me.Signe1.BackColor = System.Drawing.Color.White
        Me.Signe1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Signe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Signe1.ForeColor = System.Drawing.Color.Red
        Me.Signe1.Location = New System.Drawing.Point(319, 197)
        Me.Signe1.Multiline = True
        Me.Signe1.Name = "Signe1"
        Me.Signe1.ReadOnly = True
        Me.Signe1.Size = New System.Drawing.Size(51, 25)
        Me.Signe1.TabIndex = 56
        Me.Signe1.Text = "-"
        Me.Signe1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DenoSigne
        '
        Me.DenoSigne.BackColor = System.Drawing.Color.White
        Me.DenoSigne.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DenoSigne.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DenoSigne.ForeColor = System.Drawing.Color.Blue
        Me.DenoSigne.Location = New System.Drawing.Point(161, 197)
        Me.DenoSigne.Multiline = True
        Me.DenoSigne.Name = "DenoSigne"
        Me.DenoSigne.ReadOnly = True
        Me.DenoSigne.Size = New System.Drawing.Size(129, 25)
        Me.DenoSigne.TabIndex = 56
        Me.DenoSigne.Text = "x - 2"
        Me.DenoSigne.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox50
        '
        Me.TextBox50.BackColor = System.Drawing.Color.White
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox50.ForeColor = System.Drawing.Color.Teal
        Me.TextBox50.Location = New System.Drawing.Point(530, 152)
        Me.TextBox50.Multiline = True
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(49, 25)
        Me.TextBox50.TabIndex = 56
        Me.TextBox50.Text = "+oo"
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox52
        '
        Me.TextBox52.BackColor = System.Drawing.Color.White
        Me.TextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox52.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox52.Location = New System.Drawing.Point(416, 197)
        Me.TextBox52.Multiline = True
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(25, 25)
        Me.TextBox52.TabIndex = 56
        Me.TextBox52.Text = "0"
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Racine
        '
        Me.Racine.BackColor = System.Drawing.Color.White
        Me.Racine.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Racine.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Racine.ForeColor = System.Drawing.Color.Fuchsia
        Me.Racine.Location = New System.Drawing.Point(395, 152)
        Me.Racine.Multiline = True
        Me.Racine.Name = "Racine"
        Me.Racine.ReadOnly = True
        Me.Racine.Size = New System.Drawing.Size(66, 25)
        Me.Racine.TabIndex = 56
        Me.Racine.Text = "2"
        Me.Racine.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.Color.White
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.ForeColor = System.Drawing.Color.Teal
        Me.TextBox49.Location = New System.Drawing.Point(296, 152)
        Me.TextBox49.Multiline = True
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(51, 25)
        Me.TextBox49.TabIndex = 56
        Me.TextBox49.Text = "-oo"
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox47
        '
        Me.TextBox47.BackColor = System.Drawing.Color.White
        Me.TextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox47.Location = New System.Drawing.Point(211, 152)
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ReadOnly = True
        Me.TextBox47.Size = New System.Drawing.Size(32, 25)
        Me.TextBox47.TabIndex = 56
        Me.TextBox47.Text = "X"
        Me.TextBox47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(152, 139)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(436, 92)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 75
        Me.PictureBox9.TabStop = False
        '
        'Borne222
        '
        Me.Borne222.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Borne222.Enabled = False
        Me.Borne222.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borne222.ForeColor = System.Drawing.Color.Teal
        Me.Borne222.Location = New System.Drawing.Point(83, 421)
        Me.Borne222.Multiline = True
        Me.Borne222.Name = "Borne222"
        Me.Borne222.ReadOnly = True
        Me.Borne222.Size = New System.Drawing.Size(48, 33)
        Me.Borne222.TabIndex = 71
        Me.Borne222.Text = "+oo"
        Me.Borne222.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Borne222.WordWrap = False
        '
        'Borne444
        '
        Me.Borne444.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Borne444.Enabled = False
        Me.Borne444.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borne444.ForeColor = System.Drawing.Color.Teal
        Me.Borne444.Location = New System.Drawing.Point(480, 422)
        Me.Borne444.Multiline = True
        Me.Borne444.Name = "Borne444"
        Me.Borne444.ReadOnly = True
        Me.Borne444.Size = New System.Drawing.Size(67, 26)
        Me.Borne444.TabIndex = 71
        Me.Borne444.Text = "-15/36"
        Me.Borne444.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Borne444.WordWrap = False
        '
        'Borne333
        '
        Me.Borne333.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Borne333.Enabled = False
        Me.Borne333.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borne333.ForeColor = System.Drawing.Color.Teal
        Me.Borne333.Location = New System.Drawing.Point(482, 347)
        Me.Borne333.Multiline = True
        Me.Borne333.Name = "Borne333"
        Me.Borne333.ReadOnly = True
        Me.Borne333.Size = New System.Drawing.Size(69, 26)
        Me.Borne333.TabIndex = 71
        Me.Borne333.Text = "-15/25"
        Me.Borne333.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Borne333.WordWrap = False
        '
        'Borne111
        '
        Me.Borne111.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Borne111.Enabled = False
        Me.Borne111.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Borne111.ForeColor = System.Drawing.Color.Teal
        Me.Borne111.Location = New System.Drawing.Point(82, 336)
        Me.Borne111.Multiline = True
        Me.Borne111.Name = "Borne111"
        Me.Borne111.ReadOnly = True
        Me.Borne111.Size = New System.Drawing.Size(48, 33)
        Me.Borne111.TabIndex = 71
        Me.Borne111.Text = "+oo"
        Me.Borne111.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Borne111.WordWrap = False
        '
        'TextBox27
        '
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Enabled = False
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.ForeColor = System.Drawing.Color.Teal
        Me.TextBox27.Location = New System.Drawing.Point(38, 421)
        Me.TextBox27.Multiline = True
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(49, 33)
        Me.TextBox27.TabIndex = 73
        Me.TextBox27.Text = "x-->"
        Me.TextBox27.WordWrap = False
        '
        'TextBox61
        '
        Me.TextBox61.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox61.Enabled = False
        Me.TextBox61.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox61.ForeColor = System.Drawing.Color.Teal
        Me.TextBox61.Location = New System.Drawing.Point(435, 422)
        Me.TextBox61.Multiline = True
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(49, 24)
        Me.TextBox61.TabIndex = 73
        Me.TextBox61.Text = "x-->"
        Me.TextBox61.WordWrap = False
        '
        'TextBox45
        '
        Me.TextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox45.Enabled = False
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.ForeColor = System.Drawing.Color.Teal
        Me.TextBox45.Location = New System.Drawing.Point(435, 347)
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(49, 26)
        Me.TextBox45.TabIndex = 73
        Me.TextBox45.Text = "x-->"
        Me.TextBox45.WordWrap = False
        '
        'TextBox24
        '
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.Enabled = False
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.ForeColor = System.Drawing.Color.Teal
        Me.TextBox24.Location = New System.Drawing.Point(37, 336)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(49, 33)
        Me.TextBox24.TabIndex = 73
        Me.TextBox24.Text = "x-->"
        Me.TextBox24.WordWrap = False
        '
        'Lim2
        '
        Me.Lim2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lim2.Enabled = False
        Me.Lim2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lim2.ForeColor = System.Drawing.Color.Teal
        Me.Lim2.Location = New System.Drawing.Point(319, 397)
        Me.Lim2.Multiline = True
        Me.Lim2.Name = "Lim2"
        Me.Lim2.ReadOnly = True
        Me.Lim2.Size = New System.Drawing.Size(61, 33)
        Me.Lim2.TabIndex = 68
        Me.Lim2.Text = "="
        Me.Lim2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lim2.WordWrap = False
        '
        'Lim4
        '
        Me.Lim4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lim4.Enabled = False
        Me.Lim4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lim4.ForeColor = System.Drawing.Color.Teal
        Me.Lim4.Location = New System.Drawing.Point(760, 387)
        Me.Lim4.Multiline = True
        Me.Lim4.Name = "Lim4"
        Me.Lim4.ReadOnly = True
        Me.Lim4.Size = New System.Drawing.Size(61, 33)
        Me.Lim4.TabIndex = 68
        Me.Lim4.Text = "="
        Me.Lim4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lim4.WordWrap = False
        '
        'Lim3
        '
        Me.Lim3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lim3.Enabled = False
        Me.Lim3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lim3.ForeColor = System.Drawing.Color.Teal
        Me.Lim3.Location = New System.Drawing.Point(756, 314)
        Me.Lim3.Multiline = True
        Me.Lim3.Name = "Lim3"
        Me.Lim3.ReadOnly = True
        Me.Lim3.Size = New System.Drawing.Size(61, 33)
        Me.Lim3.TabIndex = 68
        Me.Lim3.Text = "="
        Me.Lim3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lim3.WordWrap = False
        '
        'Lim1
        '
        Me.Lim1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lim1.Enabled = False
        Me.Lim1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lim1.ForeColor = System.Drawing.Color.Teal
        Me.Lim1.Location = New System.Drawing.Point(319, 312)
        Me.Lim1.Multiline = True
        Me.Lim1.Name = "Lim1"
        Me.Lim1.ReadOnly = True
        Me.Lim1.Size = New System.Drawing.Size(61, 33)
        Me.Lim1.TabIndex = 68
        Me.Lim1.Text = "="
        Me.Lim1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lim1.WordWrap = False
        '
        'TextBox25
        '
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Enabled = False
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.Teal
        Me.TextBox25.Location = New System.Drawing.Point(282, 397)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(33, 33)
        Me.TextBox25.TabIndex = 68
        Me.TextBox25.Text = "="
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox25.WordWrap = False
        '
        'TextBox59
        '
        Me.TextBox59.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox59.Enabled = False
        Me.TextBox59.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox59.ForeColor = System.Drawing.Color.Teal
        Me.TextBox59.Location = New System.Drawing.Point(723, 387)
        Me.TextBox59.Multiline = True
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        Me.TextBox59.Size = New System.Drawing.Size(33, 33)
        Me.TextBox59.TabIndex = 68
        Me.TextBox59.Text = "="
        Me.TextBox59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox59.WordWrap = False
        '
        'TextBox43
        '
        Me.TextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox43.Enabled = False
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.ForeColor = System.Drawing.Color.Teal
        Me.TextBox43.Location = New System.Drawing.Point(719, 314)
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(33, 33)
        Me.TextBox43.TabIndex = 68
        Me.TextBox43.Text = "="
        Me.TextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox43.WordWrap = False
        '
        'TextBox15
        '
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Enabled = False
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.Teal
        Me.TextBox15.Location = New System.Drawing.Point(282, 312)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(33, 33)
        Me.TextBox15.TabIndex = 68
        Me.TextBox15.Text = "="
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox15.WordWrap = False
        '
        'TextBox23
        '
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Enabled = False
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.Teal
        Me.TextBox23.Location = New System.Drawing.Point(110, 397)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(74, 33)
        Me.TextBox23.TabIndex = 68
        Me.TextBox23.Text = "f(x)  = "
        Me.TextBox23.WordWrap = False
        '
        'TextBox58
        '
        Me.TextBox58.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox58.Enabled = False
        Me.TextBox58.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox58.ForeColor = System.Drawing.Color.Teal
        Me.TextBox58.Location = New System.Drawing.Point(524, 389)
        Me.TextBox58.Multiline = True
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.ReadOnly = True
        Me.TextBox58.Size = New System.Drawing.Size(74, 33)
        Me.TextBox58.TabIndex = 68
        Me.TextBox58.Text = "f(x)  = "
        Me.TextBox58.WordWrap = False
        '
        'TextBox42
        '
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox42.Enabled = False
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.ForeColor = System.Drawing.Color.Teal
        Me.TextBox42.Location = New System.Drawing.Point(524, 314)
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(74, 33)
        Me.TextBox42.TabIndex = 68
        Me.TextBox42.Text = "f(x)  = "
        Me.TextBox42.WordWrap = False
        '
        'TextBox28
        '
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Enabled = False
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.Teal
        Me.TextBox28.Location = New System.Drawing.Point(110, 312)
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(74, 33)
        Me.TextBox28.TabIndex = 68
        Me.TextBox28.Text = "f(x)  = "
        Me.TextBox28.WordWrap = False
        '
        'TextBox21
        '
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.Enabled = False
        Me.TextBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.ForeColor = System.Drawing.Color.Teal
        Me.TextBox21.Location = New System.Drawing.Point(20, 397)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(93, 33)
        Me.TextBox21.TabIndex = 69
        Me.TextBox21.Text = "   Lim"
        Me.TextBox21.WordWrap = False
        '
        'TextBox57
        '
        Me.TextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox57.Enabled = False
        Me.TextBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox57.ForeColor = System.Drawing.Color.Teal
        Me.TextBox57.Location = New System.Drawing.Point(434, 389)
        Me.TextBox57.Multiline = True
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(93, 33)
        Me.TextBox57.TabIndex = 69
        Me.TextBox57.Text = "   Lim"
        Me.TextBox57.WordWrap = False
        '
        'TextBox41
        '
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox41.Enabled = False
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.ForeColor = System.Drawing.Color.Teal
        Me.TextBox41.Location = New System.Drawing.Point(434, 314)
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(93, 33)
        Me.TextBox41.TabIndex = 69
        Me.TextBox41.Text = "   Lim"
        Me.TextBox41.WordWrap = False
        '
        'TextBox30
        '
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Enabled = False
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.ForeColor = System.Drawing.Color.Teal
        Me.TextBox30.Location = New System.Drawing.Point(20, 312)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(93, 33)
        Me.TextBox30.TabIndex = 69
        Me.TextBox30.Text = "   Lim"
        Me.TextBox30.WordWrap = False
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.White
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.ForeColor = System.Drawing.Color.Teal
        Me.TextBox31.Location = New System.Drawing.Point(555, 474)
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(183, 23)
        Me.TextBox31.TabIndex = 64
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox31.Visible = False
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.White
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.ForeColor = System.Drawing.Color.Teal
        Me.TextBox32.Location = New System.Drawing.Point(527, 481)
        Me.TextBox32.Multiline = True
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(183, 23)
        Me.TextBox32.TabIndex = 63
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox32.Visible = False
        '
        'Deno2
        '
        Me.Deno2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Deno2.Enabled = False
        Me.Deno2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deno2.ForeColor = System.Drawing.Color.Teal
        Me.Deno2.Location = New System.Drawing.Point(194, 415)
        Me.Deno2.Multiline = True
        Me.Deno2.Name = "Deno2"
        Me.Deno2.ReadOnly = True
        Me.Deno2.Size = New System.Drawing.Size(82, 33)
        Me.Deno2.TabIndex = 53
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(278, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(530, 24)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Calculate limit at the boundaries of the field of definition "
        '
        'Deno4
        '
        Me.Deno4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Deno4.Enabled = False
        Me.Deno4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deno4.ForeColor = System.Drawing.Color.Teal
        Me.Deno4.Location = New System.Drawing.Point(608, 407)
        Me.Deno4.Multiline = True
        Me.Deno4.Name = "Deno4"
        Me.Deno4.ReadOnly = True
        Me.Deno4.Size = New System.Drawing.Size(105, 33)
        Me.Deno4.TabIndex = 53
        '
        'Deno3
        '
        Me.Deno3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Deno3.Enabled = False
        Me.Deno3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deno3.ForeColor = System.Drawing.Color.Teal
        Me.Deno3.Location = New System.Drawing.Point(608, 332)
        Me.Deno3.Multiline = True
        Me.Deno3.Name = "Deno3"
        Me.Deno3.ReadOnly = True
        Me.Deno3.Size = New System.Drawing.Size(105, 33)
        Me.Deno3.TabIndex = 53
        '
        'Deno1
        '
        Me.Deno1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Deno1.Enabled = False
        Me.Deno1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deno1.ForeColor = System.Drawing.Color.Teal
        Me.Deno1.Location = New System.Drawing.Point(194, 330)
        Me.Deno1.Multiline = True
        Me.Deno1.Name = "Deno1"
        Me.Deno1.ReadOnly = True
        Me.Deno1.Size = New System.Drawing.Size(82, 33)
        Me.Deno1.TabIndex = 53
        '
        'ValeurNum
        '
        Me.ValeurNum.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurNum.Enabled = False
        Me.ValeurNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurNum.ForeColor = System.Drawing.Color.Teal
        Me.ValeurNum.Location = New System.Drawing.Point(11, 249)
        Me.ValeurNum.Multiline = True
        Me.ValeurNum.Name = "ValeurNum"
        Me.ValeurNum.ReadOnly = True
        Me.ValeurNum.Size = New System.Drawing.Size(732, 33)
        Me.ValeurNum.TabIndex = 51
        Me.ValeurNum.Text = "Quand x ---> 2 ; 5x+3  --->13  "
        Me.ValeurNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DomaineDefinition
        '
        Me.DomaineDefinition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DomaineDefinition.Enabled = False
        Me.DomaineDefinition.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DomaineDefinition.ForeColor = System.Drawing.Color.Teal
        Me.DomaineDefinition.Location = New System.Drawing.Point(11, 100)
        Me.DomaineDefinition.Multiline = True
        Me.DomaineDefinition.Name = "DomaineDefinition"
        Me.DomaineDefinition.ReadOnly = True
        Me.DomaineDefinition.Size = New System.Drawing.Size(806, 33)
        Me.DomaineDefinition.TabIndex = 51
        Me.DomaineDefinition.Text = "x - 2 ≠ 0  ---> x ≠ 2 ;  Df = ]-oo ; 2[U]2 ; +oo["
        Me.DomaineDefinition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Num4
        '
        Me.Num4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Num4.Enabled = False
        Me.Num4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num4.ForeColor = System.Drawing.Color.Teal
        Me.Num4.Location = New System.Drawing.Point(608, 374)
        Me.Num4.Multiline = True
        Me.Num4.Name = "Num4"
        Me.Num4.ReadOnly = True
        Me.Num4.Size = New System.Drawing.Size(105, 25)
        Me.Num4.TabIndex = 56
        '
        'Num2
        '
        Me.Num2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Num2.Enabled = False
        Me.Num2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num2.ForeColor = System.Drawing.Color.Teal
        Me.Num2.Location = New System.Drawing.Point(194, 382)
        Me.Num2.Multiline = True
        Me.Num2.Name = "Num2"
        Me.Num2.ReadOnly = True
        Me.Num2.Size = New System.Drawing.Size(82, 25)
        Me.Num2.TabIndex = 56
        '
        'Num3
        '
        Me.Num3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Num3.Enabled = False
        Me.Num3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num3.ForeColor = System.Drawing.Color.Teal
        Me.Num3.Location = New System.Drawing.Point(608, 299)
        Me.Num3.Multiline = True
        Me.Num3.Name = "Num3"
        Me.Num3.ReadOnly = True
        Me.Num3.Size = New System.Drawing.Size(105, 25)
        Me.Num3.TabIndex = 56
        '
        'Deno
        '
        Me.Deno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Deno.Enabled = False
        Me.Deno.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Deno.ForeColor = System.Drawing.Color.Teal
        Me.Deno.Location = New System.Drawing.Point(86, 50)
        Me.Deno.Multiline = True
        Me.Deno.Name = "Deno"
        Me.Deno.ReadOnly = True
        Me.Deno.Size = New System.Drawing.Size(157, 33)
        Me.Deno.TabIndex = 51
        '
        'Num1
        '
        Me.Num1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Num1.Enabled = False
        Me.Num1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num1.ForeColor = System.Drawing.Color.Teal
        Me.Num1.Location = New System.Drawing.Point(194, 297)
        Me.Num1.Multiline = True
        Me.Num1.Name = "Num1"
        Me.Num1.ReadOnly = True
        Me.Num1.Size = New System.Drawing.Size(82, 25)
        Me.Num1.TabIndex = 56
        '
        'Num
        '
        Me.Num.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Num.Enabled = False
        Me.Num.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Num.ForeColor = System.Drawing.Color.Teal
        Me.Num.Location = New System.Drawing.Point(86, 17)
        Me.Num.Multiline = True
        Me.Num.Name = "Num"
        Me.Num.ReadOnly = True
        Me.Num.Size = New System.Drawing.Size(156, 25)
        Me.Num.TabIndex = 54
        '
        'TextBox40
        '
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Enabled = False
        Me.TextBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.ForeColor = System.Drawing.Color.Teal
        Me.TextBox40.Location = New System.Drawing.Point(10, 33)
        Me.TextBox40.Multiline = True
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(70, 33)
        Me.TextBox40.TabIndex = 55
        Me.TextBox40.Text = "f(x) = "
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(608, 393)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(105, 19)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox8.TabIndex = 60
        Me.PictureBox8.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(194, 401)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(82, 19)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 60
        Me.PictureBox4.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(608, 318)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(105, 19)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox7.TabIndex = 60
        Me.PictureBox7.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(194, 316)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(82, 19)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 60
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(86, 36)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(157, 19)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 62
        Me.PictureBox6.TabStop = False
        '
        'TextBox14
        '
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Enabled = False
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.Teal
        Me.TextBox14.Location = New System.Drawing.Point(544, 337)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(29, 24)
        Me.TextBox14.TabIndex = 71
        Me.TextBox14.Text = "-"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox14.WordWrap = False
        '
        'TextBox16
        '
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Enabled = False
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.Teal
        Me.TextBox16.Location = New System.Drawing.Point(545, 414)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(21, 27)
        Me.TextBox16.TabIndex = 71
        Me.TextBox16.Text = "+"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox16.WordWrap = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'FC2Limite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(838, 551)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximumSize = New System.Drawing.Size(854, 590)
        Me.MinimumSize = New System.Drawing.Size(854, 590)
        Me.Name = "FC2Limite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculation of Limit "
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
