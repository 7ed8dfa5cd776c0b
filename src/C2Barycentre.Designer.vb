<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C2Barycentre
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose du formulaire pour nettoyer la liste des composants.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C2Barycentre))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Question2 = New System.Windows.Forms.PictureBox()
        Me.Reponse2 = New System.Windows.Forms.PictureBox()
        Me.Reponse1 = New System.Windows.Forms.PictureBox()
        Me.Question1 = New System.Windows.Forms.PictureBox()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.BtnSuiteReponse = New System.Windows.Forms.Button()
        Me.BtnQuestionSuivante = New System.Windows.Forms.Button()
        Me.BtnOperation1 = New System.Windows.Forms.Button()
        Me.BtnReponse1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Reponses3 = New System.Windows.Forms.TextBox()
        Me.Reponses2 = New System.Windows.Forms.TextBox()
        Me.Reponses1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Enoncer2 = New System.Windows.Forms.TextBox()
        Me.Enoncer1 = New System.Windows.Forms.TextBox()
        Me.SuivantModule = New System.Windows.Forms.Button()
        Me.ReponseModule = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ReponseLigneNiveau3 = New System.Windows.Forms.TextBox()
        Me.ReponseLigneNiveau2 = New System.Windows.Forms.TextBox()
        Me.ReponseLigneNiveau1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EnoncerLigneNiveau2 = New System.Windows.Forms.TextBox()
        Me.EnoncerLigneNiveau1 = New System.Windows.Forms.TextBox()
        Me.BtnSuivantLN = New System.Windows.Forms.Button()
        Me.BtnReponseLN = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage1.SuspendLayout()
        CType(Me.Question2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.Question2)
        Me.TabPage1.Controls.Add(Me.Reponse2)
        Me.TabPage1.Controls.Add(Me.Reponse1)
        Me.TabPage1.Controls.Add(Me.Question1)
        Me.TabPage1.Controls.Add(Me.ListView4)
        Me.TabPage1.Controls.Add(Me.ListView2)
        Me.TabPage1.Controls.Add(Me.ListView3)
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.Controls.Add(Me.Chrono)
        Me.TabPage1.Controls.Add(Me.BtnSuiteReponse)
        Me.TabPage1.Controls.Add(Me.BtnQuestionSuivante)
        Me.TabPage1.Controls.Add(Me.BtnOperation1)
        Me.TabPage1.Controls.Add(Me.BtnReponse1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(870, 650)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Généralité"
        '
        'Question2
        '
        Me.Question2.Image = CType(resources.GetObject("Question2.Image"), System.Drawing.Image)
        Me.Question2.Location = New System.Drawing.Point(441, 12)
        Me.Question2.Name = "Question2"
        Me.Question2.Size = New System.Drawing.Size(418, 277)
        Me.Question2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question2.TabIndex = 32
        Me.Question2.TabStop = False
        '
        'Reponse2
        '
        Me.Reponse2.Image = CType(resources.GetObject("Reponse2.Image"), System.Drawing.Image)
        Me.Reponse2.Location = New System.Drawing.Point(441, 295)
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(418, 302)
        Me.Reponse2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse2.TabIndex = 33
        Me.Reponse2.TabStop = False
        Me.Reponse2.Visible = False
        '
        'Reponse1
        '
        Me.Reponse1.Image = CType(resources.GetObject("Reponse1.Image"), System.Drawing.Image)
        Me.Reponse1.Location = New System.Drawing.Point(12, 295)
        Me.Reponse1.Name = "Reponse1"
        Me.Reponse1.Size = New System.Drawing.Size(418, 302)
        Me.Reponse1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse1.TabIndex = 30
        Me.Reponse1.TabStop = False
        Me.Reponse1.Visible = False
        '
        'Question1
        '
        Me.Question1.Image = CType(resources.GetObject("Question1.Image"), System.Drawing.Image)
        Me.Question1.Location = New System.Drawing.Point(12, 12)
        Me.Question1.Name = "Question1"
        Me.Question1.Size = New System.Drawing.Size(418, 277)
        Me.Question1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question1.TabIndex = 31
        Me.Question1.TabStop = False
        '
        'ListView4
        '
        Me.ListView4.Location = New System.Drawing.Point(1370, 592)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(33, 17)
        Me.ListView4.TabIndex = 25
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.Visible = False
        '
        'ListView2
        '
        Me.ListView2.Location = New System.Drawing.Point(941, 592)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(33, 17)
        Me.ListView2.TabIndex = 25
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.Visible = False
        '
        'ListView3
        '
        Me.ListView3.Location = New System.Drawing.Point(795, 615)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(33, 17)
        Me.ListView3.TabIndex = 25
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(795, 592)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(33, 17)
        Me.ListView1.TabIndex = 25
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'Chrono
        '
        Me.Chrono.BackColor = System.Drawing.Color.White
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(380, 613)
        Me.Chrono.Multiline = True
        Me.Chrono.Name = "Chrono"
        Me.Chrono.Size = New System.Drawing.Size(89, 23)
        Me.Chrono.TabIndex = 23
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSuiteReponse
        '
        Me.BtnSuiteReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnSuiteReponse.Enabled = False
        Me.BtnSuiteReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuiteReponse.ForeColor = System.Drawing.Color.White
        Me.BtnSuiteReponse.Location = New System.Drawing.Point(624, 606)
        Me.BtnSuiteReponse.Name = "BtnSuiteReponse"
        Me.BtnSuiteReponse.Size = New System.Drawing.Size(176, 33)
        Me.BtnSuiteReponse.TabIndex = 7
        Me.BtnSuiteReponse.Text = "Réponse Suite"
        Me.BtnSuiteReponse.UseVisualStyleBackColor = False
        '
        'BtnQuestionSuivante
        '
        Me.BtnQuestionSuivante.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnQuestionSuivante.Enabled = False
        Me.BtnQuestionSuivante.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuestionSuivante.ForeColor = System.Drawing.Color.White
        Me.BtnQuestionSuivante.Location = New System.Drawing.Point(144, 608)
        Me.BtnQuestionSuivante.Name = "BtnQuestionSuivante"
        Me.BtnQuestionSuivante.Size = New System.Drawing.Size(197, 33)
        Me.BtnQuestionSuivante.TabIndex = 8
        Me.BtnQuestionSuivante.Text = "Question Suivante"
        Me.BtnQuestionSuivante.UseVisualStyleBackColor = False
        '
        'BtnOperation1
        '
        Me.BtnOperation1.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation1.ForeColor = System.Drawing.Color.White
        Me.BtnOperation1.Location = New System.Drawing.Point(26, 606)
        Me.BtnOperation1.Name = "BtnOperation1"
        Me.BtnOperation1.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation1.TabIndex = 8
        Me.BtnOperation1.Text = "Question"
        Me.BtnOperation1.UseVisualStyleBackColor = False
        '
        'BtnReponse1
        '
        Me.BtnReponse1.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse1.Enabled = False
        Me.BtnReponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse1.ForeColor = System.Drawing.Color.White
        Me.BtnReponse1.Location = New System.Drawing.Point(506, 606)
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
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(3, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(878, 676)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Reponses3)
        Me.TabPage2.Controls.Add(Me.Reponses2)
        Me.TabPage2.Controls.Add(Me.Reponses1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Enoncer2)
        Me.TabPage2.Controls.Add(Me.Enoncer1)
        Me.TabPage2.Controls.Add(Me.SuivantModule)
        Me.TabPage2.Controls.Add(Me.ReponseModule)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(870, 650)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Equation du cercle et sphère"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Reponses3
        '
        Me.Reponses3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponses3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponses3.Location = New System.Drawing.Point(101, 232)
        Me.Reponses3.Multiline = True
        Me.Reponses3.Name = "Reponses3"
        Me.Reponses3.Size = New System.Drawing.Size(728, 35)
        Me.Reponses3.TabIndex = 48
        Me.Reponses3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponses2
        '
        Me.Reponses2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponses2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponses2.Location = New System.Drawing.Point(101, 191)
        Me.Reponses2.Multiline = True
        Me.Reponses2.Name = "Reponses2"
        Me.Reponses2.Size = New System.Drawing.Size(728, 35)
        Me.Reponses2.TabIndex = 48
        Me.Reponses2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponses1
        '
        Me.Reponses1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponses1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponses1.Location = New System.Drawing.Point(101, 150)
        Me.Reponses1.Multiline = True
        Me.Reponses1.Name = "Reponses1"
        Me.Reponses1.Size = New System.Drawing.Size(728, 35)
        Me.Reponses1.TabIndex = 48
        Me.Reponses1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(9, 153)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 24)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Solution"
        '
        'Enoncer2
        '
        Me.Enoncer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Enoncer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enoncer2.Location = New System.Drawing.Point(101, 73)
        Me.Enoncer2.Multiline = True
        Me.Enoncer2.Name = "Enoncer2"
        Me.Enoncer2.Size = New System.Drawing.Size(728, 31)
        Me.Enoncer2.TabIndex = 38
        Me.Enoncer2.Text = "Déterminer son équation cartésienne"
        Me.Enoncer2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Enoncer1
        '
        Me.Enoncer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Enoncer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enoncer1.Location = New System.Drawing.Point(101, 25)
        Me.Enoncer1.Multiline = True
        Me.Enoncer1.Name = "Enoncer1"
        Me.Enoncer1.Size = New System.Drawing.Size(728, 31)
        Me.Enoncer1.TabIndex = 41
        Me.Enoncer1.Text = "Soit un cercle de centre O(12 ; 18) et de rayon 25. "
        Me.Enoncer1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SuivantModule
        '
        Me.SuivantModule.BackColor = System.Drawing.Color.Fuchsia
        Me.SuivantModule.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuivantModule.ForeColor = System.Drawing.Color.White
        Me.SuivantModule.Location = New System.Drawing.Point(374, 309)
        Me.SuivantModule.Name = "SuivantModule"
        Me.SuivantModule.Size = New System.Drawing.Size(113, 33)
        Me.SuivantModule.TabIndex = 37
        Me.SuivantModule.Text = "Suivant"
        Me.SuivantModule.UseVisualStyleBackColor = False
        '
        'ReponseModule
        '
        Me.ReponseModule.BackColor = System.Drawing.Color.Teal
        Me.ReponseModule.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseModule.ForeColor = System.Drawing.Color.White
        Me.ReponseModule.Location = New System.Drawing.Point(547, 309)
        Me.ReponseModule.Name = "ReponseModule"
        Me.ReponseModule.Size = New System.Drawing.Size(113, 33)
        Me.ReponseModule.TabIndex = 36
        Me.ReponseModule.Text = "Réponse"
        Me.ReponseModule.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.PictureBox1)
        Me.TabPage3.Controls.Add(Me.PictureBox2)
        Me.TabPage3.Controls.Add(Me.ReponseLigneNiveau3)
        Me.TabPage3.Controls.Add(Me.ReponseLigneNiveau2)
        Me.TabPage3.Controls.Add(Me.ReponseLigneNiveau1)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.EnoncerLigneNiveau2)
        Me.TabPage3.Controls.Add(Me.EnoncerLigneNiveau1)
        Me.TabPage3.Controls.Add(Me.BtnSuivantLN)
        Me.TabPage3.Controls.Add(Me.BtnReponseLN)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(870, 650)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ligne de niveau"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ReponseLigneNiveau3
        '
        Me.ReponseLigneNiveau3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseLigneNiveau3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseLigneNiveau3.Location = New System.Drawing.Point(27, 277)
        Me.ReponseLigneNiveau3.Multiline = True
        Me.ReponseLigneNiveau3.Name = "ReponseLigneNiveau3"
        Me.ReponseLigneNiveau3.Size = New System.Drawing.Size(812, 35)
        Me.ReponseLigneNiveau3.TabIndex = 54
        Me.ReponseLigneNiveau3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseLigneNiveau2
        '
        Me.ReponseLigneNiveau2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseLigneNiveau2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseLigneNiveau2.Location = New System.Drawing.Point(27, 236)
        Me.ReponseLigneNiveau2.Multiline = True
        Me.ReponseLigneNiveau2.Name = "ReponseLigneNiveau2"
        Me.ReponseLigneNiveau2.Size = New System.Drawing.Size(812, 35)
        Me.ReponseLigneNiveau2.TabIndex = 55
        Me.ReponseLigneNiveau2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseLigneNiveau1
        '
        Me.ReponseLigneNiveau1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseLigneNiveau1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ReponseLigneNiveau1.Location = New System.Drawing.Point(27, 195)
        Me.ReponseLigneNiveau1.Multiline = True
        Me.ReponseLigneNiveau1.Name = "ReponseLigneNiveau1"
        Me.ReponseLigneNiveau1.Size = New System.Drawing.Size(812, 35)
        Me.ReponseLigneNiveau1.TabIndex = 56
        Me.ReponseLigneNiveau1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(403, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 31)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Solution"
        '
        'EnoncerLigneNiveau2
        '
        Me.EnoncerLigneNiveau2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EnoncerLigneNiveau2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnoncerLigneNiveau2.Location = New System.Drawing.Point(111, 76)
        Me.EnoncerLigneNiveau2.Multiline = True
        Me.EnoncerLigneNiveau2.Name = "EnoncerLigneNiveau2"
        Me.EnoncerLigneNiveau2.Size = New System.Drawing.Size(728, 31)
        Me.EnoncerLigneNiveau2.TabIndex = 51
        Me.EnoncerLigneNiveau2.Text = "Le segment AB = 10cm"
        Me.EnoncerLigneNiveau2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EnoncerLigneNiveau1
        '
        Me.EnoncerLigneNiveau1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.EnoncerLigneNiveau1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnoncerLigneNiveau1.Location = New System.Drawing.Point(111, 28)
        Me.EnoncerLigneNiveau1.Multiline = True
        Me.EnoncerLigneNiveau1.Name = "EnoncerLigneNiveau1"
        Me.EnoncerLigneNiveau1.Size = New System.Drawing.Size(728, 31)
        Me.EnoncerLigneNiveau1.TabIndex = 52
        Me.EnoncerLigneNiveau1.Text = "Déterminer l'ensemble des points tel que : MA.MB = "
        Me.EnoncerLigneNiveau1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSuivantLN
        '
        Me.BtnSuivantLN.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnSuivantLN.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivantLN.ForeColor = System.Drawing.Color.White
        Me.BtnSuivantLN.Location = New System.Drawing.Point(319, 337)
        Me.BtnSuivantLN.Name = "BtnSuivantLN"
        Me.BtnSuivantLN.Size = New System.Drawing.Size(113, 33)
        Me.BtnSuivantLN.TabIndex = 50
        Me.BtnSuivantLN.Text = "Suivant"
        Me.BtnSuivantLN.UseVisualStyleBackColor = False
        '
        'BtnReponseLN
        '
        Me.BtnReponseLN.BackColor = System.Drawing.Color.Teal
        Me.BtnReponseLN.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponseLN.ForeColor = System.Drawing.Color.White
        Me.BtnReponseLN.Location = New System.Drawing.Point(492, 337)
        Me.BtnReponseLN.Name = "BtnReponseLN"
        Me.BtnReponseLN.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponseLN.TabIndex = 49
        Me.BtnReponseLN.Text = "Réponse"
        Me.BtnReponseLN.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(687, 21)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 10)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 57
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(646, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 10)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 57
        Me.PictureBox1.TabStop = False
        '
        'C2Barycentre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 687)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximumSize = New System.Drawing.Size(900, 726)
        Me.MinimumSize = New System.Drawing.Size(900, 726)
        Me.Name = "C2Barycentre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barycentre"
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.Question2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents BtnOperation1 As System.Windows.Forms.Button
    Friend WithEvents BtnReponse1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents BtnSuiteReponse As System.Windows.Forms.Button
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents BtnQuestionSuivante As System.Windows.Forms.Button
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Question2 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse2 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse1 As System.Windows.Forms.PictureBox
    Friend WithEvents Question1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Reponses1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Enoncer2 As System.Windows.Forms.TextBox
    Friend WithEvents Enoncer1 As System.Windows.Forms.TextBox
    Friend WithEvents SuivantModule As System.Windows.Forms.Button
    Friend WithEvents ReponseModule As System.Windows.Forms.Button
    Friend WithEvents Reponses3 As System.Windows.Forms.TextBox
    Friend WithEvents Reponses2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ReponseLigneNiveau3 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseLigneNiveau2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseLigneNiveau1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EnoncerLigneNiveau2 As System.Windows.Forms.TextBox
    Friend WithEvents EnoncerLigneNiveau1 As System.Windows.Forms.TextBox
    Friend WithEvents BtnSuivantLN As System.Windows.Forms.Button
    Friend WithEvents BtnReponseLN As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
