Partial Class C2Suite
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C2Suite))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.masque33 = New System.Windows.Forms.TextBox()
        Me.masque3 = New System.Windows.Forms.TextBox()
        Me.nqVo = New System.Windows.Forms.TextBox()
        Me.qVo = New System.Windows.Forms.TextBox()
        Me.BtnReponse2 = New System.Windows.Forms.Button()
        Me.BtnOperation2 = New System.Windows.Forms.Button()
        Me.nq4 = New System.Windows.Forms.TextBox()
        Me.nq5 = New System.Windows.Forms.TextBox()
        Me.nq3 = New System.Windows.Forms.TextBox()
        Me.nEnonceV = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Vn2 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.qVn = New System.Windows.Forms.TextBox()
        Me.Vo1 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SommeS = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.nS = New System.Windows.Forms.TextBox()
        Me.VoS = New System.Windows.Forms.TextBox()
        Me.Snum1 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.nSn2 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.nSn1 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Vn1 = New System.Windows.Forms.TextBox()
        Me.nVo2 = New System.Windows.Forms.TextBox()
        Me.qnVo2 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Vo3 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Vo2 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.nq2 = New System.Windows.Forms.TextBox()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.nq1 = New System.Windows.Forms.TextBox()
        Me.VEnonce = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.masque2 = New System.Windows.Forms.TextBox()
        Me.ValeurPC = New System.Windows.Forms.TextBox()
        Me.ValeurNPC = New System.Windows.Forms.TextBox()
        Me.ValeurNC = New System.Windows.Forms.TextBox()
        Me.Reponse1 = New System.Windows.Forms.TextBox()
        Me.Reponse1Ok = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.chrono2 = New System.Windows.Forms.TextBox()
        Me.appreciation2 = New System.Windows.Forms.Label()
        Me.qVn1 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Snum2 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.masque11 = New System.Windows.Forms.TextBox()
        Me.masque1 = New System.Windows.Forms.TextBox()
        Me.nUn2 = New System.Windows.Forms.TextBox()
        Me.nUn3 = New System.Windows.Forms.TextBox()
        Me.nUn1 = New System.Windows.Forms.TextBox()
        Me.nEnonce = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.ValeurUn22 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.r1 = New System.Windows.Forms.TextBox()
        Me.signe = New System.Windows.Forms.TextBox()
        Me.S33 = New System.Windows.Forms.TextBox()
        Me.Un1 = New System.Windows.Forms.TextBox()
        Me.Uo = New System.Windows.Forms.TextBox()
        Me.S22 = New System.Windows.Forms.TextBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.ValeurSomme = New System.Windows.Forms.TextBox()
        Me.Denominateur = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.FSomme = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.nS2 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.nS1 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Calculer = New System.Windows.Forms.Label()
        Me.ValeurP = New System.Windows.Forms.TextBox()
        Me.ValeurN = New System.Windows.Forms.TextBox()
        Me.ValeurUn2 = New System.Windows.Forms.TextBox()
        Me.ValeurUn1 = New System.Windows.Forms.TextBox()
        Me.Un = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.SuiteN2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.SuiteN1 = New System.Windows.Forms.TextBox()
        Me.Enonce = New System.Windows.Forms.TextBox()
        Me.UnIndice1 = New System.Windows.Forms.TextBox()
        Me.pArrange1 = New System.Windows.Forms.TextBox()
        Me.reponse = New System.Windows.Forms.TextBox()
        Me.TamponOk = New System.Windows.Forms.TextBox()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.reponseOk = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.S2 = New System.Windows.Forms.TextBox()
        Me.appreciation = New System.Windows.Forms.Label()
        Me.BtnOperation1 = New System.Windows.Forms.Button()
        Me.BtnReponse1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.masque33)
        Me.TabPage2.Controls.Add(Me.masque3)
        Me.TabPage2.Controls.Add(Me.nqVo)
        Me.TabPage2.Controls.Add(Me.qVo)
        Me.TabPage2.Controls.Add(Me.BtnReponse2)
        Me.TabPage2.Controls.Add(Me.BtnOperation2)
        Me.TabPage2.Controls.Add(Me.nq4)
        Me.TabPage2.Controls.Add(Me.nq5)
        Me.TabPage2.Controls.Add(Me.nq3)
        Me.TabPage2.Controls.Add(Me.nEnonceV)
        Me.TabPage2.Controls.Add(Me.TextBox23)
        Me.TabPage2.Controls.Add(Me.TextBox25)
        Me.TabPage2.Controls.Add(Me.TextBox76)
        Me.TabPage2.Controls.Add(Me.TextBox29)
        Me.TabPage2.Controls.Add(Me.Vn2)
        Me.TabPage2.Controls.Add(Me.TextBox40)
        Me.TabPage2.Controls.Add(Me.TextBox42)
        Me.TabPage2.Controls.Add(Me.TextBox72)
        Me.TabPage2.Controls.Add(Me.TextBox71)
        Me.TabPage2.Controls.Add(Me.TextBox43)
        Me.TabPage2.Controls.Add(Me.qVn)
        Me.TabPage2.Controls.Add(Me.Vo1)
        Me.TabPage2.Controls.Add(Me.TextBox46)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.SommeS)
        Me.TabPage2.Controls.Add(Me.TextBox49)
        Me.TabPage2.Controls.Add(Me.nS)
        Me.TabPage2.Controls.Add(Me.VoS)
        Me.TabPage2.Controls.Add(Me.Snum1)
        Me.TabPage2.Controls.Add(Me.TextBox51)
        Me.TabPage2.Controls.Add(Me.nSn2)
        Me.TabPage2.Controls.Add(Me.TextBox53)
        Me.TabPage2.Controls.Add(Me.nSn1)
        Me.TabPage2.Controls.Add(Me.TextBox55)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Vn1)
        Me.TabPage2.Controls.Add(Me.nVo2)
        Me.TabPage2.Controls.Add(Me.qnVo2)
        Me.TabPage2.Controls.Add(Me.TextBox14)
        Me.TabPage2.Controls.Add(Me.Vo3)
        Me.TabPage2.Controls.Add(Me.TextBox13)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.Vo2)
        Me.TabPage2.Controls.Add(Me.TextBox59)
        Me.TabPage2.Controls.Add(Me.TextBox60)
        Me.TabPage2.Controls.Add(Me.TextBox61)
        Me.TabPage2.Controls.Add(Me.nq2)
        Me.TabPage2.Controls.Add(Me.TextBox63)
        Me.TabPage2.Controls.Add(Me.nq1)
        Me.TabPage2.Controls.Add(Me.VEnonce)
        Me.TabPage2.Controls.Add(Me.TextBox66)
        Me.TabPage2.Controls.Add(Me.TextBox67)
        Me.TabPage2.Controls.Add(Me.masque2)
        Me.TabPage2.Controls.Add(Me.ValeurPC)
        Me.TabPage2.Controls.Add(Me.ValeurNPC)
        Me.TabPage2.Controls.Add(Me.ValeurNC)
        Me.TabPage2.Controls.Add(Me.Reponse1)
        Me.TabPage2.Controls.Add(Me.Reponse1Ok)
        Me.TabPage2.Controls.Add(Me.TextBox21)
        Me.TabPage2.Controls.Add(Me.TextBox22)
        Me.TabPage2.Controls.Add(Me.Tampon2Ok)
        Me.TabPage2.Controls.Add(Me.Tampon1Ok)
        Me.TabPage2.Controls.Add(Me.chrono2)
        Me.TabPage2.Controls.Add(Me.appreciation2)
        Me.TabPage2.Controls.Add(Me.qVn1)
        Me.TabPage2.Controls.Add(Me.TextBox15)
        Me.TabPage2.Controls.Add(Me.Snum2)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(822, 510)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Suite géométrique"
        '
        'masque33
        '
        Me.masque33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque33.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.masque33.Location = New System.Drawing.Point(564, 52)
        Me.masque33.Multiline = True
        Me.masque33.Name = "masque33"
        Me.masque33.Size = New System.Drawing.Size(241, 212)
        Me.masque33.TabIndex = 122
        Me.masque33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'masque3
        '
        Me.masque3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.masque3.Location = New System.Drawing.Point(11, 158)
        Me.masque3.Multiline = True
        Me.masque3.Name = "masque3"
        Me.masque3.Size = New System.Drawing.Size(460, 103)
        Me.masque3.TabIndex = 122
        Me.masque3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nqVo
        '
        Me.nqVo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nqVo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nqVo.Enabled = False
        Me.nqVo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nqVo.ForeColor = System.Drawing.Color.Teal
        Me.nqVo.Location = New System.Drawing.Point(207, 75)
        Me.nqVo.Multiline = True
        Me.nqVo.Name = "nqVo"
        Me.nqVo.ReadOnly = True
        Me.nqVo.Size = New System.Drawing.Size(23, 30)
        Me.nqVo.TabIndex = 88
        Me.nqVo.Text = "n"
        '
        'qVo
        '
        Me.qVo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.qVo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.qVo.Enabled = False
        Me.qVo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qVo.ForeColor = System.Drawing.Color.Teal
        Me.qVo.Location = New System.Drawing.Point(172, 88)
        Me.qVo.Multiline = True
        Me.qVo.Name = "qVo"
        Me.qVo.ReadOnly = True
        Me.qVo.Size = New System.Drawing.Size(28, 28)
        Me.qVo.TabIndex = 88
        Me.qVo.Text = "25"
        '
        'BtnReponse2
        '
        Me.BtnReponse2.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse2.ForeColor = System.Drawing.Color.White
        Me.BtnReponse2.Location = New System.Drawing.Point(288, 382)
        Me.BtnReponse2.Name = "BtnReponse2"
        Me.BtnReponse2.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse2.TabIndex = 26
        Me.BtnReponse2.Text = "Réponse"
        Me.BtnReponse2.UseVisualStyleBackColor = False
        '
        'BtnOperation2
        '
        Me.BtnOperation2.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation2.ForeColor = System.Drawing.Color.White
        Me.BtnOperation2.Location = New System.Drawing.Point(528, 382)
        Me.BtnOperation2.Name = "BtnOperation2"
        Me.BtnOperation2.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation2.TabIndex = 27
        Me.BtnOperation2.Text = "Suivant"
        Me.BtnOperation2.UseVisualStyleBackColor = False
        '
        'nq4
        '
        Me.nq4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nq4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nq4.Enabled = False
        Me.nq4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nq4.ForeColor = System.Drawing.Color.Teal
        Me.nq4.Location = New System.Drawing.Point(347, 228)
        Me.nq4.Multiline = True
        Me.nq4.Name = "nq4"
        Me.nq4.ReadOnly = True
        Me.nq4.Size = New System.Drawing.Size(22, 23)
        Me.nq4.TabIndex = 116
        Me.nq4.Text = "36"
        '
        'nq5
        '
        Me.nq5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nq5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nq5.Enabled = False
        Me.nq5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nq5.ForeColor = System.Drawing.Color.Teal
        Me.nq5.Location = New System.Drawing.Point(436, 186)
        Me.nq5.Multiline = True
        Me.nq5.Name = "nq5"
        Me.nq5.ReadOnly = True
        Me.nq5.Size = New System.Drawing.Size(22, 23)
        Me.nq5.TabIndex = 117
        Me.nq5.Text = "36"
        '
        'nq3
        '
        Me.nq3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nq3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nq3.Enabled = False
        Me.nq3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nq3.ForeColor = System.Drawing.Color.Teal
        Me.nq3.Location = New System.Drawing.Point(349, 185)
        Me.nq3.Multiline = True
        Me.nq3.Name = "nq3"
        Me.nq3.ReadOnly = True
        Me.nq3.Size = New System.Drawing.Size(22, 23)
        Me.nq3.TabIndex = 114
        Me.nq3.Text = "36"
        '
        'nEnonceV
        '
        Me.nEnonceV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nEnonceV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nEnonceV.Enabled = False
        Me.nEnonceV.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nEnonceV.ForeColor = System.Drawing.Color.Teal
        Me.nEnonceV.Location = New System.Drawing.Point(454, 25)
        Me.nEnonceV.Multiline = True
        Me.nEnonceV.Name = "nEnonceV"
        Me.nEnonceV.ReadOnly = True
        Me.nEnonceV.Size = New System.Drawing.Size(31, 24)
        Me.nEnonceV.TabIndex = 95
        Me.nEnonceV.Text = "n"
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Enabled = False
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.Teal
        Me.TextBox23.Location = New System.Drawing.Point(373, 217)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(22, 23)
        Me.TextBox23.TabIndex = 115
        Me.TextBox23.Text = "="
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Enabled = False
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.Teal
        Me.TextBox25.Location = New System.Drawing.Point(375, 174)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(22, 23)
        Me.TextBox25.TabIndex = 120
        Me.TextBox25.Text = "="
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox76
        '
        Me.TextBox76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox76.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox76.Enabled = False
        Me.TextBox76.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox76.ForeColor = System.Drawing.Color.Teal
        Me.TextBox76.Location = New System.Drawing.Point(331, 217)
        Me.TextBox76.Multiline = True
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.ReadOnly = True
        Me.TextBox76.Size = New System.Drawing.Size(19, 23)
        Me.TextBox76.TabIndex = 119
        Me.TextBox76.Text = "V"
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.Enabled = False
        Me.TextBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29.ForeColor = System.Drawing.Color.Teal
        Me.TextBox29.Location = New System.Drawing.Point(332, 177)
        Me.TextBox29.Multiline = True
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(19, 23)
        Me.TextBox29.TabIndex = 119
        Me.TextBox29.Text = "V"
        '
        'Vn2
        '
        Me.Vn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Vn2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Vn2.Enabled = False
        Me.Vn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vn2.ForeColor = System.Drawing.Color.Teal
        Me.Vn2.Location = New System.Drawing.Point(395, 217)
        Me.Vn2.Multiline = True
        Me.Vn2.Name = "Vn2"
        Me.Vn2.ReadOnly = True
        Me.Vn2.Size = New System.Drawing.Size(152, 23)
        Me.Vn2.TabIndex = 109
        Me.Vn2.Text = "qVn"
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Enabled = False
        Me.TextBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.ForeColor = System.Drawing.Color.Teal
        Me.TextBox40.Location = New System.Drawing.Point(421, 175)
        Me.TextBox40.Multiline = True
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(20, 23)
        Me.TextBox40.TabIndex = 110
        Me.TextBox40.Text = "V"
        '
        'TextBox42
        '
        Me.TextBox42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox42.Enabled = False
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.ForeColor = System.Drawing.Color.Teal
        Me.TextBox42.Location = New System.Drawing.Point(471, 174)
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(14, 23)
        Me.TextBox42.TabIndex = 107
        '
        'TextBox72
        '
        Me.TextBox72.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox72.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox72.Enabled = False
        Me.TextBox72.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox72.ForeColor = System.Drawing.Color.Teal
        Me.TextBox72.Location = New System.Drawing.Point(390, 100)
        Me.TextBox72.Multiline = True
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.ReadOnly = True
        Me.TextBox72.Size = New System.Drawing.Size(14, 23)
        Me.TextBox72.TabIndex = 118
        Me.TextBox72.Text = "="
        '
        'TextBox71
        '
        Me.TextBox71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox71.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox71.Enabled = False
        Me.TextBox71.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox71.ForeColor = System.Drawing.Color.Teal
        Me.TextBox71.Location = New System.Drawing.Point(346, 111)
        Me.TextBox71.Multiline = True
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.ReadOnly = True
        Me.TextBox71.Size = New System.Drawing.Size(38, 23)
        Me.TextBox71.TabIndex = 118
        Me.TextBox71.Text = "n+1"
        '
        'TextBox43
        '
        Me.TextBox43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox43.Enabled = False
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.ForeColor = System.Drawing.Color.Teal
        Me.TextBox43.Location = New System.Drawing.Point(332, 102)
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(19, 23)
        Me.TextBox43.TabIndex = 118
        Me.TextBox43.Text = "V"
        '
        'qVn
        '
        Me.qVn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.qVn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.qVn.Enabled = False
        Me.qVn.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qVn.ForeColor = System.Drawing.Color.Teal
        Me.qVn.Location = New System.Drawing.Point(412, 100)
        Me.qVn.Multiline = True
        Me.qVn.Name = "qVn"
        Me.qVn.ReadOnly = True
        Me.qVn.Size = New System.Drawing.Size(59, 23)
        Me.qVn.TabIndex = 112
        Me.qVn.Text = "qVn"
        '
        'Vo1
        '
        Me.Vo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Vo1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Vo1.Enabled = False
        Me.Vo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vo1.ForeColor = System.Drawing.Color.Teal
        Me.Vo1.Location = New System.Drawing.Point(390, 69)
        Me.Vo1.Multiline = True
        Me.Vo1.Name = "Vo1"
        Me.Vo1.ReadOnly = True
        Me.Vo1.Size = New System.Drawing.Size(35, 23)
        Me.Vo1.TabIndex = 111
        Me.Vo1.Text = "a"
        Me.Vo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox46
        '
        Me.TextBox46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox46.Enabled = False
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.ForeColor = System.Drawing.Color.Teal
        Me.TextBox46.Location = New System.Drawing.Point(332, 69)
        Me.TextBox46.Multiline = True
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ReadOnly = True
        Me.TextBox46.Size = New System.Drawing.Size(65, 23)
        Me.TextBox46.TabIndex = 113
        Me.TextBox46.Text = "Vo  ="
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(311, 65)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 121
        Me.PictureBox1.TabStop = False
        '
        'SommeS
        '
        Me.SommeS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SommeS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SommeS.Enabled = False
        Me.SommeS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SommeS.ForeColor = System.Drawing.Color.Teal
        Me.SommeS.Location = New System.Drawing.Point(663, 175)
        Me.SommeS.Multiline = True
        Me.SommeS.Name = "SommeS"
        Me.SommeS.ReadOnly = True
        Me.SommeS.Size = New System.Drawing.Size(142, 25)
        Me.SommeS.TabIndex = 104
        Me.SommeS.Text = "2"
        Me.SommeS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox49.Enabled = False
        Me.TextBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.ForeColor = System.Drawing.Color.Teal
        Me.TextBox49.Location = New System.Drawing.Point(634, 175)
        Me.TextBox49.Multiline = True
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(28, 25)
        Me.TextBox49.TabIndex = 98
        Me.TextBox49.Text = "="
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nS
        '
        Me.nS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nS.Enabled = False
        Me.nS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nS.ForeColor = System.Drawing.Color.Teal
        Me.nS.Location = New System.Drawing.Point(757, 49)
        Me.nS.Multiline = True
        Me.nS.Name = "nS"
        Me.nS.ReadOnly = True
        Me.nS.Size = New System.Drawing.Size(33, 25)
        Me.nS.TabIndex = 103
        Me.nS.Text = "n"
        '
        'VoS
        '
        Me.VoS.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VoS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VoS.Enabled = False
        Me.VoS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VoS.ForeColor = System.Drawing.Color.Teal
        Me.VoS.Location = New System.Drawing.Point(661, 72)
        Me.VoS.Multiline = True
        Me.VoS.Name = "VoS"
        Me.VoS.ReadOnly = True
        Me.VoS.Size = New System.Drawing.Size(33, 25)
        Me.VoS.TabIndex = 103
        Me.VoS.Text = "Vo"
        '
        'Snum1
        '
        Me.Snum1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Snum1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Snum1.Enabled = False
        Me.Snum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Snum1.ForeColor = System.Drawing.Color.Teal
        Me.Snum1.Location = New System.Drawing.Point(695, 59)
        Me.Snum1.Multiline = True
        Me.Snum1.Name = "Snum1"
        Me.Snum1.ReadOnly = True
        Me.Snum1.Size = New System.Drawing.Size(61, 25)
        Me.Snum1.TabIndex = 103
        Me.Snum1.Text = "1 - q"
        '
        'TextBox51
        '
        Me.TextBox51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox51.Enabled = False
        Me.TextBox51.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox51.ForeColor = System.Drawing.Color.Teal
        Me.TextBox51.Location = New System.Drawing.Point(642, 75)
        Me.TextBox51.Multiline = True
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.ReadOnly = True
        Me.TextBox51.Size = New System.Drawing.Size(24, 25)
        Me.TextBox51.TabIndex = 99
        Me.TextBox51.Text = "="
        '
        'nSn2
        '
        Me.nSn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nSn2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nSn2.Enabled = False
        Me.nSn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nSn2.ForeColor = System.Drawing.Color.Teal
        Me.nSn2.Location = New System.Drawing.Point(606, 185)
        Me.nSn2.Multiline = True
        Me.nSn2.Name = "nSn2"
        Me.nSn2.ReadOnly = True
        Me.nSn2.Size = New System.Drawing.Size(35, 25)
        Me.nSn2.TabIndex = 97
        Me.nSn2.Text = "n"
        '
        'TextBox53
        '
        Me.TextBox53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox53.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox53.Enabled = False
        Me.TextBox53.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox53.ForeColor = System.Drawing.Color.Teal
        Me.TextBox53.Location = New System.Drawing.Point(592, 175)
        Me.TextBox53.Multiline = True
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.ReadOnly = True
        Me.TextBox53.Size = New System.Drawing.Size(24, 25)
        Me.TextBox53.TabIndex = 102
        Me.TextBox53.Text = "S"
        '
        'nSn1
        '
        Me.nSn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nSn1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nSn1.Enabled = False
        Me.nSn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nSn1.ForeColor = System.Drawing.Color.Teal
        Me.nSn1.Location = New System.Drawing.Point(606, 85)
        Me.nSn1.Multiline = True
        Me.nSn1.Name = "nSn1"
        Me.nSn1.ReadOnly = True
        Me.nSn1.Size = New System.Drawing.Size(35, 25)
        Me.nSn1.TabIndex = 101
        Me.nSn1.Text = "n"
        '
        'TextBox55
        '
        Me.TextBox55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox55.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox55.Enabled = False
        Me.TextBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox55.ForeColor = System.Drawing.Color.Teal
        Me.TextBox55.Location = New System.Drawing.Point(592, 75)
        Me.TextBox55.Multiline = True
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ReadOnly = True
        Me.TextBox55.Size = New System.Drawing.Size(24, 25)
        Me.TextBox55.TabIndex = 100
        Me.TextBox55.Text = "S"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(329, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 25)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "Calculer "
        '
        'Vn1
        '
        Me.Vn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Vn1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Vn1.Enabled = False
        Me.Vn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vn1.ForeColor = System.Drawing.Color.Teal
        Me.Vn1.Location = New System.Drawing.Point(96, 232)
        Me.Vn1.Multiline = True
        Me.Vn1.Name = "Vn1"
        Me.Vn1.ReadOnly = True
        Me.Vn1.Size = New System.Drawing.Size(194, 24)
        Me.Vn1.TabIndex = 86
        Me.Vn1.Text = "Voq"
        '
        'nVo2
        '
        Me.nVo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nVo2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nVo2.Enabled = False
        Me.nVo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nVo2.ForeColor = System.Drawing.Color.Teal
        Me.nVo2.Location = New System.Drawing.Point(185, 158)
        Me.nVo2.Multiline = True
        Me.nVo2.Name = "nVo2"
        Me.nVo2.ReadOnly = True
        Me.nVo2.Size = New System.Drawing.Size(23, 27)
        Me.nVo2.TabIndex = 88
        Me.nVo2.Text = "n"
        '
        'qnVo2
        '
        Me.qnVo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.qnVo2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.qnVo2.Enabled = False
        Me.qnVo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qnVo2.ForeColor = System.Drawing.Color.Teal
        Me.qnVo2.Location = New System.Drawing.Point(157, 172)
        Me.qnVo2.Multiline = True
        Me.qnVo2.Name = "qnVo2"
        Me.qnVo2.ReadOnly = True
        Me.qnVo2.Size = New System.Drawing.Size(33, 28)
        Me.qnVo2.TabIndex = 88
        Me.qnVo2.Text = "48"
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Enabled = False
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.Teal
        Me.TextBox14.Location = New System.Drawing.Point(162, 87)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(18, 28)
        Me.TextBox14.TabIndex = 88
        Me.TextBox14.Text = "("
        '
        'Vo3
        '
        Me.Vo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Vo3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Vo3.Enabled = False
        Me.Vo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vo3.ForeColor = System.Drawing.Color.Teal
        Me.Vo3.Location = New System.Drawing.Point(103, 176)
        Me.Vo3.Multiline = True
        Me.Vo3.Name = "Vo3"
        Me.Vo3.ReadOnly = True
        Me.Vo3.Size = New System.Drawing.Size(36, 24)
        Me.Vo3.TabIndex = 88
        Me.Vo3.Text = "Vo"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Enabled = False
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.Teal
        Me.TextBox13.Location = New System.Drawing.Point(140, 174)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(15, 31)
        Me.TextBox13.TabIndex = 88
        Me.TextBox13.Text = "x"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Teal
        Me.TextBox1.Location = New System.Drawing.Point(147, 87)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(15, 31)
        Me.TextBox1.TabIndex = 88
        Me.TextBox1.Text = "x"
        '
        'Vo2
        '
        Me.Vo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Vo2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Vo2.Enabled = False
        Me.Vo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vo2.ForeColor = System.Drawing.Color.Teal
        Me.Vo2.Location = New System.Drawing.Point(115, 89)
        Me.Vo2.Multiline = True
        Me.Vo2.Name = "Vo2"
        Me.Vo2.ReadOnly = True
        Me.Vo2.Size = New System.Drawing.Size(31, 31)
        Me.Vo2.TabIndex = 88
        Me.Vo2.Text = "Vo"
        '
        'TextBox59
        '
        Me.TextBox59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox59.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox59.Enabled = False
        Me.TextBox59.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox59.ForeColor = System.Drawing.Color.Teal
        Me.TextBox59.Location = New System.Drawing.Point(79, 232)
        Me.TextBox59.Multiline = True
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.ReadOnly = True
        Me.TextBox59.Size = New System.Drawing.Size(16, 24)
        Me.TextBox59.TabIndex = 83
        Me.TextBox59.Text = "="
        '
        'TextBox60
        '
        Me.TextBox60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox60.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox60.Enabled = False
        Me.TextBox60.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox60.ForeColor = System.Drawing.Color.Teal
        Me.TextBox60.Location = New System.Drawing.Point(80, 176)
        Me.TextBox60.Multiline = True
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.ReadOnly = True
        Me.TextBox60.Size = New System.Drawing.Size(15, 24)
        Me.TextBox60.TabIndex = 84
        Me.TextBox60.Text = "="
        '
        'TextBox61
        '
        Me.TextBox61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox61.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox61.Enabled = False
        Me.TextBox61.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox61.ForeColor = System.Drawing.Color.Teal
        Me.TextBox61.Location = New System.Drawing.Point(61, 89)
        Me.TextBox61.Multiline = True
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.ReadOnly = True
        Me.TextBox61.Size = New System.Drawing.Size(57, 24)
        Me.TextBox61.TabIndex = 85
        Me.TextBox61.Text = "="
        Me.TextBox61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nq2
        '
        Me.nq2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nq2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nq2.Enabled = False
        Me.nq2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nq2.ForeColor = System.Drawing.Color.Teal
        Me.nq2.Location = New System.Drawing.Point(46, 240)
        Me.nq2.Multiline = True
        Me.nq2.Name = "nq2"
        Me.nq2.ReadOnly = True
        Me.nq2.Size = New System.Drawing.Size(31, 24)
        Me.nq2.TabIndex = 89
        Me.nq2.Text = "20"
        '
        'TextBox63
        '
        Me.TextBox63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox63.Enabled = False
        Me.TextBox63.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox63.ForeColor = System.Drawing.Color.Teal
        Me.TextBox63.Location = New System.Drawing.Point(29, 229)
        Me.TextBox63.Multiline = True
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.ReadOnly = True
        Me.TextBox63.Size = New System.Drawing.Size(25, 24)
        Me.TextBox63.TabIndex = 93
        Me.TextBox63.Text = "V"
        '
        'nq1
        '
        Me.nq1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nq1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nq1.Enabled = False
        Me.nq1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nq1.ForeColor = System.Drawing.Color.Teal
        Me.nq1.Location = New System.Drawing.Point(48, 193)
        Me.nq1.Multiline = True
        Me.nq1.Name = "nq1"
        Me.nq1.ReadOnly = True
        Me.nq1.Size = New System.Drawing.Size(31, 24)
        Me.nq1.TabIndex = 94
        Me.nq1.Text = "20"
        '
        'VEnonce
        '
        Me.VEnonce.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.VEnonce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VEnonce.Enabled = False
        Me.VEnonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VEnonce.ForeColor = System.Drawing.Color.Teal
        Me.VEnonce.Location = New System.Drawing.Point(439, 12)
        Me.VEnonce.Multiline = True
        Me.VEnonce.Name = "VEnonce"
        Me.VEnonce.ReadOnly = True
        Me.VEnonce.Size = New System.Drawing.Size(25, 24)
        Me.VEnonce.TabIndex = 90
        Me.VEnonce.Text = "V"
        '
        'TextBox66
        '
        Me.TextBox66.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox66.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox66.Enabled = False
        Me.TextBox66.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox66.ForeColor = System.Drawing.Color.Teal
        Me.TextBox66.Location = New System.Drawing.Point(31, 180)
        Me.TextBox66.Multiline = True
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.ReadOnly = True
        Me.TextBox66.Size = New System.Drawing.Size(25, 24)
        Me.TextBox66.TabIndex = 91
        Me.TextBox66.Text = "V"
        '
        'TextBox67
        '
        Me.TextBox67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox67.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox67.Enabled = False
        Me.TextBox67.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox67.ForeColor = System.Drawing.Color.Teal
        Me.TextBox67.Location = New System.Drawing.Point(18, 89)
        Me.TextBox67.Multiline = True
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.ReadOnly = True
        Me.TextBox67.Size = New System.Drawing.Size(57, 24)
        Me.TextBox67.TabIndex = 92
        Me.TextBox67.Text = "Vn"
        Me.TextBox67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'masque2
        '
        Me.masque2.BackColor = System.Drawing.Color.Fuchsia
        Me.masque2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque2.Enabled = False
        Me.masque2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque2.ForeColor = System.Drawing.Color.Teal
        Me.masque2.Location = New System.Drawing.Point(79, 376)
        Me.masque2.Multiline = True
        Me.masque2.Name = "masque2"
        Me.masque2.Size = New System.Drawing.Size(134, 70)
        Me.masque2.TabIndex = 63
        Me.masque2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.masque2.Visible = False
        '
        'ValeurPC
        '
        Me.ValeurPC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurPC.Enabled = False
        Me.ValeurPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurPC.ForeColor = System.Drawing.Color.Teal
        Me.ValeurPC.Location = New System.Drawing.Point(688, 475)
        Me.ValeurPC.Multiline = True
        Me.ValeurPC.Name = "ValeurPC"
        Me.ValeurPC.ReadOnly = True
        Me.ValeurPC.Size = New System.Drawing.Size(63, 25)
        Me.ValeurPC.TabIndex = 55
        Me.ValeurPC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurPC.Visible = False
        '
        'ValeurNPC
        '
        Me.ValeurNPC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurNPC.Enabled = False
        Me.ValeurNPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurNPC.ForeColor = System.Drawing.Color.Teal
        Me.ValeurNPC.Location = New System.Drawing.Point(734, 444)
        Me.ValeurNPC.Multiline = True
        Me.ValeurNPC.Name = "ValeurNPC"
        Me.ValeurNPC.ReadOnly = True
        Me.ValeurNPC.Size = New System.Drawing.Size(63, 25)
        Me.ValeurNPC.TabIndex = 55
        Me.ValeurNPC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurNPC.Visible = False
        '
        'ValeurNC
        '
        Me.ValeurNC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurNC.Enabled = False
        Me.ValeurNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurNC.ForeColor = System.Drawing.Color.Teal
        Me.ValeurNC.Location = New System.Drawing.Point(665, 444)
        Me.ValeurNC.Multiline = True
        Me.ValeurNC.Name = "ValeurNC"
        Me.ValeurNC.ReadOnly = True
        Me.ValeurNC.Size = New System.Drawing.Size(63, 25)
        Me.ValeurNC.TabIndex = 57
        Me.ValeurNC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurNC.Visible = False
        '
        'Reponse1
        '
        Me.Reponse1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse1.Location = New System.Drawing.Point(458, 285)
        Me.Reponse1.Multiline = True
        Me.Reponse1.Name = "Reponse1"
        Me.Reponse1.Size = New System.Drawing.Size(183, 29)
        Me.Reponse1.TabIndex = 53
        Me.Reponse1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse1Ok
        '
        Me.Reponse1Ok.BackColor = System.Drawing.Color.White
        Me.Reponse1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse1Ok.Enabled = False
        Me.Reponse1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Reponse1Ok.Location = New System.Drawing.Point(458, 316)
        Me.Reponse1Ok.Multiline = True
        Me.Reponse1Ok.Name = "Reponse1Ok"
        Me.Reponse1Ok.Size = New System.Drawing.Size(183, 29)
        Me.Reponse1Ok.TabIndex = 52
        Me.Reponse1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox21
        '
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.Enabled = False
        Me.TextBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.ForeColor = System.Drawing.Color.Teal
        Me.TextBox21.Location = New System.Drawing.Point(237, 319)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(215, 24)
        Me.TextBox21.TabIndex = 50
        Me.TextBox21.Text = "Bonne réponse"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox22
        '
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Enabled = False
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.Teal
        Me.TextBox22.Location = New System.Drawing.Point(237, 290)
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(215, 24)
        Me.TextBox22.TabIndex = 48
        Me.TextBox22.Text = "Quelle est ta réponse"
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BackColor = System.Drawing.Color.White
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(30, 464)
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
        Me.Tampon1Ok.Location = New System.Drawing.Point(232, 455)
        Me.Tampon1Ok.Multiline = True
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.Size = New System.Drawing.Size(183, 23)
        Me.Tampon1Ok.TabIndex = 37
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon1Ok.Visible = False
        '
        'chrono2
        '
        Me.chrono2.BackColor = System.Drawing.Color.White
        Me.chrono2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chrono2.Enabled = False
        Me.chrono2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chrono2.ForeColor = System.Drawing.Color.Teal
        Me.chrono2.Location = New System.Drawing.Point(419, 386)
        Me.chrono2.Multiline = True
        Me.chrono2.Name = "chrono2"
        Me.chrono2.Size = New System.Drawing.Size(89, 23)
        Me.chrono2.TabIndex = 32
        Me.chrono2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'appreciation2
        '
        Me.appreciation2.AutoSize = True
        Me.appreciation2.BackColor = System.Drawing.Color.White
        Me.appreciation2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation2.Location = New System.Drawing.Point(658, 286)
        Me.appreciation2.Name = "appreciation2"
        Me.appreciation2.Size = New System.Drawing.Size(27, 29)
        Me.appreciation2.TabIndex = 49
        Me.appreciation2.Text = "√"
        '
        'qVn1
        '
        Me.qVn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.qVn1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.qVn1.Enabled = False
        Me.qVn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qVn1.ForeColor = System.Drawing.Color.Teal
        Me.qVn1.Location = New System.Drawing.Point(395, 175)
        Me.qVn1.Multiline = True
        Me.qVn1.Name = "qVn1"
        Me.qVn1.ReadOnly = True
        Me.qVn1.Size = New System.Drawing.Size(30, 24)
        Me.qVn1.TabIndex = 110
        Me.qVn1.Text = "34"
        Me.qVn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Enabled = False
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.Teal
        Me.TextBox15.Location = New System.Drawing.Point(199, 87)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(18, 28)
        Me.TextBox15.TabIndex = 88
        Me.TextBox15.Text = ")"
        '
        'Snum2
        '
        Me.Snum2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Snum2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Snum2.Enabled = False
        Me.Snum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Snum2.ForeColor = System.Drawing.Color.Teal
        Me.Snum2.Location = New System.Drawing.Point(697, 87)
        Me.Snum2.Multiline = True
        Me.Snum2.Name = "Snum2"
        Me.Snum2.ReadOnly = True
        Me.Snum2.Size = New System.Drawing.Size(76, 33)
        Me.Snum2.TabIndex = 105
        Me.Snum2.Text = "1 - q"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(703, 80)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(71, 12)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 106
        Me.PictureBox2.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.masque11)
        Me.TabPage1.Controls.Add(Me.masque1)
        Me.TabPage1.Controls.Add(Me.nUn2)
        Me.TabPage1.Controls.Add(Me.nUn3)
        Me.TabPage1.Controls.Add(Me.nUn1)
        Me.TabPage1.Controls.Add(Me.nEnonce)
        Me.TabPage1.Controls.Add(Me.TextBox38)
        Me.TabPage1.Controls.Add(Me.TextBox34)
        Me.TabPage1.Controls.Add(Me.TextBox32)
        Me.TabPage1.Controls.Add(Me.TextBox11)
        Me.TabPage1.Controls.Add(Me.ValeurUn22)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.r1)
        Me.TabPage1.Controls.Add(Me.signe)
        Me.TabPage1.Controls.Add(Me.S33)
        Me.TabPage1.Controls.Add(Me.Un1)
        Me.TabPage1.Controls.Add(Me.Uo)
        Me.TabPage1.Controls.Add(Me.S22)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Controls.Add(Me.ValeurSomme)
        Me.TabPage1.Controls.Add(Me.Denominateur)
        Me.TabPage1.Controls.Add(Me.TextBox36)
        Me.TabPage1.Controls.Add(Me.FSomme)
        Me.TabPage1.Controls.Add(Me.TextBox37)
        Me.TabPage1.Controls.Add(Me.nS2)
        Me.TabPage1.Controls.Add(Me.TextBox26)
        Me.TabPage1.Controls.Add(Me.nS1)
        Me.TabPage1.Controls.Add(Me.TextBox12)
        Me.TabPage1.Controls.Add(Me.PictureBox3)
        Me.TabPage1.Controls.Add(Me.Calculer)
        Me.TabPage1.Controls.Add(Me.ValeurP)
        Me.TabPage1.Controls.Add(Me.ValeurN)
        Me.TabPage1.Controls.Add(Me.ValeurUn2)
        Me.TabPage1.Controls.Add(Me.ValeurUn1)
        Me.TabPage1.Controls.Add(Me.Un)
        Me.TabPage1.Controls.Add(Me.TextBox35)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.TextBox33)
        Me.TabPage1.Controls.Add(Me.SuiteN2)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.SuiteN1)
        Me.TabPage1.Controls.Add(Me.Enonce)
        Me.TabPage1.Controls.Add(Me.UnIndice1)
        Me.TabPage1.Controls.Add(Me.pArrange1)
        Me.TabPage1.Controls.Add(Me.reponse)
        Me.TabPage1.Controls.Add(Me.TamponOk)
        Me.TabPage1.Controls.Add(Me.Chrono)
        Me.TabPage1.Controls.Add(Me.reponseOk)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.S2)
        Me.TabPage1.Controls.Add(Me.appreciation)
        Me.TabPage1.Controls.Add(Me.BtnOperation1)
        Me.TabPage1.Controls.Add(Me.BtnReponse1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(822, 510)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Suite arithmétique"
        '
        'masque11
        '
        Me.masque11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.masque11.Location = New System.Drawing.Point(543, 43)
        Me.masque11.Multiline = True
        Me.masque11.Name = "masque11"
        Me.masque11.Size = New System.Drawing.Size(256, 175)
        Me.masque11.TabIndex = 25
        Me.masque11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'masque1
        '
        Me.masque1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.masque1.Location = New System.Drawing.Point(20, 164)
        Me.masque1.Multiline = True
        Me.masque1.Name = "masque1"
        Me.masque1.Size = New System.Drawing.Size(445, 104)
        Me.masque1.TabIndex = 25
        Me.masque1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nUn2
        '
        Me.nUn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nUn2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nUn2.Enabled = False
        Me.nUn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nUn2.ForeColor = System.Drawing.Color.Teal
        Me.nUn2.Location = New System.Drawing.Point(322, 229)
        Me.nUn2.Multiline = True
        Me.nUn2.Name = "nUn2"
        Me.nUn2.ReadOnly = True
        Me.nUn2.Size = New System.Drawing.Size(22, 23)
        Me.nUn2.TabIndex = 81
        Me.nUn2.Text = "36"
        '
        'nUn3
        '
        Me.nUn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nUn3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nUn3.Enabled = False
        Me.nUn3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nUn3.ForeColor = System.Drawing.Color.Teal
        Me.nUn3.Location = New System.Drawing.Point(393, 186)
        Me.nUn3.Multiline = True
        Me.nUn3.Name = "nUn3"
        Me.nUn3.ReadOnly = True
        Me.nUn3.Size = New System.Drawing.Size(22, 23)
        Me.nUn3.TabIndex = 81
        Me.nUn3.Text = "36"
        '
        'nUn1
        '
        Me.nUn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nUn1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nUn1.Enabled = False
        Me.nUn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nUn1.ForeColor = System.Drawing.Color.Teal
        Me.nUn1.Location = New System.Drawing.Point(324, 186)
        Me.nUn1.Multiline = True
        Me.nUn1.Name = "nUn1"
        Me.nUn1.ReadOnly = True
        Me.nUn1.Size = New System.Drawing.Size(22, 23)
        Me.nUn1.TabIndex = 81
        Me.nUn1.Text = "36"
        '
        'nEnonce
        '
        Me.nEnonce.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nEnonce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nEnonce.Enabled = False
        Me.nEnonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nEnonce.ForeColor = System.Drawing.Color.Teal
        Me.nEnonce.Location = New System.Drawing.Point(447, 26)
        Me.nEnonce.Multiline = True
        Me.nEnonce.Name = "nEnonce"
        Me.nEnonce.ReadOnly = True
        Me.nEnonce.Size = New System.Drawing.Size(31, 24)
        Me.nEnonce.TabIndex = 18
        Me.nEnonce.Text = "n"
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox38.Enabled = False
        Me.TextBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.ForeColor = System.Drawing.Color.Teal
        Me.TextBox38.Location = New System.Drawing.Point(348, 218)
        Me.TextBox38.Multiline = True
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(22, 23)
        Me.TextBox38.TabIndex = 81
        Me.TextBox38.Text = "="
        Me.TextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox34.Enabled = False
        Me.TextBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox34.ForeColor = System.Drawing.Color.Teal
        Me.TextBox34.Location = New System.Drawing.Point(350, 175)
        Me.TextBox34.Multiline = True
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(22, 23)
        Me.TextBox34.TabIndex = 81
        Me.TextBox34.Text = "="
        Me.TextBox34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox32
        '
        Me.TextBox32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox32.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox32.Enabled = False
        Me.TextBox32.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox32.ForeColor = System.Drawing.Color.Teal
        Me.TextBox32.Location = New System.Drawing.Point(305, 221)
        Me.TextBox32.Multiline = True
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(19, 23)
        Me.TextBox32.TabIndex = 81
        Me.TextBox32.Text = "U"
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Enabled = False
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Teal
        Me.TextBox11.Location = New System.Drawing.Point(307, 178)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(19, 23)
        Me.TextBox11.TabIndex = 81
        Me.TextBox11.Text = "U"
        '
        'ValeurUn22
        '
        Me.ValeurUn22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ValeurUn22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurUn22.Enabled = False
        Me.ValeurUn22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurUn22.ForeColor = System.Drawing.Color.Teal
        Me.ValeurUn22.Location = New System.Drawing.Point(370, 218)
        Me.ValeurUn22.Multiline = True
        Me.ValeurUn22.Name = "ValeurUn22"
        Me.ValeurUn22.ReadOnly = True
        Me.ValeurUn22.Size = New System.Drawing.Size(77, 23)
        Me.ValeurUn22.TabIndex = 80
        Me.ValeurUn22.Text = "Un + r"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Enabled = False
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Teal
        Me.TextBox4.Location = New System.Drawing.Point(371, 175)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(28, 23)
        Me.TextBox4.TabIndex = 80
        Me.TextBox4.Text = "U"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'r1
        '
        Me.r1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.r1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.r1.Enabled = False
        Me.r1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r1.ForeColor = System.Drawing.Color.Teal
        Me.r1.Location = New System.Drawing.Point(435, 175)
        Me.r1.Multiline = True
        Me.r1.Name = "r1"
        Me.r1.ReadOnly = True
        Me.r1.Size = New System.Drawing.Size(40, 23)
        Me.r1.TabIndex = 80
        Me.r1.Text = "  r"
        '
        'signe
        '
        Me.signe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.signe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.signe.Enabled = False
        Me.signe.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.signe.ForeColor = System.Drawing.Color.Teal
        Me.signe.Location = New System.Drawing.Point(419, 175)
        Me.signe.Multiline = True
        Me.signe.Name = "signe"
        Me.signe.ReadOnly = True
        Me.signe.Size = New System.Drawing.Size(14, 23)
        Me.signe.TabIndex = 80
        Me.signe.Text = "+ "
        '
        'S33
        '
        Me.S33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.S33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S33.Enabled = False
        Me.S33.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S33.ForeColor = System.Drawing.Color.Teal
        Me.S33.Location = New System.Drawing.Point(307, 103)
        Me.S33.Multiline = True
        Me.S33.Name = "S33"
        Me.S33.ReadOnly = True
        Me.S33.Size = New System.Drawing.Size(82, 23)
        Me.S33.TabIndex = 81
        Me.S33.Text = "Un+1 ="
        '
        'Un1
        '
        Me.Un1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Un1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Un1.Enabled = False
        Me.Un1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Un1.ForeColor = System.Drawing.Color.Teal
        Me.Un1.Location = New System.Drawing.Point(388, 103)
        Me.Un1.Multiline = True
        Me.Un1.Name = "Un1"
        Me.Un1.ReadOnly = True
        Me.Un1.Size = New System.Drawing.Size(77, 23)
        Me.Un1.TabIndex = 80
        Me.Un1.Text = "Un + r"
        '
        'Uo
        '
        Me.Uo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Uo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Uo.Enabled = False
        Me.Uo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Uo.ForeColor = System.Drawing.Color.Teal
        Me.Uo.Location = New System.Drawing.Point(371, 70)
        Me.Uo.Multiline = True
        Me.Uo.Name = "Uo"
        Me.Uo.ReadOnly = True
        Me.Uo.Size = New System.Drawing.Size(35, 23)
        Me.Uo.TabIndex = 80
        Me.Uo.Text = "a"
        Me.Uo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'S22
        '
        Me.S22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.S22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S22.Enabled = False
        Me.S22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S22.ForeColor = System.Drawing.Color.Teal
        Me.S22.Location = New System.Drawing.Point(307, 70)
        Me.S22.Multiline = True
        Me.S22.Name = "S22"
        Me.S22.ReadOnly = True
        Me.S22.Size = New System.Drawing.Size(65, 23)
        Me.S22.TabIndex = 80
        Me.S22.Text = "Uo  ="
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(286, 66)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 68)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 82
        Me.PictureBox4.TabStop = False
        '
        'ValeurSomme
        '
        Me.ValeurSomme.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ValeurSomme.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurSomme.Enabled = False
        Me.ValeurSomme.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurSomme.ForeColor = System.Drawing.Color.Teal
        Me.ValeurSomme.Location = New System.Drawing.Point(629, 176)
        Me.ValeurSomme.Multiline = True
        Me.ValeurSomme.Name = "ValeurSomme"
        Me.ValeurSomme.ReadOnly = True
        Me.ValeurSomme.Size = New System.Drawing.Size(110, 25)
        Me.ValeurSomme.TabIndex = 78
        Me.ValeurSomme.Text = "2"
        Me.ValeurSomme.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Denominateur
        '
        Me.Denominateur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Denominateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Denominateur.Enabled = False
        Me.Denominateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Denominateur.ForeColor = System.Drawing.Color.Teal
        Me.Denominateur.Location = New System.Drawing.Point(626, 91)
        Me.Denominateur.Multiline = True
        Me.Denominateur.Name = "Denominateur"
        Me.Denominateur.ReadOnly = True
        Me.Denominateur.Size = New System.Drawing.Size(170, 33)
        Me.Denominateur.TabIndex = 78
        Me.Denominateur.Text = "2"
        Me.Denominateur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox36
        '
        Me.TextBox36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox36.Enabled = False
        Me.TextBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox36.ForeColor = System.Drawing.Color.Teal
        Me.TextBox36.Location = New System.Drawing.Point(600, 176)
        Me.TextBox36.Multiline = True
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(28, 25)
        Me.TextBox36.TabIndex = 76
        Me.TextBox36.Text = "="
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FSomme
        '
        Me.FSomme.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FSomme.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FSomme.Enabled = False
        Me.FSomme.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FSomme.ForeColor = System.Drawing.Color.Teal
        Me.FSomme.Location = New System.Drawing.Point(629, 61)
        Me.FSomme.Multiline = True
        Me.FSomme.Name = "FSomme"
        Me.FSomme.ReadOnly = True
        Me.FSomme.Size = New System.Drawing.Size(170, 25)
        Me.FSomme.TabIndex = 77
        Me.FSomme.Text = "n(Uo + Un-1)"
        Me.FSomme.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox37
        '
        Me.TextBox37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox37.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox37.Enabled = False
        Me.TextBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox37.ForeColor = System.Drawing.Color.Teal
        Me.TextBox37.Location = New System.Drawing.Point(608, 76)
        Me.TextBox37.Multiline = True
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.ReadOnly = True
        Me.TextBox37.Size = New System.Drawing.Size(24, 25)
        Me.TextBox37.TabIndex = 76
        Me.TextBox37.Text = "="
        '
        'nS2
        '
        Me.nS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nS2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nS2.Enabled = False
        Me.nS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nS2.ForeColor = System.Drawing.Color.Teal
        Me.nS2.Location = New System.Drawing.Point(572, 186)
        Me.nS2.Multiline = True
        Me.nS2.Name = "nS2"
        Me.nS2.ReadOnly = True
        Me.nS2.Size = New System.Drawing.Size(35, 25)
        Me.nS2.TabIndex = 76
        Me.nS2.Text = "n"
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox26.Enabled = False
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.ForeColor = System.Drawing.Color.Teal
        Me.TextBox26.Location = New System.Drawing.Point(558, 176)
        Me.TextBox26.Multiline = True
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.ReadOnly = True
        Me.TextBox26.Size = New System.Drawing.Size(24, 25)
        Me.TextBox26.TabIndex = 76
        Me.TextBox26.Text = "S"
        '
        'nS1
        '
        Me.nS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.nS1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nS1.Enabled = False
        Me.nS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nS1.ForeColor = System.Drawing.Color.Teal
        Me.nS1.Location = New System.Drawing.Point(572, 86)
        Me.nS1.Multiline = True
        Me.nS1.Name = "nS1"
        Me.nS1.ReadOnly = True
        Me.nS1.Size = New System.Drawing.Size(35, 25)
        Me.nS1.TabIndex = 76
        Me.nS1.Text = "n"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Enabled = False
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Teal
        Me.TextBox12.Location = New System.Drawing.Point(558, 76)
        Me.TextBox12.Multiline = True
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(24, 25)
        Me.TextBox12.TabIndex = 76
        Me.TextBox12.Text = "S"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(626, 84)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(170, 10)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 79
        Me.PictureBox3.TabStop = False
        '
        'Calculer
        '
        Me.Calculer.AutoSize = True
        Me.Calculer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Calculer.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calculer.Location = New System.Drawing.Point(320, 12)
        Me.Calculer.Name = "Calculer"
        Me.Calculer.Size = New System.Drawing.Size(106, 25)
        Me.Calculer.TabIndex = 75
        Me.Calculer.Text = "Calculer "
        '
        'ValeurP
        '
        Me.ValeurP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurP.Enabled = False
        Me.ValeurP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurP.ForeColor = System.Drawing.Color.Teal
        Me.ValeurP.Location = New System.Drawing.Point(693, 283)
        Me.ValeurP.Multiline = True
        Me.ValeurP.Name = "ValeurP"
        Me.ValeurP.ReadOnly = True
        Me.ValeurP.Size = New System.Drawing.Size(63, 25)
        Me.ValeurP.TabIndex = 37
        Me.ValeurP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurP.Visible = False
        '
        'ValeurN
        '
        Me.ValeurN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurN.Enabled = False
        Me.ValeurN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurN.ForeColor = System.Drawing.Color.Teal
        Me.ValeurN.Location = New System.Drawing.Point(722, 342)
        Me.ValeurN.Multiline = True
        Me.ValeurN.Name = "ValeurN"
        Me.ValeurN.ReadOnly = True
        Me.ValeurN.Size = New System.Drawing.Size(63, 25)
        Me.ValeurN.TabIndex = 37
        Me.ValeurN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurN.Visible = False
        '
        'ValeurUn2
        '
        Me.ValeurUn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ValeurUn2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurUn2.Enabled = False
        Me.ValeurUn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurUn2.ForeColor = System.Drawing.Color.Teal
        Me.ValeurUn2.Location = New System.Drawing.Point(87, 233)
        Me.ValeurUn2.Multiline = True
        Me.ValeurUn2.Name = "ValeurUn2"
        Me.ValeurUn2.ReadOnly = True
        Me.ValeurUn2.Size = New System.Drawing.Size(157, 24)
        Me.ValeurUn2.TabIndex = 18
        Me.ValeurUn2.Text = "Uo + nr"
        '
        'ValeurUn1
        '
        Me.ValeurUn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ValeurUn1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurUn1.Enabled = False
        Me.ValeurUn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurUn1.ForeColor = System.Drawing.Color.Teal
        Me.ValeurUn1.Location = New System.Drawing.Point(88, 177)
        Me.ValeurUn1.Multiline = True
        Me.ValeurUn1.Name = "ValeurUn1"
        Me.ValeurUn1.ReadOnly = True
        Me.ValeurUn1.Size = New System.Drawing.Size(157, 24)
        Me.ValeurUn1.TabIndex = 18
        Me.ValeurUn1.Text = "Uo + nr"
        '
        'Un
        '
        Me.Un.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Un.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Un.Enabled = False
        Me.Un.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Un.ForeColor = System.Drawing.Color.Teal
        Me.Un.Location = New System.Drawing.Point(106, 90)
        Me.Un.Multiline = True
        Me.Un.Name = "Un"
        Me.Un.ReadOnly = True
        Me.Un.Size = New System.Drawing.Size(114, 24)
        Me.Un.TabIndex = 18
        Me.Un.Text = "Uo + nr"
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox35.Enabled = False
        Me.TextBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox35.ForeColor = System.Drawing.Color.Teal
        Me.TextBox35.Location = New System.Drawing.Point(70, 233)
        Me.TextBox35.Multiline = True
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(16, 24)
        Me.TextBox35.TabIndex = 18
        Me.TextBox35.Text = "="
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Enabled = False
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Teal
        Me.TextBox5.Location = New System.Drawing.Point(71, 177)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(15, 24)
        Me.TextBox5.TabIndex = 18
        Me.TextBox5.Text = "="
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox33.Enabled = False
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.ForeColor = System.Drawing.Color.Teal
        Me.TextBox33.Location = New System.Drawing.Point(52, 90)
        Me.TextBox33.Multiline = True
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(57, 24)
        Me.TextBox33.TabIndex = 18
        Me.TextBox33.Text = "="
        Me.TextBox33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SuiteN2
        '
        Me.SuiteN2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SuiteN2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuiteN2.Enabled = False
        Me.SuiteN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuiteN2.ForeColor = System.Drawing.Color.Teal
        Me.SuiteN2.Location = New System.Drawing.Point(37, 241)
        Me.SuiteN2.Multiline = True
        Me.SuiteN2.Name = "SuiteN2"
        Me.SuiteN2.ReadOnly = True
        Me.SuiteN2.Size = New System.Drawing.Size(31, 24)
        Me.SuiteN2.TabIndex = 18
        Me.SuiteN2.Text = "20"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Teal
        Me.TextBox3.Location = New System.Drawing.Point(20, 230)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(25, 24)
        Me.TextBox3.TabIndex = 18
        Me.TextBox3.Text = "U"
        '
        'SuiteN1
        '
        Me.SuiteN1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SuiteN1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuiteN1.Enabled = False
        Me.SuiteN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuiteN1.ForeColor = System.Drawing.Color.Teal
        Me.SuiteN1.Location = New System.Drawing.Point(39, 194)
        Me.SuiteN1.Multiline = True
        Me.SuiteN1.Name = "SuiteN1"
        Me.SuiteN1.ReadOnly = True
        Me.SuiteN1.Size = New System.Drawing.Size(31, 24)
        Me.SuiteN1.TabIndex = 18
        Me.SuiteN1.Text = "20"
        '
        'Enonce
        '
        Me.Enonce.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Enonce.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Enonce.Enabled = False
        Me.Enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.Teal
        Me.Enonce.Location = New System.Drawing.Point(430, 13)
        Me.Enonce.Multiline = True
        Me.Enonce.Name = "Enonce"
        Me.Enonce.ReadOnly = True
        Me.Enonce.Size = New System.Drawing.Size(25, 24)
        Me.Enonce.TabIndex = 18
        Me.Enonce.Text = "U"
        '
        'UnIndice1
        '
        Me.UnIndice1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.UnIndice1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UnIndice1.Enabled = False
        Me.UnIndice1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UnIndice1.ForeColor = System.Drawing.Color.Teal
        Me.UnIndice1.Location = New System.Drawing.Point(22, 181)
        Me.UnIndice1.Multiline = True
        Me.UnIndice1.Name = "UnIndice1"
        Me.UnIndice1.ReadOnly = True
        Me.UnIndice1.Size = New System.Drawing.Size(25, 24)
        Me.UnIndice1.TabIndex = 18
        Me.UnIndice1.Text = "U"
        '
        'pArrange1
        '
        Me.pArrange1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pArrange1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pArrange1.Enabled = False
        Me.pArrange1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pArrange1.ForeColor = System.Drawing.Color.Teal
        Me.pArrange1.Location = New System.Drawing.Point(9, 90)
        Me.pArrange1.Multiline = True
        Me.pArrange1.Name = "pArrange1"
        Me.pArrange1.ReadOnly = True
        Me.pArrange1.Size = New System.Drawing.Size(57, 24)
        Me.pArrange1.TabIndex = 18
        Me.pArrange1.Text = "Un"
        Me.pArrange1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'reponse
        '
        Me.reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.reponse.Location = New System.Drawing.Point(432, 279)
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
        Me.TamponOk.Location = New System.Drawing.Point(271, 403)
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
        Me.Chrono.Location = New System.Drawing.Point(378, 370)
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
        Me.reponseOk.Location = New System.Drawing.Point(432, 310)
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
        Me.TextBox2.Location = New System.Drawing.Point(211, 313)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(215, 24)
        Me.TextBox2.TabIndex = 22
        Me.TextBox2.Text = "Bonne réponse"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'S2
        '
        Me.S2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S2.Enabled = False
        Me.S2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S2.ForeColor = System.Drawing.Color.Teal
        Me.S2.Location = New System.Drawing.Point(211, 284)
        Me.S2.Multiline = True
        Me.S2.Name = "S2"
        Me.S2.ReadOnly = True
        Me.S2.Size = New System.Drawing.Size(215, 24)
        Me.S2.TabIndex = 19
        Me.S2.Text = "Quelle est ta réponse"
        '
        'appreciation
        '
        Me.appreciation.AutoSize = True
        Me.appreciation.BackColor = System.Drawing.Color.White
        Me.appreciation.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation.Location = New System.Drawing.Point(638, 279)
        Me.appreciation.Name = "appreciation"
        Me.appreciation.Size = New System.Drawing.Size(27, 29)
        Me.appreciation.TabIndex = 21
        Me.appreciation.Text = "√"
        '
        'BtnOperation1
        '
        Me.BtnOperation1.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation1.ForeColor = System.Drawing.Color.White
        Me.BtnOperation1.Location = New System.Drawing.Point(515, 360)
        Me.BtnOperation1.Name = "BtnOperation1"
        Me.BtnOperation1.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation1.TabIndex = 8
        Me.BtnOperation1.Text = "Opération"
        Me.BtnOperation1.UseVisualStyleBackColor = False
        '
        'BtnReponse1
        '
        Me.BtnReponse1.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse1.ForeColor = System.Drawing.Color.White
        Me.BtnReponse1.Location = New System.Drawing.Point(224, 360)
        Me.BtnReponse1.Name = "BtnReponse1"
        Me.BtnReponse1.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse1.TabIndex = 7
        Me.BtnReponse1.Text = "Réponse"
        Me.BtnReponse1.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(830, 536)
        Me.TabControl1.TabIndex = 0
        '
        'C2Suite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 551)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximumSize = New System.Drawing.Size(850, 590)
        Me.MinimumSize = New System.Drawing.Size(850, 590)
        Me.Name = "Suite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Suite numérique"
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
