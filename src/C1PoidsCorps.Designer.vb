<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C1PoidsCorps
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C1PoidsCorps))
        Me.Enoncer = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Grandeur = New System.Windows.Forms.Label()
        Me.Pesanteurs = New System.Windows.Forms.TextBox()
        Me.MasseOuPoids = New System.Windows.Forms.TextBox()
        Me.BtnConstruction = New System.Windows.Forms.Button()
        Me.TamponP = New System.Windows.Forms.TextBox()
        Me.TamponM = New System.Windows.Forms.TextBox()
        Me.TamponR = New System.Windows.Forms.TextBox()
        Me.Objet = New System.Windows.Forms.PictureBox()
        Me.CentreGravite = New System.Windows.Forms.PictureBox()
        Me.ApplicationPlan = New System.Windows.Forms.PictureBox()
        Me.PoidsP = New System.Windows.Forms.PictureBox()
        Me.ReactionR = New System.Windows.Forms.PictureBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TamponPesanteur = New System.Windows.Forms.TextBox()
        Me.TamponGrandeur = New System.Windows.Forms.TextBox()
        Me.TamponP2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Observation = New System.Windows.Forms.TextBox()
        Me.ReponseOk = New System.Windows.Forms.TextBox()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GrandeurPoids = New System.Windows.Forms.TextBox()
        Me.GrandeurPesanteur = New System.Windows.Forms.TextBox()
        Me.Masse2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.Formule1 = New System.Windows.Forms.TextBox()
        CType(Me.Objet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CentreGravite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplicationPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PoidsP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReactionR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Enoncer
        '
        Me.Enoncer.AutoSize = True
        Me.Enoncer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enoncer.ForeColor = System.Drawing.Color.Teal
        Me.Enoncer.Location = New System.Drawing.Point(6, 49)
        Me.Enoncer.Name = "Enoncer"
        Me.Enoncer.Size = New System.Drawing.Size(651, 24)
        Me.Enoncer.TabIndex = 29
        Me.Enoncer.Text = "Calcule le poids et représente sur un dessin avec la réaction du plan"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(226, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 24)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "G = "
        '
        'Grandeur
        '
        Me.Grandeur.AutoSize = True
        Me.Grandeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grandeur.Location = New System.Drawing.Point(4, 11)
        Me.Grandeur.Name = "Grandeur"
        Me.Grandeur.Size = New System.Drawing.Size(47, 24)
        Me.Grandeur.TabIndex = 33
        Me.Grandeur.Text = "m = "
        '
        'Pesanteurs
        '
        Me.Pesanteurs.BackColor = System.Drawing.Color.White
        Me.Pesanteurs.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pesanteurs.ForeColor = System.Drawing.Color.Red
        Me.Pesanteurs.Location = New System.Drawing.Point(273, 11)
        Me.Pesanteurs.Multiline = True
        Me.Pesanteurs.Name = "Pesanteurs"
        Me.Pesanteurs.ReadOnly = True
        Me.Pesanteurs.Size = New System.Drawing.Size(97, 28)
        Me.Pesanteurs.TabIndex = 30
        Me.Pesanteurs.Text = "9,81N/Kg"
        Me.Pesanteurs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MasseOuPoids
        '
        Me.MasseOuPoids.BackColor = System.Drawing.Color.White
        Me.MasseOuPoids.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MasseOuPoids.ForeColor = System.Drawing.Color.Red
        Me.MasseOuPoids.Location = New System.Drawing.Point(54, 9)
        Me.MasseOuPoids.Multiline = True
        Me.MasseOuPoids.Name = "MasseOuPoids"
        Me.MasseOuPoids.ReadOnly = True
        Me.MasseOuPoids.Size = New System.Drawing.Size(166, 28)
        Me.MasseOuPoids.TabIndex = 31
        Me.MasseOuPoids.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnConstruction
        '
        Me.BtnConstruction.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnConstruction.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConstruction.ForeColor = System.Drawing.Color.White
        Me.BtnConstruction.Location = New System.Drawing.Point(722, 43)
        Me.BtnConstruction.Name = "BtnConstruction"
        Me.BtnConstruction.Size = New System.Drawing.Size(143, 31)
        Me.BtnConstruction.TabIndex = 27
        Me.BtnConstruction.Text = "Représentation"
        Me.BtnConstruction.UseVisualStyleBackColor = False
        '
        'TamponP
        '
        Me.TamponP.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponP.Location = New System.Drawing.Point(722, 69)
        Me.TamponP.Multiline = True
        Me.TamponP.Name = "TamponP"
        Me.TamponP.Size = New System.Drawing.Size(28, 17)
        Me.TamponP.TabIndex = 30
        Me.TamponP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponP.Visible = False
        '
        'TamponM
        '
        Me.TamponM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponM.Location = New System.Drawing.Point(797, 69)
        Me.TamponM.Multiline = True
        Me.TamponM.Name = "TamponM"
        Me.TamponM.Size = New System.Drawing.Size(24, 17)
        Me.TamponM.TabIndex = 30
        Me.TamponM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponM.Visible = False
        '
        'TamponR
        '
        Me.TamponR.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponR.Location = New System.Drawing.Point(756, 69)
        Me.TamponR.Multiline = True
        Me.TamponR.Name = "TamponR"
        Me.TamponR.Size = New System.Drawing.Size(24, 17)
        Me.TamponR.TabIndex = 30
        Me.TamponR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponR.Visible = False
        '
        'Objet
        '
        Me.Objet.BackColor = System.Drawing.Color.White
        Me.Objet.Image = CType(resources.GetObject("Objet.Image"), System.Drawing.Image)
        Me.Objet.Location = New System.Drawing.Point(34, 130)
        Me.Objet.Name = "Objet"
        Me.Objet.Size = New System.Drawing.Size(209, 160)
        Me.Objet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Objet.TabIndex = 0
        Me.Objet.TabStop = False
        '
        'CentreGravite
        '
        Me.CentreGravite.BackColor = System.Drawing.Color.White
        Me.CentreGravite.Image = CType(resources.GetObject("CentreGravite.Image"), System.Drawing.Image)
        Me.CentreGravite.Location = New System.Drawing.Point(400, 325)
        Me.CentreGravite.Name = "CentreGravite"
        Me.CentreGravite.Size = New System.Drawing.Size(7, 7)
        Me.CentreGravite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CentreGravite.TabIndex = 0
        Me.CentreGravite.TabStop = False
        Me.CentreGravite.Visible = False
        '
        'ApplicationPlan
        '
        Me.ApplicationPlan.BackColor = System.Drawing.Color.White
        Me.ApplicationPlan.Image = CType(resources.GetObject("ApplicationPlan.Image"), System.Drawing.Image)
        Me.ApplicationPlan.Location = New System.Drawing.Point(400, 405)
        Me.ApplicationPlan.Name = "ApplicationPlan"
        Me.ApplicationPlan.Size = New System.Drawing.Size(7, 7)
        Me.ApplicationPlan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ApplicationPlan.TabIndex = 0
        Me.ApplicationPlan.TabStop = False
        Me.ApplicationPlan.Visible = False
        '
        'PoidsP
        '
        Me.PoidsP.BackColor = System.Drawing.Color.White
        Me.PoidsP.Image = CType(resources.GetObject("PoidsP.Image"), System.Drawing.Image)
        Me.PoidsP.Location = New System.Drawing.Point(400, 516)
        Me.PoidsP.Name = "PoidsP"
        Me.PoidsP.Size = New System.Drawing.Size(31, 34)
        Me.PoidsP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PoidsP.TabIndex = 0
        Me.PoidsP.TabStop = False
        Me.PoidsP.Visible = False
        '
        'ReactionR
        '
        Me.ReactionR.BackColor = System.Drawing.Color.White
        Me.ReactionR.Image = CType(resources.GetObject("ReactionR.Image"), System.Drawing.Image)
        Me.ReactionR.Location = New System.Drawing.Point(376, 130)
        Me.ReactionR.Name = "ReactionR"
        Me.ReactionR.Size = New System.Drawing.Size(31, 35)
        Me.ReactionR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ReactionR.TabIndex = 0
        Me.ReactionR.TabStop = False
        Me.ReactionR.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(879, 106)
        Me.TabControl1.TabIndex = 34
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.BtnConstruction)
        Me.TabPage1.Controls.Add(Me.TamponR)
        Me.TabPage1.Controls.Add(Me.TamponM)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TamponPesanteur)
        Me.TabPage1.Controls.Add(Me.TamponGrandeur)
        Me.TabPage1.Controls.Add(Me.TamponP2)
        Me.TabPage1.Controls.Add(Me.TamponP)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Enoncer)
        Me.TabPage1.Controls.Add(Me.Pesanteurs)
        Me.TabPage1.Controls.Add(Me.Observation)
        Me.TabPage1.Controls.Add(Me.ReponseOk)
        Me.TabPage1.Controls.Add(Me.Grandeur)
        Me.TabPage1.Controls.Add(Me.Reponse)
        Me.TabPage1.Controls.Add(Me.MasseOuPoids)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(871, 80)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Application 1"
        '
        'TamponPesanteur
        '
        Me.TamponPesanteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponPesanteur.Location = New System.Drawing.Point(745, 60)
        Me.TamponPesanteur.Multiline = True
        Me.TamponPesanteur.Name = "TamponPesanteur"
        Me.TamponPesanteur.Size = New System.Drawing.Size(28, 17)
        Me.TamponPesanteur.TabIndex = 30
        Me.TamponPesanteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponPesanteur.Visible = False
        '
        'TamponGrandeur
        '
        Me.TamponGrandeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponGrandeur.Location = New System.Drawing.Point(779, 63)
        Me.TamponGrandeur.Multiline = True
        Me.TamponGrandeur.Name = "TamponGrandeur"
        Me.TamponGrandeur.Size = New System.Drawing.Size(28, 17)
        Me.TamponGrandeur.TabIndex = 30
        Me.TamponGrandeur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponGrandeur.Visible = False
        '
        'TamponP2
        '
        Me.TamponP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponP2.Location = New System.Drawing.Point(827, 63)
        Me.TamponP2.Multiline = True
        Me.TamponP2.Name = "TamponP2"
        Me.TamponP2.Size = New System.Drawing.Size(28, 17)
        Me.TamponP2.TabIndex = 30
        Me.TamponP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponP2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(387, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 24)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Réponse : "
        '
        'Observation
        '
        Me.Observation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Observation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Observation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Observation.Location = New System.Drawing.Point(822, 19)
        Me.Observation.Multiline = True
        Me.Observation.Name = "Observation"
        Me.Observation.Size = New System.Drawing.Size(18, 14)
        Me.Observation.TabIndex = 31
        Me.Observation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk
        '
        Me.ReponseOk.BackColor = System.Drawing.Color.White
        Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk.ForeColor = System.Drawing.Color.Green
        Me.ReponseOk.Location = New System.Drawing.Point(655, 12)
        Me.ReponseOk.Multiline = True
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.ReadOnly = True
        Me.ReponseOk.Size = New System.Drawing.Size(127, 28)
        Me.ReponseOk.TabIndex = 31
        Me.ReponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse
        '
        Me.Reponse.BackColor = System.Drawing.Color.White
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.Fuchsia
        Me.Reponse.Location = New System.Drawing.Point(507, 12)
        Me.Reponse.Multiline = True
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(132, 28)
        Me.Reponse.TabIndex = 31
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.GrandeurPoids)
        Me.TabPage2.Controls.Add(Me.GrandeurPesanteur)
        Me.TabPage2.Controls.Add(Me.Masse2)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(871, 80)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Application 2"
        '
        'GrandeurPoids
        '
        Me.GrandeurPoids.BackColor = System.Drawing.Color.White
        Me.GrandeurPoids.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrandeurPoids.ForeColor = System.Drawing.Color.Red
        Me.GrandeurPoids.Location = New System.Drawing.Point(644, 40)
        Me.GrandeurPoids.Multiline = True
        Me.GrandeurPoids.Name = "GrandeurPoids"
        Me.GrandeurPoids.ReadOnly = True
        Me.GrandeurPoids.Size = New System.Drawing.Size(197, 28)
        Me.GrandeurPoids.TabIndex = 40
        Me.GrandeurPoids.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GrandeurPesanteur
        '
        Me.GrandeurPesanteur.BackColor = System.Drawing.Color.White
        Me.GrandeurPesanteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrandeurPesanteur.ForeColor = System.Drawing.Color.Red
        Me.GrandeurPesanteur.Location = New System.Drawing.Point(339, 41)
        Me.GrandeurPesanteur.Multiline = True
        Me.GrandeurPesanteur.Name = "GrandeurPesanteur"
        Me.GrandeurPesanteur.Size = New System.Drawing.Size(131, 28)
        Me.GrandeurPesanteur.TabIndex = 40
        Me.GrandeurPesanteur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masse2
        '
        Me.Masse2.BackColor = System.Drawing.Color.White
        Me.Masse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masse2.ForeColor = System.Drawing.Color.Red
        Me.Masse2.Location = New System.Drawing.Point(105, 39)
        Me.Masse2.Multiline = True
        Me.Masse2.Name = "Masse2"
        Me.Masse2.Size = New System.Drawing.Size(131, 28)
        Me.Masse2.TabIndex = 40
        Me.Masse2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(527, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 25)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = " P = R =  "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(277, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 25)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "G = "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label8.Location = New System.Drawing.Point(646, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(198, 25)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Poids et Réaction"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label7.Location = New System.Drawing.Point(348, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 25)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Pesanteur"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label6.Location = New System.Drawing.Point(128, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 25)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Masse"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(53, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 25)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "m = "
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(786, 623)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(88, 31)
        Me.BtnSuivant.TabIndex = 27
        Me.BtnSuivant.Text = "Suivant"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'Formule1
        '
        Me.Formule1.BackColor = System.Drawing.Color.White
        Me.Formule1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Formule1.ForeColor = System.Drawing.Color.Teal
        Me.Formule1.Location = New System.Drawing.Point(12, 626)
        Me.Formule1.Multiline = True
        Me.Formule1.Name = "Formule1"
        Me.Formule1.ReadOnly = True
        Me.Formule1.Size = New System.Drawing.Size(639, 28)
        Me.Formule1.TabIndex = 30
        Me.Formule1.Text = "P = m  x g"
        Me.Formule1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Formule1.Visible = False
        '
        'C1PoidsCorps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(884, 661)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.CentreGravite)
        Me.Controls.Add(Me.ApplicationPlan)
        Me.Controls.Add(Me.ReactionR)
        Me.Controls.Add(Me.PoidsP)
        Me.Controls.Add(Me.Objet)
        Me.Controls.Add(Me.Formule1)
        Me.MaximumSize = New System.Drawing.Size(900, 700)
        Me.MinimumSize = New System.Drawing.Size(900, 700)
        Me.Name = "C1PoidsCorps"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Poids d'un corps"
        CType(Me.Objet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CentreGravite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplicationPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PoidsP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReactionR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Enoncer As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Grandeur As System.Windows.Forms.Label
    Friend WithEvents Pesanteurs As System.Windows.Forms.TextBox
    Friend WithEvents MasseOuPoids As System.Windows.Forms.TextBox
    Friend WithEvents BtnConstruction As System.Windows.Forms.Button
    Friend WithEvents TamponP As System.Windows.Forms.TextBox
    Friend WithEvents TamponM As System.Windows.Forms.TextBox
    Friend WithEvents TamponR As System.Windows.Forms.TextBox
    Friend WithEvents Objet As System.Windows.Forms.PictureBox
    Friend WithEvents CentreGravite As System.Windows.Forms.PictureBox
    Friend WithEvents ApplicationPlan As System.Windows.Forms.PictureBox
    Friend WithEvents PoidsP As System.Windows.Forms.PictureBox
    Friend WithEvents ReactionR As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents TamponP2 As System.Windows.Forms.TextBox
    Friend WithEvents Formule1 As System.Windows.Forms.TextBox
    Friend WithEvents TamponPesanteur As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrandeur As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Masse2 As System.Windows.Forms.TextBox
    Friend WithEvents GrandeurPoids As System.Windows.Forms.TextBox
    Friend WithEvents GrandeurPesanteur As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
