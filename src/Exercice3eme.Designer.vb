<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Exercice3eme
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Exercice3eme))
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.PCT43 = New System.Windows.Forms.ComboBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.BtnDefGeographie = New System.Windows.Forms.Button()
        Me.BtnDefHistoire = New System.Windows.Forms.Button()
        Me.BtnDefEcm = New System.Windows.Forms.Button()
        Me.BtnDefSvt = New System.Windows.Forms.Button()
        Me.BtnEspagnol2 = New System.Windows.Forms.Button()
        Me.BtnEspagnol1 = New System.Windows.Forms.Button()
        Me.BtnAllemand2 = New System.Windows.Forms.Button()
        Me.BtnAllemand1 = New System.Windows.Forms.Button()
        Me.DevoirsMaths43 = New System.Windows.Forms.ComboBox()
        Me.Maths43 = New System.Windows.Forms.ComboBox()
        Me.TabMatiere = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.BtnSvt = New System.Windows.Forms.Button()
        Me.BtnPct = New System.Windows.Forms.Button()
        Me.BtnBepcMaths1 = New System.Windows.Forms.Button()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMatiere.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(6, 29)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(139, 30)
        Me.Button22.TabIndex = 0
        Me.Button22.Text = "Problèmes"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(6, 137)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(139, 30)
        Me.Button21.TabIndex = 0
        Me.Button21.Text = "Dictée"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(6, 174)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(139, 30)
        Me.Button20.TabIndex = 0
        Me.Button20.Text = "Etude de texte"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(6, 211)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(139, 30)
        Me.Button19.TabIndex = 0
        Me.Button19.Text = "Production d'écrit"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(6, 249)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(139, 30)
        Me.Button18.TabIndex = 0
        Me.Button18.Text = "Anglais"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(6, 287)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(139, 30)
        Me.Button17.TabIndex = 0
        Me.Button17.Text = "Histoire"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(6, 324)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(139, 30)
        Me.Button16.TabIndex = 0
        Me.Button16.Text = "Géographie"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(6, 362)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(139, 30)
        Me.Button15.TabIndex = 0
        Me.Button15.Text = "Sciences"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(6, 402)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(139, 30)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Sport"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(139, 30)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Calculs Rapides"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(139, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "TIC"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.Controls.Add(Me.PCT43)
        Me.TabPage2.Controls.Add(Me.PictureBox6)
        Me.TabPage2.Controls.Add(Me.PictureBox31)
        Me.TabPage2.Controls.Add(Me.PictureBox29)
        Me.TabPage2.Controls.Add(Me.PictureBox5)
        Me.TabPage2.Controls.Add(Me.BtnDefGeographie)
        Me.TabPage2.Controls.Add(Me.BtnDefHistoire)
        Me.TabPage2.Controls.Add(Me.BtnDefEcm)
        Me.TabPage2.Controls.Add(Me.BtnDefSvt)
        Me.TabPage2.Controls.Add(Me.BtnEspagnol2)
        Me.TabPage2.Controls.Add(Me.BtnEspagnol1)
        Me.TabPage2.Controls.Add(Me.BtnAllemand2)
        Me.TabPage2.Controls.Add(Me.BtnAllemand1)
        Me.TabPage2.Controls.Add(Me.DevoirsMaths43)
        Me.TabPage2.Controls.Add(Me.Maths43)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(861, 624)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Exercices"
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(724, 516)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(28, 32)
        Me.ListView1.TabIndex = 76
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'PCT43
        '
        Me.PCT43.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PCT43.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PCT43.BackColor = System.Drawing.Color.Teal
        Me.PCT43.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCT43.ForeColor = System.Drawing.Color.White
        Me.PCT43.FormattingEnabled = True
        Me.PCT43.Location = New System.Drawing.Point(32, 468)
        Me.PCT43.Name = "PCT43"
        Me.PCT43.Size = New System.Drawing.Size(212, 30)
        Me.PCT43.TabIndex = 75
        Me.PCT43.Text = "PCT"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(250, 418)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(385, 131)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 74
        Me.PictureBox6.TabStop = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(588, 145)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(242, 208)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox31.TabIndex = 74
        Me.PictureBox31.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox29.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(18, 145)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(256, 197)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox29.TabIndex = 74
        Me.PictureBox29.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(291, 118)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(268, 286)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 74
        Me.PictureBox5.TabStop = False
        '
        'BtnDefGeographie
        '
        Me.BtnDefGeographie.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDefGeographie.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDefGeographie.ForeColor = System.Drawing.Color.White
        Me.BtnDefGeographie.Location = New System.Drawing.Point(48, 571)
        Me.BtnDefGeographie.Name = "BtnDefGeographie"
        Me.BtnDefGeographie.Size = New System.Drawing.Size(205, 33)
        Me.BtnDefGeographie.TabIndex = 29
        Me.BtnDefGeographie.Text = "Définitions Géographie"
        Me.BtnDefGeographie.UseVisualStyleBackColor = False
        '
        'BtnDefHistoire
        '
        Me.BtnDefHistoire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDefHistoire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDefHistoire.ForeColor = System.Drawing.Color.White
        Me.BtnDefHistoire.Location = New System.Drawing.Point(341, 571)
        Me.BtnDefHistoire.Name = "BtnDefHistoire"
        Me.BtnDefHistoire.Size = New System.Drawing.Size(199, 33)
        Me.BtnDefHistoire.TabIndex = 28
        Me.BtnDefHistoire.Text = "Définitions Histoire"
        Me.BtnDefHistoire.UseVisualStyleBackColor = False
        '
        'BtnDefEcm
        '
        Me.BtnDefEcm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDefEcm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDefEcm.ForeColor = System.Drawing.Color.White
        Me.BtnDefEcm.Location = New System.Drawing.Point(636, 571)
        Me.BtnDefEcm.Name = "BtnDefEcm"
        Me.BtnDefEcm.Size = New System.Drawing.Size(176, 33)
        Me.BtnDefEcm.TabIndex = 26
        Me.BtnDefEcm.Text = "Définitions ECM"
        Me.BtnDefEcm.UseVisualStyleBackColor = False
        '
        'BtnDefSvt
        '
        Me.BtnDefSvt.BackColor = System.Drawing.Color.Teal
        Me.BtnDefSvt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDefSvt.ForeColor = System.Drawing.Color.White
        Me.BtnDefSvt.Location = New System.Drawing.Point(651, 453)
        Me.BtnDefSvt.Name = "BtnDefSvt"
        Me.BtnDefSvt.Size = New System.Drawing.Size(178, 33)
        Me.BtnDefSvt.TabIndex = 27
        Me.BtnDefSvt.Text = "Définitions SVT"
        Me.BtnDefSvt.UseVisualStyleBackColor = False
        '
        'BtnEspagnol2
        '
        Me.BtnEspagnol2.BackColor = System.Drawing.Color.Red
        Me.BtnEspagnol2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEspagnol2.ForeColor = System.Drawing.Color.White
        Me.BtnEspagnol2.Location = New System.Drawing.Point(622, 44)
        Me.BtnEspagnol2.Name = "BtnEspagnol2"
        Me.BtnEspagnol2.Size = New System.Drawing.Size(207, 33)
        Me.BtnEspagnol2.TabIndex = 23
        Me.BtnEspagnol2.Text = "Exercices Espagnol 2"
        Me.BtnEspagnol2.UseVisualStyleBackColor = False
        '
        'BtnEspagnol1
        '
        Me.BtnEspagnol1.BackColor = System.Drawing.Color.Red
        Me.BtnEspagnol1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEspagnol1.ForeColor = System.Drawing.Color.White
        Me.BtnEspagnol1.Location = New System.Drawing.Point(622, 15)
        Me.BtnEspagnol1.Name = "BtnEspagnol1"
        Me.BtnEspagnol1.Size = New System.Drawing.Size(207, 33)
        Me.BtnEspagnol1.TabIndex = 22
        Me.BtnEspagnol1.Text = "Exercices Espagnol 1"
        Me.BtnEspagnol1.UseVisualStyleBackColor = False
        '
        'BtnAllemand2
        '
        Me.BtnAllemand2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAllemand2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAllemand2.ForeColor = System.Drawing.Color.White
        Me.BtnAllemand2.Location = New System.Drawing.Point(341, 47)
        Me.BtnAllemand2.Name = "BtnAllemand2"
        Me.BtnAllemand2.Size = New System.Drawing.Size(207, 33)
        Me.BtnAllemand2.TabIndex = 20
        Me.BtnAllemand2.Text = "Exercices Allemand 2"
        Me.BtnAllemand2.UseVisualStyleBackColor = False
        '
        'BtnAllemand1
        '
        Me.BtnAllemand1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAllemand1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAllemand1.ForeColor = System.Drawing.Color.White
        Me.BtnAllemand1.Location = New System.Drawing.Point(341, 15)
        Me.BtnAllemand1.Name = "BtnAllemand1"
        Me.BtnAllemand1.Size = New System.Drawing.Size(207, 33)
        Me.BtnAllemand1.TabIndex = 19
        Me.BtnAllemand1.Text = "Exercices Allemand 1"
        Me.BtnAllemand1.UseVisualStyleBackColor = False
        '
        'DevoirsMaths43
        '
        Me.DevoirsMaths43.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DevoirsMaths43.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DevoirsMaths43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DevoirsMaths43.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DevoirsMaths43.ForeColor = System.Drawing.Color.White
        Me.DevoirsMaths43.FormattingEnabled = True
        Me.DevoirsMaths43.Location = New System.Drawing.Point(6, 51)
        Me.DevoirsMaths43.Name = "DevoirsMaths43"
        Me.DevoirsMaths43.Size = New System.Drawing.Size(268, 30)
        Me.DevoirsMaths43.TabIndex = 3
        Me.DevoirsMaths43.Text = "Devoirs Mathématiques"
        '
        'Maths43
        '
        Me.Maths43.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Maths43.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Maths43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Maths43.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maths43.ForeColor = System.Drawing.Color.White
        Me.Maths43.FormattingEnabled = True
        Me.Maths43.Location = New System.Drawing.Point(6, 15)
        Me.Maths43.Name = "Maths43"
        Me.Maths43.Size = New System.Drawing.Size(268, 30)
        Me.Maths43.TabIndex = 2
        Me.Maths43.Text = "Application Mathématiques"
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.TabPage2)
        Me.TabMatiere.Controls.Add(Me.TabPage3)
        Me.TabMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMatiere.Location = New System.Drawing.Point(12, 0)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(869, 655)
        Me.TabMatiere.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.PictureBox11)
        Me.TabPage3.Controls.Add(Me.PictureBox15)
        Me.TabPage3.Controls.Add(Me.PictureBox14)
        Me.TabPage3.Controls.Add(Me.PictureBox13)
        Me.TabPage3.Controls.Add(Me.PictureBox12)
        Me.TabPage3.Controls.Add(Me.PictureBox10)
        Me.TabPage3.Controls.Add(Me.PictureBox9)
        Me.TabPage3.Controls.Add(Me.PictureBox8)
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Controls.Add(Me.PictureBox7)
        Me.TabPage3.Controls.Add(Me.BtnSvt)
        Me.TabPage3.Controls.Add(Me.BtnPct)
        Me.TabPage3.Controls.Add(Me.BtnBepcMaths1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(861, 624)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Exercices types Examens"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(645, 250)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(203, 170)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 75
        Me.PictureBox11.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(587, 431)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(217, 187)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 75
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(435, 247)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(198, 173)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 75
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(283, 431)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(230, 187)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 75
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(7, 431)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(208, 187)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 75
        Me.PictureBox12.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(7, 55)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(208, 187)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 75
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(7, 250)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(208, 170)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 75
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(587, 55)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(217, 176)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 75
        Me.PictureBox8.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(283, 58)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(230, 173)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 75
        Me.PictureBox4.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(224, 250)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(197, 170)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 75
        Me.PictureBox7.TabStop = False
        '
        'BtnSvt
        '
        Me.BtnSvt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnSvt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSvt.ForeColor = System.Drawing.Color.White
        Me.BtnSvt.Location = New System.Drawing.Point(587, 16)
        Me.BtnSvt.Name = "BtnSvt"
        Me.BtnSvt.Size = New System.Drawing.Size(217, 33)
        Me.BtnSvt.TabIndex = 21
        Me.BtnSvt.Text = "SVT"
        Me.BtnSvt.UseVisualStyleBackColor = False
        '
        'BtnPct
        '
        Me.BtnPct.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPct.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPct.ForeColor = System.Drawing.Color.White
        Me.BtnPct.Location = New System.Drawing.Point(283, 19)
        Me.BtnPct.Name = "BtnPct"
        Me.BtnPct.Size = New System.Drawing.Size(230, 33)
        Me.BtnPct.TabIndex = 20
        Me.BtnPct.Text = "PCT"
        Me.BtnPct.UseVisualStyleBackColor = False
        '
        'BtnBepcMaths1
        '
        Me.BtnBepcMaths1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnBepcMaths1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBepcMaths1.ForeColor = System.Drawing.Color.White
        Me.BtnBepcMaths1.Location = New System.Drawing.Point(6, 16)
        Me.BtnBepcMaths1.Name = "BtnBepcMaths1"
        Me.BtnBepcMaths1.Size = New System.Drawing.Size(209, 33)
        Me.BtnBepcMaths1.TabIndex = 19
        Me.BtnBepcMaths1.Text = "Mathématiques"
        Me.BtnBepcMaths1.UseVisualStyleBackColor = False
        '
        'Exercice3eme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 662)
        Me.Controls.Add(Me.TabMatiere)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 700)
        Me.MinimumSize = New System.Drawing.Size(900, 700)
        Me.Name = "Exercice3eme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les exercices"
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMatiere.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents PCT43 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnDefGeographie As System.Windows.Forms.Button
    Friend WithEvents BtnDefHistoire As System.Windows.Forms.Button
    Friend WithEvents BtnDefEcm As System.Windows.Forms.Button
    Friend WithEvents BtnDefSvt As System.Windows.Forms.Button
    Friend WithEvents BtnEspagnol2 As System.Windows.Forms.Button
    Friend WithEvents BtnEspagnol1 As System.Windows.Forms.Button
    Friend WithEvents BtnAllemand2 As System.Windows.Forms.Button
    Friend WithEvents BtnAllemand1 As System.Windows.Forms.Button
    Friend WithEvents DevoirsMaths43 As System.Windows.Forms.ComboBox
    Friend WithEvents Maths43 As System.Windows.Forms.ComboBox
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnSvt As System.Windows.Forms.Button
    Friend WithEvents BtnPct As System.Windows.Forms.Button
    Friend WithEvents BtnBepcMaths1 As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
End Class
