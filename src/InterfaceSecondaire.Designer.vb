<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceSecondaire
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceSecondaire))
        Me.TabMatiere = New System.Windows.Forms.TabControl()
        Me.MathsC1 = New System.Windows.Forms.TabPage()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.BtnTicN1 = New System.Windows.Forms.Button()
        Me.BtnCultureGenerale1 = New System.Windows.Forms.Button()
        Me.BtnAnglaisFrancais = New System.Windows.Forms.Button()
        Me.BtnFrancaisAnglais = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.BtnExoAnglais1 = New System.Windows.Forms.Button()
        Me.DevoirsAnglais65 = New System.Windows.Forms.ComboBox()
        Me.DevoirsFrancais65 = New System.Windows.Forms.ComboBox()
        Me.DevoirsMaths65 = New System.Windows.Forms.ComboBox()
        Me.Maths65 = New System.Windows.Forms.ComboBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.BtnExercice3eme = New System.Windows.Forms.Button()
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
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.SVTSecondaire = New System.Windows.Forms.ComboBox()
        Me.ChimieSecondaire = New System.Windows.Forms.ComboBox()
        Me.PhiloSecondaire = New System.Windows.Forms.ComboBox()
        Me.Francais21 = New System.Windows.Forms.ComboBox()
        Me.PhysiqueSecondaire = New System.Windows.Forms.ComboBox()
        Me.MathsSecondaire = New System.Windows.Forms.ComboBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.BtnDefInfo = New System.Windows.Forms.Button()
        Me.BtnRechercheGenerale = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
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
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TabMatiere.SuspendLayout()
        Me.MathsC1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.MathsC1)
        Me.TabMatiere.Controls.Add(Me.TabPage2)
        Me.TabMatiere.Controls.Add(Me.TabPage4)
        Me.TabMatiere.Controls.Add(Me.TabPage8)
        Me.TabMatiere.Controls.Add(Me.TabPage1)
        Me.TabMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMatiere.Location = New System.Drawing.Point(12, 0)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(869, 655)
        Me.TabMatiere.TabIndex = 0
        '
        'MathsC1
        '
        Me.MathsC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MathsC1.Controls.Add(Me.Button13)
        Me.MathsC1.Controls.Add(Me.BtnTicN1)
        Me.MathsC1.Controls.Add(Me.BtnCultureGenerale1)
        Me.MathsC1.Controls.Add(Me.BtnAnglaisFrancais)
        Me.MathsC1.Controls.Add(Me.BtnFrancaisAnglais)
        Me.MathsC1.Controls.Add(Me.PictureBox3)
        Me.MathsC1.Controls.Add(Me.PictureBox2)
        Me.MathsC1.Controls.Add(Me.PictureBox1)
        Me.MathsC1.Controls.Add(Me.PictureBox27)
        Me.MathsC1.Controls.Add(Me.Button4)
        Me.MathsC1.Controls.Add(Me.BtnExoAnglais1)
        Me.MathsC1.Controls.Add(Me.DevoirsAnglais65)
        Me.MathsC1.Controls.Add(Me.DevoirsFrancais65)
        Me.MathsC1.Controls.Add(Me.DevoirsMaths65)
        Me.MathsC1.Controls.Add(Me.Maths65)
        Me.MathsC1.Controls.Add(Me.ListView1)
        Me.MathsC1.Location = New System.Drawing.Point(4, 27)
        Me.MathsC1.Name = "MathsC1"
        Me.MathsC1.Padding = New System.Windows.Forms.Padding(3)
        Me.MathsC1.Size = New System.Drawing.Size(861, 624)
        Me.MathsC1.TabIndex = 0
        Me.MathsC1.Text = "6ème/5ème"
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Olive
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(295, 540)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(239, 33)
        Me.Button13.TabIndex = 80
        Me.Button13.Text = "Devoir Questionnaire"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'BtnTicN1
        '
        Me.BtnTicN1.BackColor = System.Drawing.Color.Blue
        Me.BtnTicN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTicN1.ForeColor = System.Drawing.Color.White
        Me.BtnTicN1.Location = New System.Drawing.Point(593, 245)
        Me.BtnTicN1.Name = "BtnTicN1"
        Me.BtnTicN1.Size = New System.Drawing.Size(238, 33)
        Me.BtnTicN1.TabIndex = 79
        Me.BtnTicN1.Text = "Devoir  TIC"
        Me.BtnTicN1.UseVisualStyleBackColor = False
        '
        'BtnCultureGenerale1
        '
        Me.BtnCultureGenerale1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnCultureGenerale1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCultureGenerale1.ForeColor = System.Drawing.Color.White
        Me.BtnCultureGenerale1.Location = New System.Drawing.Point(279, 447)
        Me.BtnCultureGenerale1.Name = "BtnCultureGenerale1"
        Me.BtnCultureGenerale1.Size = New System.Drawing.Size(240, 33)
        Me.BtnCultureGenerale1.TabIndex = 76
        Me.BtnCultureGenerale1.Text = "Devoir  Culture générale"
        Me.BtnCultureGenerale1.UseVisualStyleBackColor = False
        '
        'BtnAnglaisFrancais
        '
        Me.BtnAnglaisFrancais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnAnglaisFrancais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnglaisFrancais.ForeColor = System.Drawing.Color.White
        Me.BtnAnglaisFrancais.Location = New System.Drawing.Point(279, 408)
        Me.BtnAnglaisFrancais.Name = "BtnAnglaisFrancais"
        Me.BtnAnglaisFrancais.Size = New System.Drawing.Size(240, 33)
        Me.BtnAnglaisFrancais.TabIndex = 77
        Me.BtnAnglaisFrancais.Text = "Devoir  Anglais-Français"
        Me.BtnAnglaisFrancais.UseVisualStyleBackColor = False
        '
        'BtnFrancaisAnglais
        '
        Me.BtnFrancaisAnglais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnFrancaisAnglais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFrancaisAnglais.ForeColor = System.Drawing.Color.White
        Me.BtnFrancaisAnglais.Location = New System.Drawing.Point(279, 369)
        Me.BtnFrancaisAnglais.Name = "BtnFrancaisAnglais"
        Me.BtnFrancaisAnglais.Size = New System.Drawing.Size(240, 33)
        Me.BtnFrancaisAnglais.TabIndex = 78
        Me.BtnFrancaisAnglais.Text = "Devoir Français-Anglais"
        Me.BtnFrancaisAnglais.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(620, 442)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(163, 143)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 75
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(21, 336)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(236, 249)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 75
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(295, 145)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(224, 172)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 74
        Me.PictureBox1.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(21, 66)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(215, 222)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 73
        Me.PictureBox27.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(325, 51)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(226, 33)
        Me.Button4.TabIndex = 18
        Me.Button4.Text = "Exercices anglais"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'BtnExoAnglais1
        '
        Me.BtnExoAnglais1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnExoAnglais1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExoAnglais1.ForeColor = System.Drawing.Color.White
        Me.BtnExoAnglais1.Location = New System.Drawing.Point(325, 19)
        Me.BtnExoAnglais1.Name = "BtnExoAnglais1"
        Me.BtnExoAnglais1.Size = New System.Drawing.Size(226, 33)
        Me.BtnExoAnglais1.TabIndex = 18
        Me.BtnExoAnglais1.Text = "Exercices anglais"
        Me.BtnExoAnglais1.UseVisualStyleBackColor = False
        '
        'DevoirsAnglais65
        '
        Me.DevoirsAnglais65.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DevoirsAnglais65.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DevoirsAnglais65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DevoirsAnglais65.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DevoirsAnglais65.ForeColor = System.Drawing.Color.White
        Me.DevoirsAnglais65.FormattingEnabled = True
        Me.DevoirsAnglais65.Location = New System.Drawing.Point(592, 92)
        Me.DevoirsAnglais65.Name = "DevoirsAnglais65"
        Me.DevoirsAnglais65.Size = New System.Drawing.Size(240, 30)
        Me.DevoirsAnglais65.TabIndex = 1
        Me.DevoirsAnglais65.Text = "Devoirs Anglais"
        '
        'DevoirsFrancais65
        '
        Me.DevoirsFrancais65.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DevoirsFrancais65.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DevoirsFrancais65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DevoirsFrancais65.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DevoirsFrancais65.ForeColor = System.Drawing.Color.White
        Me.DevoirsFrancais65.FormattingEnabled = True
        Me.DevoirsFrancais65.Location = New System.Drawing.Point(592, 56)
        Me.DevoirsFrancais65.Name = "DevoirsFrancais65"
        Me.DevoirsFrancais65.Size = New System.Drawing.Size(240, 30)
        Me.DevoirsFrancais65.TabIndex = 1
        Me.DevoirsFrancais65.Text = "Devoirs Français"
        '
        'DevoirsMaths65
        '
        Me.DevoirsMaths65.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DevoirsMaths65.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DevoirsMaths65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DevoirsMaths65.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DevoirsMaths65.ForeColor = System.Drawing.Color.White
        Me.DevoirsMaths65.FormattingEnabled = True
        Me.DevoirsMaths65.Location = New System.Drawing.Point(592, 20)
        Me.DevoirsMaths65.Name = "DevoirsMaths65"
        Me.DevoirsMaths65.Size = New System.Drawing.Size(240, 30)
        Me.DevoirsMaths65.TabIndex = 1
        Me.DevoirsMaths65.Text = "Devoirs Mathématiques"
        '
        'Maths65
        '
        Me.Maths65.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Maths65.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Maths65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Maths65.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maths65.ForeColor = System.Drawing.Color.White
        Me.Maths65.FormattingEnabled = True
        Me.Maths65.Location = New System.Drawing.Point(21, 20)
        Me.Maths65.Name = "Maths65"
        Me.Maths65.Size = New System.Drawing.Size(268, 30)
        Me.Maths65.TabIndex = 1
        Me.Maths65.Text = "Application Mathématiques"
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(570, 582)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(50, 31)
        Me.ListView1.TabIndex = 81
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Button11)
        Me.TabPage2.Controls.Add(Me.BtnExercice3eme)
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
        Me.TabPage2.Text = "4ème/3ème"
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Teal
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(18, 444)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(212, 33)
        Me.Button11.TabIndex = 76
        Me.Button11.Text = "Informatique"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'BtnExercice3eme
        '
        Me.BtnExercice3eme.BackColor = System.Drawing.Color.Teal
        Me.BtnExercice3eme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExercice3eme.ForeColor = System.Drawing.Color.White
        Me.BtnExercice3eme.Location = New System.Drawing.Point(18, 490)
        Me.BtnExercice3eme.Name = "BtnExercice3eme"
        Me.BtnExercice3eme.Size = New System.Drawing.Size(212, 33)
        Me.BtnExercice3eme.TabIndex = 77
        Me.BtnExercice3eme.Text = "Exercices types Examens"
        Me.BtnExercice3eme.UseVisualStyleBackColor = False
        '
        'PCT43
        '
        Me.PCT43.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PCT43.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PCT43.BackColor = System.Drawing.Color.Teal
        Me.PCT43.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCT43.ForeColor = System.Drawing.Color.White
        Me.PCT43.FormattingEnabled = True
        Me.PCT43.Location = New System.Drawing.Point(18, 387)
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
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.PictureBox18)
        Me.TabPage4.Controls.Add(Me.PictureBox20)
        Me.TabPage4.Controls.Add(Me.PictureBox19)
        Me.TabPage4.Controls.Add(Me.PictureBox17)
        Me.TabPage4.Controls.Add(Me.PictureBox16)
        Me.TabPage4.Controls.Add(Me.SVTSecondaire)
        Me.TabPage4.Controls.Add(Me.ChimieSecondaire)
        Me.TabPage4.Controls.Add(Me.PhiloSecondaire)
        Me.TabPage4.Controls.Add(Me.Francais21)
        Me.TabPage4.Controls.Add(Me.PhysiqueSecondaire)
        Me.TabPage4.Controls.Add(Me.MathsSecondaire)
        Me.TabPage4.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(861, 624)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Cycle2"
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(564, 485)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(248, 96)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox18.TabIndex = 76
        Me.PictureBox18.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(529, 254)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(316, 211)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 76
        Me.PictureBox20.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(64, 451)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(348, 145)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox19.TabIndex = 76
        Me.PictureBox19.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(536, 71)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(298, 169)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox17.TabIndex = 76
        Me.PictureBox17.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(15, 72)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(500, 357)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox16.TabIndex = 76
        Me.PictureBox16.TabStop = False
        '
        'SVTSecondaire
        '
        Me.SVTSecondaire.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.SVTSecondaire.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.SVTSecondaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SVTSecondaire.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SVTSecondaire.ForeColor = System.Drawing.Color.White
        Me.SVTSecondaire.FormattingEnabled = True
        Me.SVTSecondaire.Location = New System.Drawing.Point(701, 21)
        Me.SVTSecondaire.Name = "SVTSecondaire"
        Me.SVTSecondaire.Size = New System.Drawing.Size(136, 30)
        Me.SVTSecondaire.TabIndex = 2
        Me.SVTSecondaire.Text = "SVT"
        '
        'ChimieSecondaire
        '
        Me.ChimieSecondaire.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ChimieSecondaire.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ChimieSecondaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChimieSecondaire.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChimieSecondaire.ForeColor = System.Drawing.Color.White
        Me.ChimieSecondaire.FormattingEnabled = True
        Me.ChimieSecondaire.Location = New System.Drawing.Point(586, 21)
        Me.ChimieSecondaire.Name = "ChimieSecondaire"
        Me.ChimieSecondaire.Size = New System.Drawing.Size(101, 30)
        Me.ChimieSecondaire.TabIndex = 2
        Me.ChimieSecondaire.Text = "Chimie"
        '
        'PhiloSecondaire
        '
        Me.PhiloSecondaire.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PhiloSecondaire.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PhiloSecondaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhiloSecondaire.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhiloSecondaire.ForeColor = System.Drawing.Color.White
        Me.PhiloSecondaire.FormattingEnabled = True
        Me.PhiloSecondaire.Location = New System.Drawing.Point(436, 21)
        Me.PhiloSecondaire.Name = "PhiloSecondaire"
        Me.PhiloSecondaire.Size = New System.Drawing.Size(136, 30)
        Me.PhiloSecondaire.TabIndex = 2
        Me.PhiloSecondaire.Text = "Philosophie"
        '
        'Francais21
        '
        Me.Francais21.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Francais21.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Francais21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Francais21.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Francais21.ForeColor = System.Drawing.Color.White
        Me.Francais21.FormattingEnabled = True
        Me.Francais21.Location = New System.Drawing.Point(322, 21)
        Me.Francais21.Name = "Francais21"
        Me.Francais21.Size = New System.Drawing.Size(113, 30)
        Me.Francais21.TabIndex = 2
        Me.Francais21.Text = "Français"
        '
        'PhysiqueSecondaire
        '
        Me.PhysiqueSecondaire.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PhysiqueSecondaire.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PhysiqueSecondaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhysiqueSecondaire.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhysiqueSecondaire.ForeColor = System.Drawing.Color.White
        Me.PhysiqueSecondaire.FormattingEnabled = True
        Me.PhysiqueSecondaire.Location = New System.Drawing.Point(186, 21)
        Me.PhysiqueSecondaire.Name = "PhysiqueSecondaire"
        Me.PhysiqueSecondaire.Size = New System.Drawing.Size(130, 30)
        Me.PhysiqueSecondaire.TabIndex = 2
        Me.PhysiqueSecondaire.Text = "Physique"
        '
        'MathsSecondaire
        '
        Me.MathsSecondaire.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.MathsSecondaire.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MathsSecondaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MathsSecondaire.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MathsSecondaire.ForeColor = System.Drawing.Color.White
        Me.MathsSecondaire.FormattingEnabled = True
        Me.MathsSecondaire.Location = New System.Drawing.Point(15, 21)
        Me.MathsSecondaire.Name = "MathsSecondaire"
        Me.MathsSecondaire.Size = New System.Drawing.Size(165, 30)
        Me.MathsSecondaire.TabIndex = 2
        Me.MathsSecondaire.Text = "Mathématiques"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage8.Controls.Add(Me.PictureBox33)
        Me.TabPage8.Controls.Add(Me.PictureBox32)
        Me.TabPage8.Controls.Add(Me.PictureBox30)
        Me.TabPage8.Controls.Add(Me.PictureBox28)
        Me.TabPage8.Controls.Add(Me.PictureBox26)
        Me.TabPage8.Controls.Add(Me.BtnDefInfo)
        Me.TabPage8.Controls.Add(Me.BtnRechercheGenerale)
        Me.TabPage8.Controls.Add(Me.Button9)
        Me.TabPage8.Location = New System.Drawing.Point(4, 27)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(861, 624)
        Me.TabPage8.TabIndex = 8
        Me.TabPage8.Text = "Recherche"
        '
        'PictureBox33
        '
        Me.PictureBox33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(23, 51)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(520, 279)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 79
        Me.PictureBox33.TabStop = False
        '
        'PictureBox32
        '
        Me.PictureBox32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox32.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(23, 349)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(419, 268)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 78
        Me.PictureBox32.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(559, 238)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(289, 200)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 78
        Me.PictureBox30.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(566, 51)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(276, 171)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 78
        Me.PictureBox28.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(517, 462)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(325, 155)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox26.TabIndex = 78
        Me.PictureBox26.TabStop = False
        '
        'BtnDefInfo
        '
        Me.BtnDefInfo.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnDefInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDefInfo.ForeColor = System.Drawing.Color.White
        Me.BtnDefInfo.Location = New System.Drawing.Point(616, 9)
        Me.BtnDefInfo.Name = "BtnDefInfo"
        Me.BtnDefInfo.Size = New System.Drawing.Size(226, 33)
        Me.BtnDefInfo.TabIndex = 24
        Me.BtnDefInfo.Text = "Définitions Informatique"
        Me.BtnDefInfo.UseVisualStyleBackColor = False
        '
        'BtnRechercheGenerale
        '
        Me.BtnRechercheGenerale.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnRechercheGenerale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRechercheGenerale.ForeColor = System.Drawing.Color.White
        Me.BtnRechercheGenerale.Location = New System.Drawing.Point(333, 9)
        Me.BtnRechercheGenerale.Name = "BtnRechercheGenerale"
        Me.BtnRechercheGenerale.Size = New System.Drawing.Size(209, 33)
        Me.BtnRechercheGenerale.TabIndex = 20
        Me.BtnRechercheGenerale.Text = "Recherche Générale"
        Me.BtnRechercheGenerale.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(23, 9)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(209, 33)
        Me.Button9.TabIndex = 19
        Me.Button9.Text = "Recherche Définitions"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Controls.Add(Me.Button10)
        Me.TabPage1.Controls.Add(Me.Button8)
        Me.TabPage1.Controls.Add(Me.Button7)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(861, 624)
        Me.TabPage1.TabIndex = 9
        Me.TabPage1.Text = "Prépa Examens"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(692, 11)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(150, 56)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "Bac A"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Red
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(520, 11)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(150, 56)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "Bac S"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(352, 11)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(150, 56)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "Probatoire A"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Orange
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(186, 11)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(150, 56)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "Probatoire S"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(18, 11)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(150, 56)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "BEPC"
        Me.Button5.UseVisualStyleBackColor = False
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
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 88)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(861, 536)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 1
        Me.PictureBox4.TabStop = False
        '
        'InterfaceSecondaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 662)
        Me.Controls.Add(Me.TabMatiere)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 700)
        Me.MinimumSize = New System.Drawing.Size(900, 700)
        Me.Name = "InterfaceSecondaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les matières du secondaire"
        Me.TabMatiere.ResumeLayout(False)
        Me.MathsC1.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents MathsC1 As System.Windows.Forms.TabPage
    Friend WithEvents Maths65 As System.Windows.Forms.ComboBox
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
    Friend WithEvents BtnExoAnglais1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents DevoirsMaths65 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DevoirsMaths43 As System.Windows.Forms.ComboBox
    Friend WithEvents Maths43 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents BtnRechercheGenerale As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents DevoirsFrancais65 As System.Windows.Forms.ComboBox
    Friend WithEvents DevoirsAnglais65 As System.Windows.Forms.ComboBox
    Friend WithEvents BtnTicN1 As System.Windows.Forms.Button
    Friend WithEvents BtnCultureGenerale1 As System.Windows.Forms.Button
    Friend WithEvents BtnAnglaisFrancais As System.Windows.Forms.Button
    Friend WithEvents BtnFrancaisAnglais As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents BtnAllemand2 As System.Windows.Forms.Button
    Friend WithEvents BtnAllemand1 As System.Windows.Forms.Button
    Friend WithEvents BtnEspagnol2 As System.Windows.Forms.Button
    Friend WithEvents BtnEspagnol1 As System.Windows.Forms.Button
    Friend WithEvents BtnDefInfo As System.Windows.Forms.Button
    Friend WithEvents BtnDefGeographie As System.Windows.Forms.Button
    Friend WithEvents BtnDefHistoire As System.Windows.Forms.Button
    Friend WithEvents BtnDefEcm As System.Windows.Forms.Button
    Friend WithEvents BtnDefSvt As System.Windows.Forms.Button
    Friend WithEvents MathsSecondaire As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents PhysiqueSecondaire As System.Windows.Forms.ComboBox
    Friend WithEvents Francais21 As System.Windows.Forms.ComboBox
    Friend WithEvents PhiloSecondaire As System.Windows.Forms.ComboBox
    Friend WithEvents ChimieSecondaire As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Friend WithEvents SVTSecondaire As System.Windows.Forms.ComboBox
    Friend WithEvents PCT43 As System.Windows.Forms.ComboBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents BtnExercice3eme As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
End Class
