Partial Class FC2Denombrement
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FC2Denombrement))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.masque4 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.CalculPliste = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.pListe = New System.Windows.Forms.TextBox()
        Me.nPliste = New System.Windows.Forms.TextBox()
        Me.Reponse4 = New System.Windows.Forms.TextBox()
        Me.Reponse4Ok = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TamponPListe = New System.Windows.Forms.TextBox()
        Me.Chrono4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.appreciation4 = New System.Windows.Forms.Label()
        Me.BtnOperation4 = New System.Windows.Forms.Button()
        Me.BtnReponse4 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.masque3 = New System.Windows.Forms.TextBox()
        Me.Factoriel3 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.ValeurFacto2 = New System.Windows.Forms.TextBox()
        Me.ValeurFacto = New System.Windows.Forms.TextBox()
        Me.Factoriel2 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Factoriel = New System.Windows.Forms.TextBox()
        Me.Reponse3 = New System.Windows.Forms.TextBox()
        Me.Reponse3Ok = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TamponFacto = New System.Windows.Forms.TextBox()
        Me.Chrono3 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.appreciation3 = New System.Windows.Forms.Label()
        Me.BtnOperation3 = New System.Windows.Forms.Button()
        Me.BtnReponse3 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.masque2 = New System.Windows.Forms.TextBox()
        Me.Combinaison22 = New System.Windows.Forms.TextBox()
        Me.Combinaison2 = New System.Windows.Forms.TextBox()
        Me.Combinaison11 = New System.Windows.Forms.TextBox()
        Me.ValeurPC = New System.Windows.Forms.TextBox()
        Me.ValeurNPC = New System.Windows.Forms.TextBox()
        Me.ValeurNC = New System.Windows.Forms.TextBox()
        Me.ReponseCombinaison = New System.Windows.Forms.TextBox()
        Me.Combinaison1 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.nCombinaison1 = New System.Windows.Forms.TextBox()
        Me.pCombinaison1 = New System.Windows.Forms.TextBox()
        Me.Reponse1 = New System.Windows.Forms.TextBox()
        Me.Reponse1Ok = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.chrono2 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.appreciation2 = New System.Windows.Forms.Label()
        Me.BtnOperation2 = New System.Windows.Forms.Button()
        Me.BtnReponse2 = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.masque1 = New System.Windows.Forms.TextBox()
        Me.Arrange22 = New System.Windows.Forms.TextBox()
        Me.Arrange2 = New System.Windows.Forms.TextBox()
        Me.Arrange11 = New System.Windows.Forms.TextBox()
        Me.ValeurP = New System.Windows.Forms.TextBox()
        Me.ValeurN = New System.Windows.Forms.TextBox()
        Me.ReponseArrange = New System.Windows.Forms.TextBox()
        Me.Arrange1 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.nArrange1 = New System.Windows.Forms.TextBox()
        Me.pArrange1 = New System.Windows.Forms.TextBox()
        Me.reponse = New System.Windows.Forms.TextBox()
        Me.TamponOk = New System.Windows.Forms.TextBox()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.reponseOk = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.S2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.appreciation = New System.Windows.Forms.Label()
        Me.BtnOperation1 = New System.Windows.Forms.Button()
        Me.BtnReponse1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        'Timer1
        Me.Timer1.Interval = 1000
        'TabPage4
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.masque4)
        Me.TabPage4.Controls.Add(Me.TextBox6)
        Me.TabPage4.Controls.Add(Me.TextBox7)
        Me.TabPage4.Controls.Add(Me.TextBox9)
        Me.TabPage4.Controls.Add(Me.TextBox10)
        Me.TabPage4.Controls.Add(Me.CalculPliste)
        Me.TabPage4.Controls.Add(Me.TextBox16)
        Me.TabPage4.Controls.Add(Me.TextBox17)
        Me.TabPage4.Controls.Add(Me.TextBox24)
        Me.TabPage4.Controls.Add(Me.pListe)
        Me.TabPage4.Controls.Add(Me.nPliste)
        Me.TabPage4.Controls.Add(Me.Reponse4)
        Me.TabPage4.Controls.Add(Me.Reponse4Ok)
        Me.TabPage4.Controls.Add(Me.TextBox30)
        Me.TabPage4.Controls.Add(Me.TextBox31)
        Me.TabPage4.Controls.Add(Me.TamponPListe)
        Me.TabPage4.Controls.Add(Me.Chrono4)
        Me.TabPage4.Controls.Add(Me.Label4)
        Me.TabPage4.Controls.Add(Me.appreciation4)
        Me.TabPage4.Controls.Add(Me.BtnOperation4)
        Me.TabPage4.Controls.Add(Me.BtnReponse4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(822, 510)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "PList"
        'masque4
        Me.masque4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque4.Enabled = False
        Me.masque4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque4.ForeColor = System.Drawing.Color.Teal
        Me.masque4.Location = New System.Drawing.Point(114, 61)
        Me.masque4.Multiline = True
        Me.masque4.Name = "masque4"
        Me.masque4.Size = New System.Drawing.Size(328, 34)
        Me.masque4.TabIndex = 104
        Me.masque4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox6
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Enabled = False
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Teal
        Me.TextBox6.Location = New System.Drawing.Point(550, 262)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(162, 25)
        Me.TextBox6.TabIndex = 103
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox6.Visible = False
        'TextBox7
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Enabled = False
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Teal
        Me.TextBox7.Location = New System.Drawing.Point(683, 158)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(63, 25)
        Me.TextBox7.TabIndex = 100
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox7.Visible = False
        'TextBox9
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Enabled = False
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Teal
        Me.TextBox9.Location = New System.Drawing.Point(683, 127)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(63, 25)
        Me.TextBox9.TabIndex = 101
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox9.Visible = False
        'TextBox10
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Enabled = False
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Teal
        Me.TextBox10.Location = New System.Drawing.Point(614, 127)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(63, 25)
        Me.TextBox10.TabIndex = 102
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox10.Visible = False
        'CalculPliste
        Me.CalculPliste.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CalculPliste.Enabled = False
        Me.CalculPliste.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculPliste.ForeColor = System.Drawing.Color.Teal
        Me.CalculPliste.Location = New System.Drawing.Point(158, 69)
        Me.CalculPliste.Multiline = True
        Me.CalculPliste.Name = "CalculPliste"
        Me.CalculPliste.ReadOnly = True
        Me.CalculPliste.Size = New System.Drawing.Size(252, 25)
        Me.CalculPliste.TabIndex = 99
        Me.CalculPliste.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox16
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Enabled = False
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.Teal
        Me.TextBox16.Location = New System.Drawing.Point(513, 262)
        Me.TextBox16.Multiline = True
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(30, 22)
        Me.TextBox16.TabIndex = 90
        Me.TextBox16.Text = "="
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox16.Visible = False
        'TextBox17
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Enabled = False
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Teal
        Me.TextBox17.Location = New System.Drawing.Point(114, 71)
        Me.TextBox17.Multiline = True
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(30, 22)
        Me.TextBox17.TabIndex = 89
        Me.TextBox17.Text = "="
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox24
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.Enabled = False
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.ForeColor = System.Drawing.Color.Teal
        Me.TextBox24.Location = New System.Drawing.Point(623, 161)
        Me.TextBox24.Multiline = True
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(30, 22)
        Me.TextBox24.TabIndex = 92
        Me.TextBox24.Text = "28"
        Me.TextBox24.Visible = False
        'pListe
        Me.pListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pListe.Enabled = False
        Me.pListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pListe.ForeColor = System.Drawing.Color.Teal
        Me.pListe.Location = New System.Drawing.Point(61, 54)
        Me.pListe.Multiline = True
        Me.pListe.Name = "pListe"
        Me.pListe.ReadOnly = True
        Me.pListe.Size = New System.Drawing.Size(38, 25)
        Me.pListe.TabIndex = 91
        Me.pListe.Text = "p"
        'nPliste
        Me.nPliste.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nPliste.Enabled = False
        Me.nPliste.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nPliste.ForeColor = System.Drawing.Color.Teal
        Me.nPliste.Location = New System.Drawing.Point(15, 73)
        Me.nPliste.Multiline = True
        Me.nPliste.Name = "nPliste"
        Me.nPliste.ReadOnly = True
        Me.nPliste.Size = New System.Drawing.Size(47, 22)
        Me.nPliste.TabIndex = 91
        Me.nPliste.Text = "n"
        Me.nPliste.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Reponse4
        Me.Reponse4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse4.Location = New System.Drawing.Point(328, 117)
        Me.Reponse4.Multiline = True
        Me.Reponse4.Name = "Reponse4"
        Me.Reponse4.Size = New System.Drawing.Size(183, 29)
        Me.Reponse4.TabIndex = 98
        Me.Reponse4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Reponse4Ok
        Me.Reponse4Ok.BackColor = System.Drawing.Color.White
        Me.Reponse4Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse4Ok.Enabled = False
        Me.Reponse4Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse4Ok.ForeColor = System.Drawing.Color.Teal
        Me.Reponse4Ok.Location = New System.Drawing.Point(328, 148)
        Me.Reponse4Ok.Multiline = True
        Me.Reponse4Ok.Name = "Reponse4Ok"
        Me.Reponse4Ok.Size = New System.Drawing.Size(183, 29)
        Me.Reponse4Ok.TabIndex = 97
        Me.Reponse4Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox30
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Enabled = False
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.ForeColor = System.Drawing.Color.Teal
        Me.TextBox30.Location = New System.Drawing.Point(107, 151)
        Me.TextBox30.Multiline = True
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(215, 24)
        Me.TextBox30.TabIndex = 96
        Me.TextBox30.Text = "Good answer"
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox31
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.Enabled = False
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.ForeColor = System.Drawing.Color.Teal
        Me.TextBox31.Location = New System.Drawing.Point(107, 122)
        Me.TextBox31.Multiline = True
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(215, 24)
        Me.TextBox31.TabIndex = 93
        Me.TextBox31.Text = "Which is your answer"
        'TamponPListe
        Me.TamponPListe.BackColor = System.Drawing.Color.White
        Me.TamponPListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponPListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponPListe.ForeColor = System.Drawing.Color.Teal
        Me.TamponPListe.Location = New System.Drawing.Point(586, 203)
        Me.TamponPListe.Multiline = True
        Me.TamponPListe.Name = "TamponPListe"
        Me.TamponPListe.Size = New System.Drawing.Size(183, 23)
        Me.TamponPListe.TabIndex = 88
        Me.TamponPListe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponPListe.Visible = False
        'Chrono4
        Me.Chrono4.BackColor = System.Drawing.Color.White
        Me.Chrono4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono4.Enabled = False
        Me.Chrono4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono4.ForeColor = System.Drawing.Color.Teal
        Me.Chrono4.Location = New System.Drawing.Point(289, 188)
        Me.Chrono4.Multiline = True
        Me.Chrono4.Name = "Chrono4"
        Me.Chrono4.Size = New System.Drawing.Size(89, 23)
        Me.Chrono4.TabIndex = 87
        Me.Chrono4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(173, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(464, 29)
        Me.Label4.TabIndex = 95
        Me.Label4.Text = "Calculate the p-lists of elements below"
        'appreciation4
        Me.appreciation4.AutoSize = True
        Me.appreciation4.BackColor = System.Drawing.Color.White
        Me.appreciation4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation4.Location = New System.Drawing.Point(520, 118)
        Me.appreciation4.Name = "appreciation4"
        Me.appreciation4.Size = New System.Drawing.Size(27, 29)
        Me.appreciation4.TabIndex = 94
        Me.appreciation4.Text = "√"
        'BtnOperation4
        Me.BtnOperation4.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation4.ForeColor = System.Drawing.Color.White
        Me.BtnOperation4.Location = New System.Drawing.Point(398, 184)
        Me.BtnOperation4.Name = "BtnOperation4"
        Me.BtnOperation4.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation4.TabIndex = 86
        Me.BtnOperation4.Text = "Next"
        Me.BtnOperation4.UseVisualStyleBackColor = False
        'BtnReponse4
        Me.BtnReponse4.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse4.ForeColor = System.Drawing.Color.White
        Me.BtnReponse4.Location = New System.Drawing.Point(158, 184)
        Me.BtnReponse4.Name = "BtnReponse4"
        Me.BtnReponse4.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse4.TabIndex = 85
        Me.BtnReponse4.Text = "Answer"
        Me.BtnReponse4.UseVisualStyleBackColor = False
        'TabPage3
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.masque3)
        Me.TabPage3.Controls.Add(Me.Factoriel3)
        Me.TabPage3.Controls.Add(Me.TextBox8)
        Me.TabPage3.Controls.Add(Me.ValeurFacto2)
        Me.TabPage3.Controls.Add(Me.ValeurFacto)
        Me.TabPage3.Controls.Add(Me.Factoriel2)
        Me.TabPage3.Controls.Add(Me.TextBox18)
        Me.TabPage3.Controls.Add(Me.TextBox19)
        Me.TabPage3.Controls.Add(Me.TextBox20)
        Me.TabPage3.Controls.Add(Me.Factoriel)
        Me.TabPage3.Controls.Add(Me.Reponse3)
        Me.TabPage3.Controls.Add(Me.Reponse3Ok)
        Me.TabPage3.Controls.Add(Me.TextBox27)
        Me.TabPage3.Controls.Add(Me.TextBox28)
        Me.TabPage3.Controls.Add(Me.TamponFacto)
        Me.TabPage3.Controls.Add(Me.Chrono3)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.appreciation3)
        Me.TabPage3.Controls.Add(Me.BtnOperation3)
        Me.TabPage3.Controls.Add(Me.BtnReponse3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(822, 510)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Permutation"
        'masque3
        Me.masque3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque3.Enabled = False
        Me.masque3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque3.ForeColor = System.Drawing.Color.Teal
        Me.masque3.Location = New System.Drawing.Point(68, 52)
        Me.masque3.Multiline = True
        Me.masque3.Name = "masque3"
        Me.masque3.Size = New System.Drawing.Size(739, 32)
        Me.masque3.TabIndex = 84
        Me.masque3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Factoriel3
        Me.Factoriel3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Factoriel3.Enabled = False
        Me.Factoriel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Factoriel3.ForeColor = System.Drawing.Color.Teal
        Me.Factoriel3.Location = New System.Drawing.Point(645, 59)
        Me.Factoriel3.Multiline = True
        Me.Factoriel3.Name = "Factoriel3"
        Me.Factoriel3.ReadOnly = True
        Me.Factoriel3.Size = New System.Drawing.Size(162, 25)
        Me.Factoriel3.TabIndex = 83
        Me.Factoriel3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox8
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Enabled = False
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Teal
        Me.TextBox8.Location = New System.Drawing.Point(657, 154)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(63, 25)
        Me.TextBox8.TabIndex = 79
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox8.Visible = False
        'ValeurFacto2
        Me.ValeurFacto2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurFacto2.Enabled = False
        Me.ValeurFacto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurFacto2.ForeColor = System.Drawing.Color.Teal
        Me.ValeurFacto2.Location = New System.Drawing.Point(657, 123)
        Me.ValeurFacto2.Multiline = True
        Me.ValeurFacto2.Name = "ValeurFacto2"
        Me.ValeurFacto2.ReadOnly = True
        Me.ValeurFacto2.Size = New System.Drawing.Size(63, 25)
        Me.ValeurFacto2.TabIndex = 80
        Me.ValeurFacto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurFacto2.Visible = False
        'ValeurFacto
        Me.ValeurFacto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurFacto.Enabled = False
        Me.ValeurFacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurFacto.ForeColor = System.Drawing.Color.Teal
        Me.ValeurFacto.Location = New System.Drawing.Point(588, 123)
        Me.ValeurFacto.Multiline = True
        Me.ValeurFacto.Name = "ValeurFacto"
        Me.ValeurFacto.ReadOnly = True
        Me.ValeurFacto.Size = New System.Drawing.Size(63, 25)
        Me.ValeurFacto.TabIndex = 82
        Me.ValeurFacto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurFacto.Visible = False
        'Factoriel2
        Me.Factoriel2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Factoriel2.Enabled = False
        Me.Factoriel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Factoriel2.ForeColor = System.Drawing.Color.Teal
        Me.Factoriel2.Location = New System.Drawing.Point(103, 58)
        Me.Factoriel2.Multiline = True
        Me.Factoriel2.Name = "Factoriel2"
        Me.Factoriel2.ReadOnly = True
        Me.Factoriel2.Size = New System.Drawing.Size(499, 25)
        Me.Factoriel2.TabIndex = 78
        Me.Factoriel2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox18
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Enabled = False
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.ForeColor = System.Drawing.Color.Teal
        Me.TextBox18.Location = New System.Drawing.Point(608, 59)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(30, 22)
        Me.TextBox18.TabIndex = 68
        Me.TextBox18.Text = "="
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox19
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Enabled = False
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.ForeColor = System.Drawing.Color.Teal
        Me.TextBox19.Location = New System.Drawing.Point(67, 60)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(30, 22)
        Me.TextBox19.TabIndex = 67
        Me.TextBox19.Text = "="
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox20
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Enabled = False
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.Color.Teal
        Me.TextBox20.Location = New System.Drawing.Point(597, 157)
        Me.TextBox20.Multiline = True
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(30, 22)
        Me.TextBox20.TabIndex = 72
        Me.TextBox20.Text = "28"
        Me.TextBox20.Visible = False
        'Factoriel
        Me.Factoriel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Factoriel.Enabled = False
        Me.Factoriel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Factoriel.ForeColor = System.Drawing.Color.Teal
        Me.Factoriel.Location = New System.Drawing.Point(15, 60)
        Me.Factoriel.Multiline = True
        Me.Factoriel.Name = "Factoriel"
        Me.Factoriel.ReadOnly = True
        Me.Factoriel.Size = New System.Drawing.Size(47, 22)
        Me.Factoriel.TabIndex = 71
        Me.Factoriel.Text = "n!"
        'Reponse3
        Me.Reponse3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse3.Location = New System.Drawing.Point(302, 101)
        Me.Reponse3.Multiline = True
        Me.Reponse3.Name = "Reponse3"
        Me.Reponse3.Size = New System.Drawing.Size(183, 29)
        Me.Reponse3.TabIndex = 77
        Me.Reponse3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Reponse3Ok
        Me.Reponse3Ok.BackColor = System.Drawing.Color.White
        Me.Reponse3Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse3Ok.Enabled = False
        Me.Reponse3Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse3Ok.ForeColor = System.Drawing.Color.Teal
        Me.Reponse3Ok.Location = New System.Drawing.Point(302, 132)
        Me.Reponse3Ok.Multiline = True
        Me.Reponse3Ok.Name = "Reponse3Ok"
        Me.Reponse3Ok.Size = New System.Drawing.Size(183, 29)
        Me.Reponse3Ok.TabIndex = 76
        Me.Reponse3Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox27
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox27.Enabled = False
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.ForeColor = System.Drawing.Color.Teal
        Me.TextBox27.Location = New System.Drawing.Point(81, 135)
        Me.TextBox27.Multiline = True
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(215, 24)
        Me.TextBox27.TabIndex = 75
        Me.TextBox27.Text = "Good answer"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox28
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Enabled = False
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.Teal
        Me.TextBox28.Location = New System.Drawing.Point(81, 106)
        Me.TextBox28.Multiline = True
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(215, 24)
        Me.TextBox28.TabIndex = 73
        Me.TextBox28.Text = "Which is your answer"
        'TamponFacto
        Me.TamponFacto.BackColor = System.Drawing.Color.White
        Me.TamponFacto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponFacto.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponFacto.ForeColor = System.Drawing.Color.Teal
        Me.TamponFacto.Location = New System.Drawing.Point(560, 199)
        Me.TamponFacto.Multiline = True
        Me.TamponFacto.Name = "TamponFacto"
        Me.TamponFacto.Size = New System.Drawing.Size(183, 23)
        Me.TamponFacto.TabIndex = 66
        Me.TamponFacto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponFacto.Visible = False
        'Chrono3
        Me.Chrono3.BackColor = System.Drawing.Color.White
        Me.Chrono3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono3.Enabled = False
        Me.Chrono3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono3.ForeColor = System.Drawing.Color.Teal
        Me.Chrono3.Location = New System.Drawing.Point(263, 184)
        Me.Chrono3.Multiline = True
        Me.Chrono3.Name = "Chrono3"
        Me.Chrono3.Size = New System.Drawing.Size(89, 23)
        Me.Chrono3.TabIndex = 65
        Me.Chrono3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(72, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(655, 29)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Calculate the number of permutation of elements below"
        'appreciation3
        Me.appreciation3.AutoSize = True
        Me.appreciation3.BackColor = System.Drawing.Color.White
        Me.appreciation3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation3.Location = New System.Drawing.Point(494, 102)
        Me.appreciation3.Name = "appreciation3"
        Me.appreciation3.Size = New System.Drawing.Size(27, 29)
        Me.appreciation3.TabIndex = 74
        Me.appreciation3.Text = "√"
        'BtnOperation3
        Me.BtnOperation3.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation3.ForeColor = System.Drawing.Color.White
        Me.BtnOperation3.Location = New System.Drawing.Point(372, 180)
        Me.BtnOperation3.Name = "BtnOperation3"
        Me.BtnOperation3.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation3.TabIndex = 64
        Me.BtnOperation3.Text = "Next"
        Me.BtnOperation3.UseVisualStyleBackColor = False
        'BtnReponse3
        Me.BtnReponse3.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse3.ForeColor = System.Drawing.Color.White
        Me.BtnReponse3.Location = New System.Drawing.Point(132, 180)
        Me.BtnReponse3.Name = "BtnReponse3"
        Me.BtnReponse3.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse3.TabIndex = 63
        Me.BtnReponse3.Text = "Answer"
        Me.BtnReponse3.UseVisualStyleBackColor = False
        'TabPage2
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.masque2)
        Me.TabPage2.Controls.Add(Me.Combinaison22)
        Me.TabPage2.Controls.Add(Me.Combinaison2)
        Me.TabPage2.Controls.Add(Me.Combinaison11)
        Me.TabPage2.Controls.Add(Me.ValeurPC)
        Me.TabPage2.Controls.Add(Me.ValeurNPC)
        Me.TabPage2.Controls.Add(Me.ValeurNC)
        Me.TabPage2.Controls.Add(Me.ReponseCombinaison)
        Me.TabPage2.Controls.Add(Me.Combinaison1)
        Me.TabPage2.Controls.Add(Me.TextBox13)
        Me.TabPage2.Controls.Add(Me.TextBox14)
        Me.TabPage2.Controls.Add(Me.TextBox15)
        Me.TabPage2.Controls.Add(Me.nCombinaison1)
        Me.TabPage2.Controls.Add(Me.pCombinaison1)
        Me.TabPage2.Controls.Add(Me.Reponse1)
        Me.TabPage2.Controls.Add(Me.Reponse1Ok)
        Me.TabPage2.Controls.Add(Me.TextBox21)
        Me.TabPage2.Controls.Add(Me.TextBox22)
        Me.TabPage2.Controls.Add(Me.TextBox23)
        Me.TabPage2.Controls.Add(Me.Tampon2Ok)
        Me.TabPage2.Controls.Add(Me.Tampon1Ok)
        Me.TabPage2.Controls.Add(Me.chrono2)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.appreciation2)
        Me.TabPage2.Controls.Add(Me.BtnOperation2)
        Me.TabPage2.Controls.Add(Me.BtnReponse2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(822, 510)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Combination"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(167, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(559, 29)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Calculate the combination of the number below"
        'masque2
        Me.masque2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque2.Enabled = False
        Me.masque2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque2.ForeColor = System.Drawing.Color.Teal
        Me.masque2.Location = New System.Drawing.Point(120, 57)
        Me.masque2.Multiline = True
        Me.masque2.Name = "masque2"
        Me.masque2.Size = New System.Drawing.Size(689, 70)
        Me.masque2.TabIndex = 63
        Me.masque2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Combinaison22
        Me.Combinaison22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Combinaison22.Enabled = False
        Me.Combinaison22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combinaison22.ForeColor = System.Drawing.Color.Teal
        Me.Combinaison22.Location = New System.Drawing.Point(375, 90)
        Me.Combinaison22.Multiline = True
        Me.Combinaison22.Name = "Combinaison22"
        Me.Combinaison22.ReadOnly = True
        Me.Combinaison22.Size = New System.Drawing.Size(174, 33)
        Me.Combinaison22.TabIndex = 60
        Me.Combinaison22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Combinaison2
        Me.Combinaison2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Combinaison2.Enabled = False
        Me.Combinaison2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combinaison2.ForeColor = System.Drawing.Color.Teal
        Me.Combinaison2.Location = New System.Drawing.Point(156, 90)
        Me.Combinaison2.Multiline = True
        Me.Combinaison2.Name = "Combinaison2"
        Me.Combinaison2.ReadOnly = True
        Me.Combinaison2.Size = New System.Drawing.Size(174, 33)
        Me.Combinaison2.TabIndex = 59
        Me.Combinaison2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Combinaison11
        Me.Combinaison11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Combinaison11.Enabled = False
        Me.Combinaison11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combinaison11.ForeColor = System.Drawing.Color.Teal
        Me.Combinaison11.Location = New System.Drawing.Point(375, 57)
        Me.Combinaison11.Multiline = True
        Me.Combinaison11.Name = "Combinaison11"
        Me.Combinaison11.ReadOnly = True
        Me.Combinaison11.Size = New System.Drawing.Size(174, 25)
        Me.Combinaison11.TabIndex = 58
        Me.Combinaison11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'ValeurPC
        Me.ValeurPC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurPC.Enabled = False
        Me.ValeurPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurPC.ForeColor = System.Drawing.Color.Teal
        Me.ValeurPC.Location = New System.Drawing.Point(660, 145)
        Me.ValeurPC.Multiline = True
        Me.ValeurPC.Name = "ValeurPC"
        Me.ValeurPC.ReadOnly = True
        Me.ValeurPC.Size = New System.Drawing.Size(63, 25)
        Me.ValeurPC.TabIndex = 55
        Me.ValeurPC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurPC.Visible = False
        'ValeurNPC
        Me.ValeurNPC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurNPC.Enabled = False
        Me.ValeurNPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurNPC.ForeColor = System.Drawing.Color.Teal
        Me.ValeurNPC.Location = New System.Drawing.Point(660, 114)
        Me.ValeurNPC.Multiline = True
        Me.ValeurNPC.Name = "ValeurNPC"
        Me.ValeurNPC.ReadOnly = True
        Me.ValeurNPC.Size = New System.Drawing.Size(63, 25)
        Me.ValeurNPC.TabIndex = 55
        Me.ValeurNPC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurNPC.Visible = False
        'ValeurNC
        Me.ValeurNC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurNC.Enabled = False
        Me.ValeurNC.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurNC.ForeColor = System.Drawing.Color.Teal
        Me.ValeurNC.Location = New System.Drawing.Point(591, 114)
        Me.ValeurNC.Multiline = True
        Me.ValeurNC.Name = "ValeurNC"
        Me.ValeurNC.ReadOnly = True
        Me.ValeurNC.Size = New System.Drawing.Size(63, 25)
        Me.ValeurNC.TabIndex = 57
        Me.ValeurNC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurNC.Visible = False
        'ReponseCombinaison
        Me.ReponseCombinaison.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseCombinaison.Enabled = False
        Me.ReponseCombinaison.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseCombinaison.ForeColor = System.Drawing.Color.Teal
        Me.ReponseCombinaison.Location = New System.Drawing.Point(591, 74)
        Me.ReponseCombinaison.Multiline = True
        Me.ReponseCombinaison.Name = "ReponseCombinaison"
        Me.ReponseCombinaison.ReadOnly = True
        Me.ReponseCombinaison.Size = New System.Drawing.Size(144, 25)
        Me.ReponseCombinaison.TabIndex = 56
        Me.ReponseCombinaison.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Combinaison1
        Me.Combinaison1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Combinaison1.Enabled = False
        Me.Combinaison1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combinaison1.ForeColor = System.Drawing.Color.Teal
        Me.Combinaison1.Location = New System.Drawing.Point(156, 57)
        Me.Combinaison1.Multiline = True
        Me.Combinaison1.Name = "Combinaison1"
        Me.Combinaison1.ReadOnly = True
        Me.Combinaison1.Size = New System.Drawing.Size(174, 25)
        Me.Combinaison1.TabIndex = 54
        Me.Combinaison1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox13
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Enabled = False
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.Teal
        Me.TextBox13.Location = New System.Drawing.Point(555, 77)
        Me.TextBox13.Multiline = True
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(30, 22)
        Me.TextBox13.TabIndex = 44
        Me.TextBox13.Text = "="
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox14
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Enabled = False
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.Teal
        Me.TextBox14.Location = New System.Drawing.Point(339, 77)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(30, 22)
        Me.TextBox14.TabIndex = 43
        Me.TextBox14.Text = "="
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox15
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Enabled = False
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.Teal
        Me.TextBox15.Location = New System.Drawing.Point(120, 77)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(30, 22)
        Me.TextBox15.TabIndex = 42
        Me.TextBox15.Text = "="
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nCombinaison1
        Me.nCombinaison1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nCombinaison1.Enabled = False
        Me.nCombinaison1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nCombinaison1.ForeColor = System.Drawing.Color.Teal
        Me.nCombinaison1.Location = New System.Drawing.Point(84, 91)
        Me.nCombinaison1.Multiline = True
        Me.nCombinaison1.Name = "nCombinaison1"
        Me.nCombinaison1.ReadOnly = True
        Me.nCombinaison1.Size = New System.Drawing.Size(30, 22)
        Me.nCombinaison1.TabIndex = 47
        Me.nCombinaison1.Text = "n"
        'pCombinaison1
        Me.pCombinaison1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pCombinaison1.Enabled = False
        Me.pCombinaison1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pCombinaison1.ForeColor = System.Drawing.Color.Teal
        Me.pCombinaison1.Location = New System.Drawing.Point(84, 57)
        Me.pCombinaison1.Multiline = True
        Me.pCombinaison1.Name = "pCombinaison1"
        Me.pCombinaison1.ReadOnly = True
        Me.pCombinaison1.Size = New System.Drawing.Size(30, 22)
        Me.pCombinaison1.TabIndex = 46
        Me.pCombinaison1.Text = "p"
        'Reponse1
        Me.Reponse1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse1.Location = New System.Drawing.Point(370, 157)
        Me.Reponse1.Multiline = True
        Me.Reponse1.Name = "Reponse1"
        Me.Reponse1.Size = New System.Drawing.Size(183, 29)
        Me.Reponse1.TabIndex = 53
        Me.Reponse1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Reponse1Ok
        Me.Reponse1Ok.BackColor = System.Drawing.Color.White
        Me.Reponse1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse1Ok.Enabled = False
        Me.Reponse1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Reponse1Ok.Location = New System.Drawing.Point(370, 188)
        Me.Reponse1Ok.Multiline = True
        Me.Reponse1Ok.Name = "Reponse1Ok"
        Me.Reponse1Ok.Size = New System.Drawing.Size(183, 29)
        Me.Reponse1Ok.TabIndex = 52
        Me.Reponse1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox21
        Me.TextBox21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox21.Enabled = False
        Me.TextBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.ForeColor = System.Drawing.Color.Teal
        Me.TextBox21.Location = New System.Drawing.Point(149, 191)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(215, 24)
        Me.TextBox21.TabIndex = 50
        Me.TextBox21.Text = "Good answer"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox22
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Enabled = False
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.Teal
        Me.TextBox22.Location = New System.Drawing.Point(149, 162)
        Me.TextBox22.Multiline = True
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(215, 24)
        Me.TextBox22.TabIndex = 48
        Me.TextBox22.Text = "Which is your answer"
        'TextBox23
        Me.TextBox23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Enabled = False
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.Teal
        Me.TextBox23.Location = New System.Drawing.Point(26, 53)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(68, 62)
        Me.TextBox23.TabIndex = 45
        Me.TextBox23.Text = "C"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Tampon2Ok
        Me.Tampon2Ok.BackColor = System.Drawing.Color.White
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(241, 326)
        Me.Tampon2Ok.Multiline = True
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.Size = New System.Drawing.Size(183, 23)
        Me.Tampon2Ok.TabIndex = 38
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon2Ok.Visible = False
        'Tampon1Ok
        Me.Tampon1Ok.BackColor = System.Drawing.Color.White
        Me.Tampon1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1Ok.Location = New System.Drawing.Point(33, 326)
        Me.Tampon1Ok.Multiline = True
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.Size = New System.Drawing.Size(183, 23)
        Me.Tampon1Ok.TabIndex = 37
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon1Ok.Visible = False
        'chrono2
        Me.chrono2.BackColor = System.Drawing.Color.White
        Me.chrono2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chrono2.Enabled = False
        Me.chrono2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chrono2.ForeColor = System.Drawing.Color.Teal
        Me.chrono2.Location = New System.Drawing.Point(331, 260)
        Me.chrono2.Multiline = True
        Me.chrono2.Name = "chrono2"
        Me.chrono2.Size = New System.Drawing.Size(89, 23)
        Me.chrono2.TabIndex = 32
        Me.chrono2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PictureBox1
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(375, 76)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(170, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 61
        Me.PictureBox1.TabStop = False
        'PictureBox2
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(156, 76)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(174, 19)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 62
        Me.PictureBox2.TabStop = False
        'appreciation2
        Me.appreciation2.AutoSize = True
        Me.appreciation2.BackColor = System.Drawing.Color.White
        Me.appreciation2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation2.Location = New System.Drawing.Point(576, 157)
        Me.appreciation2.Name = "appreciation2"
        Me.appreciation2.Size = New System.Drawing.Size(27, 29)
        Me.appreciation2.TabIndex = 49
        Me.appreciation2.Text = "√"
        'BtnOperation2
        Me.BtnOperation2.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation2.ForeColor = System.Drawing.Color.White
        Me.BtnOperation2.Location = New System.Drawing.Point(440, 256)
        Me.BtnOperation2.Name = "BtnOperation2"
        Me.BtnOperation2.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation2.TabIndex = 27
        Me.BtnOperation2.Text = "Next"
        Me.BtnOperation2.UseVisualStyleBackColor = False
        'BtnReponse2
        Me.BtnReponse2.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse2.ForeColor = System.Drawing.Color.White
        Me.BtnReponse2.Location = New System.Drawing.Point(200, 256)
        Me.BtnReponse2.Name = "BtnReponse2"
        Me.BtnReponse2.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse2.TabIndex = 26
        Me.BtnReponse2.Text = "Answer"
        Me.BtnReponse2.UseVisualStyleBackColor = False
        'TabPage1
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.masque1)
        Me.TabPage1.Controls.Add(Me.Arrange22)
        Me.TabPage1.Controls.Add(Me.Arrange2)
        Me.TabPage1.Controls.Add(Me.Arrange11)
        Me.TabPage1.Controls.Add(Me.ValeurP)
        Me.TabPage1.Controls.Add(Me.ValeurN)
        Me.TabPage1.Controls.Add(Me.ReponseArrange)
        Me.TabPage1.Controls.Add(Me.Arrange1)
        Me.TabPage1.Controls.Add(Me.TextBox11)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.nArrange1)
        Me.TabPage1.Controls.Add(Me.pArrange1)
        Me.TabPage1.Controls.Add(Me.reponse)
        Me.TabPage1.Controls.Add(Me.TamponOk)
        Me.TabPage1.Controls.Add(Me.Chrono)
        Me.TabPage1.Controls.Add(Me.reponseOk)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.S2)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.PictureBox6)
        Me.TabPage1.Controls.Add(Me.PictureBox5)
        Me.TabPage1.Controls.Add(Me.appreciation)
        Me.TabPage1.Controls.Add(Me.BtnOperation1)
        Me.TabPage1.Controls.Add(Me.BtnReponse1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(822, 510)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Arrangement"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(128, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(564, 29)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Calculate the arrangement of the number below"
        'masque1
        Me.masque1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masque1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masque1.Enabled = False
        Me.masque1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.masque1.ForeColor = System.Drawing.Color.Teal
        Me.masque1.Location = New System.Drawing.Point(114, 64)
        Me.masque1.Multiline = True
        Me.masque1.Name = "masque1"
        Me.masque1.Size = New System.Drawing.Size(689, 70)
        Me.masque1.TabIndex = 23
        Me.masque1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Arrange22
        Me.Arrange22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Arrange22.Enabled = False
        Me.Arrange22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arrange22.ForeColor = System.Drawing.Color.Teal
        Me.Arrange22.Location = New System.Drawing.Point(369, 101)
        Me.Arrange22.Multiline = True
        Me.Arrange22.Name = "Arrange22"
        Me.Arrange22.ReadOnly = True
        Me.Arrange22.Size = New System.Drawing.Size(174, 33)
        Me.Arrange22.TabIndex = 38
        Me.Arrange22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Arrange2
        Me.Arrange2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Arrange2.Enabled = False
        Me.Arrange2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arrange2.ForeColor = System.Drawing.Color.Teal
        Me.Arrange2.Location = New System.Drawing.Point(150, 101)
        Me.Arrange2.Multiline = True
        Me.Arrange2.Name = "Arrange2"
        Me.Arrange2.ReadOnly = True
        Me.Arrange2.Size = New System.Drawing.Size(174, 33)
        Me.Arrange2.TabIndex = 38
        Me.Arrange2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Arrange11
        Me.Arrange11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Arrange11.Enabled = False
        Me.Arrange11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arrange11.ForeColor = System.Drawing.Color.Teal
        Me.Arrange11.Location = New System.Drawing.Point(369, 68)
        Me.Arrange11.Multiline = True
        Me.Arrange11.Name = "Arrange11"
        Me.Arrange11.ReadOnly = True
        Me.Arrange11.Size = New System.Drawing.Size(174, 25)
        Me.Arrange11.TabIndex = 37
        Me.Arrange11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'ValeurP
        Me.ValeurP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurP.Enabled = False
        Me.ValeurP.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurP.ForeColor = System.Drawing.Color.Teal
        Me.ValeurP.Location = New System.Drawing.Point(654, 125)
        Me.ValeurP.Multiline = True
        Me.ValeurP.Name = "ValeurP"
        Me.ValeurP.ReadOnly = True
        Me.ValeurP.Size = New System.Drawing.Size(63, 25)
        Me.ValeurP.TabIndex = 37
        Me.ValeurP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurP.Visible = False
        'ValeurN
        Me.ValeurN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ValeurN.Enabled = False
        Me.ValeurN.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValeurN.ForeColor = System.Drawing.Color.Teal
        Me.ValeurN.Location = New System.Drawing.Point(585, 125)
        Me.ValeurN.Multiline = True
        Me.ValeurN.Name = "ValeurN"
        Me.ValeurN.ReadOnly = True
        Me.ValeurN.Size = New System.Drawing.Size(63, 25)
        Me.ValeurN.TabIndex = 37
        Me.ValeurN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ValeurN.Visible = False
        'ReponseArrange
        Me.ReponseArrange.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseArrange.Enabled = False
        Me.ReponseArrange.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseArrange.ForeColor = System.Drawing.Color.Teal
        Me.ReponseArrange.Location = New System.Drawing.Point(585, 85)
        Me.ReponseArrange.Multiline = True
        Me.ReponseArrange.Name = "ReponseArrange"
        Me.ReponseArrange.ReadOnly = True
        Me.ReponseArrange.Size = New System.Drawing.Size(144, 25)
        Me.ReponseArrange.TabIndex = 37
        Me.ReponseArrange.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Arrange1
        Me.Arrange1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Arrange1.Enabled = False
        Me.Arrange1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Arrange1.ForeColor = System.Drawing.Color.Teal
        Me.Arrange1.Location = New System.Drawing.Point(150, 68)
        Me.Arrange1.Multiline = True
        Me.Arrange1.Name = "Arrange1"
        Me.Arrange1.ReadOnly = True
        Me.Arrange1.Size = New System.Drawing.Size(174, 25)
        Me.Arrange1.TabIndex = 37
        Me.Arrange1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox11
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Enabled = False
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Teal
        Me.TextBox11.Location = New System.Drawing.Point(549, 88)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(30, 22)
        Me.TextBox11.TabIndex = 18
        Me.TextBox11.Text = "="
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox3
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Teal
        Me.TextBox3.Location = New System.Drawing.Point(333, 88)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(30, 22)
        Me.TextBox3.TabIndex = 18
        Me.TextBox3.Text = "="
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox4
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Enabled = False
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Teal
        Me.TextBox4.Location = New System.Drawing.Point(114, 88)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(30, 22)
        Me.TextBox4.TabIndex = 18
        Me.TextBox4.Text = "="
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'nArrange1
        Me.nArrange1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nArrange1.Enabled = False
        Me.nArrange1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nArrange1.ForeColor = System.Drawing.Color.Teal
        Me.nArrange1.Location = New System.Drawing.Point(78, 102)
        Me.nArrange1.Multiline = True
        Me.nArrange1.Name = "nArrange1"
        Me.nArrange1.ReadOnly = True
        Me.nArrange1.Size = New System.Drawing.Size(30, 22)
        Me.nArrange1.TabIndex = 18
        Me.nArrange1.Text = "n"
        'pArrange1
        Me.pArrange1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pArrange1.Enabled = False
        Me.pArrange1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pArrange1.ForeColor = System.Drawing.Color.Teal
        Me.pArrange1.Location = New System.Drawing.Point(78, 68)
        Me.pArrange1.Multiline = True
        Me.pArrange1.Name = "pArrange1"
        Me.pArrange1.ReadOnly = True
        Me.pArrange1.Size = New System.Drawing.Size(30, 22)
        Me.pArrange1.TabIndex = 18
        Me.pArrange1.Text = "p"
        'reponse
        Me.reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.reponse.Location = New System.Drawing.Point(364, 168)
        Me.reponse.Multiline = True
        Me.reponse.Name = "reponse"
        Me.reponse.Size = New System.Drawing.Size(183, 29)
        Me.reponse.TabIndex = 25
        Me.reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TamponOk
        Me.TamponOk.BackColor = System.Drawing.Color.White
        Me.TamponOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOk.ForeColor = System.Drawing.Color.Teal
        Me.TamponOk.Location = New System.Drawing.Point(585, 229)
        Me.TamponOk.Multiline = True
        Me.TamponOk.Name = "TamponOk"
        Me.TamponOk.Size = New System.Drawing.Size(183, 23)
        Me.TamponOk.TabIndex = 24
        Me.TamponOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponOk.Visible = False
        'Chrono
        Me.Chrono.BackColor = System.Drawing.Color.White
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(310, 265)
        Me.Chrono.Multiline = True
        Me.Chrono.Name = "Chrono"
        Me.Chrono.Size = New System.Drawing.Size(89, 23)
        Me.Chrono.TabIndex = 23
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'reponseOk
        Me.reponseOk.BackColor = System.Drawing.Color.White
        Me.reponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.reponseOk.Enabled = False
        Me.reponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reponseOk.ForeColor = System.Drawing.Color.Teal
        Me.reponseOk.Location = New System.Drawing.Point(364, 199)
        Me.reponseOk.Multiline = True
        Me.reponseOk.Name = "reponseOk"
        Me.reponseOk.Size = New System.Drawing.Size(183, 29)
        Me.reponseOk.TabIndex = 23
        Me.reponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBox2
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Teal
        Me.TextBox2.Location = New System.Drawing.Point(143, 202)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(215, 24)
        Me.TextBox2.TabIndex = 22
        Me.TextBox2.Text = "Good answer"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'S2
        Me.S2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S2.Enabled = False
        Me.S2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S2.ForeColor = System.Drawing.Color.Teal
        Me.S2.Location = New System.Drawing.Point(143, 173)
        Me.S2.Multiline = True
        Me.S2.Name = "S2"
        Me.S2.ReadOnly = True
        Me.S2.Size = New System.Drawing.Size(215, 24)
        Me.S2.TabIndex = 19
        Me.S2.Text = "Which is your answer"
        'TextBox1
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Teal
        Me.TextBox1.Location = New System.Drawing.Point(20, 64)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(68, 62)
        Me.TextBox1.TabIndex = 18
        Me.TextBox1.Text = "A"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'PictureBox6
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(369, 87)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(170, 19)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 39
        Me.PictureBox6.TabStop = False
        'PictureBox5
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(150, 87)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(174, 19)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 39
        Me.PictureBox5.TabStop = False
        'appreciation
        Me.appreciation.AutoSize = True
        Me.appreciation.BackColor = System.Drawing.Color.White
        Me.appreciation.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation.Location = New System.Drawing.Point(570, 168)
        Me.appreciation.Name = "appreciation"
        Me.appreciation.Size = New System.Drawing.Size(27, 29)
        Me.appreciation.TabIndex = 21
        Me.appreciation.Text = "√"
        'BtnOperation1
        Me.BtnOperation1.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation1.ForeColor = System.Drawing.Color.White
        Me.BtnOperation1.Location = New System.Drawing.Point(447, 255)
        Me.BtnOperation1.Name = "BtnOperation1"
        Me.BtnOperation1.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation1.TabIndex = 8
        Me.BtnOperation1.Text = "Next"
        Me.BtnOperation1.UseVisualStyleBackColor = False
        'BtnReponse1
        Me.BtnReponse1.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse1.ForeColor = System.Drawing.Color.White
        Me.BtnReponse1.Location = New System.Drawing.Point(156, 255)
        Me.BtnReponse1.Name = "BtnReponse1"
        Me.BtnReponse1.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse1.TabIndex = 7
        Me.BtnReponse1.Text = "Answer"
        Me.BtnReponse1.UseVisualStyleBackColor = False
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(3, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(830, 536)
        Me.TabControl1.TabIndex = 0
        'FC2Denombrement
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 551)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximumSize = New System.Drawing.Size(850, 590)
        Me.MinimumSize = New System.Drawing.Size(850, 590)
        Me.Name = "FC2Denombrement"
        Me.Text = "Calculation of enumeration"
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
