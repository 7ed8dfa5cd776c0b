<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Services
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
        Me.Formations = New System.Windows.Forms.ComboBox()
        Me.Informatique = New System.Windows.Forms.ComboBox()
        Me.TabMatiere = New System.Windows.Forms.TabControl()
        Me.Formation = New System.Windows.Forms.TabPage()
        Me.Info = New System.Windows.Forms.ComboBox()
        Me.FrancaisPF = New System.Windows.Forms.TabPage()
        Me.AnglaisPF = New System.Windows.Forms.TabPage()
        Me.MatierePrimaire = New System.Windows.Forms.GroupBox()
        Me.Maths_Primaire = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.InfoPF = New System.Windows.Forms.TabPage()
        Me.MatieresPrimary = New System.Windows.Forms.GroupBox()
        Me.MathsPrimary = New System.Windows.Forms.ComboBox()
        Me.EcmPF = New System.Windows.Forms.TabPage()
        Me.MatiereC1 = New System.Windows.Forms.GroupBox()
        Me.MathsC1 = New System.Windows.Forms.ComboBox()
        Me.MatieresBepc = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.T_F1F5 = New System.Windows.Forms.TabPage()
        Me.MatieresArts = New System.Windows.Forms.GroupBox()
        Me.MathsF1F5Arts = New System.Windows.Forms.ComboBox()
        Me.MatieresSciences = New System.Windows.Forms.GroupBox()
        Me.MathsF1F5Sciences = New System.Windows.Forms.ComboBox()
        Me.MatieresF1F5 = New System.Windows.Forms.GroupBox()
        Me.MathsF1F5 = New System.Windows.Forms.ComboBox()
        Me.T_Cycle2 = New System.Windows.Forms.TabPage()
        Me.MatieresC2 = New System.Windows.Forms.GroupBox()
        Me.MathsC2 = New System.Windows.Forms.ComboBox()
        Me.T_LowerSix = New System.Windows.Forms.TabPage()
        Me.MatieresLowerSixArts = New System.Windows.Forms.GroupBox()
        Me.MathsLowerSixArts = New System.Windows.Forms.ComboBox()
        Me.MatieresLowerSixSciences = New System.Windows.Forms.GroupBox()
        Me.MathsLowerSixSciences = New System.Windows.Forms.ComboBox()
        Me.T_UpperSix = New System.Windows.Forms.TabPage()
        Me.MatieresLUpperSixArts = New System.Windows.Forms.GroupBox()
        Me.MathsUpperSixArts = New System.Windows.Forms.ComboBox()
        Me.MatieresLUpperSixSciences = New System.Windows.Forms.GroupBox()
        Me.MathsUpperSixSciences = New System.Windows.Forms.ComboBox()
        Me.T_Exams = New System.Windows.Forms.TabPage()
        Me.MatieresGceOl = New System.Windows.Forms.GroupBox()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.MatieresGce = New System.Windows.Forms.GroupBox()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.MatieresFslc = New System.Windows.Forms.GroupBox()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.TabMatiere.SuspendLayout()
        Me.Formation.SuspendLayout()
        Me.AnglaisPF.SuspendLayout()
        Me.MatierePrimaire.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.InfoPF.SuspendLayout()
        Me.MatieresPrimary.SuspendLayout()
        Me.EcmPF.SuspendLayout()
        Me.MatiereC1.SuspendLayout()
        Me.MatieresBepc.SuspendLayout()
        Me.T_F1F5.SuspendLayout()
        Me.MatieresArts.SuspendLayout()
        Me.MatieresSciences.SuspendLayout()
        Me.MatieresF1F5.SuspendLayout()
        Me.T_Cycle2.SuspendLayout()
        Me.MatieresC2.SuspendLayout()
        Me.T_LowerSix.SuspendLayout()
        Me.MatieresLowerSixArts.SuspendLayout()
        Me.MatieresLowerSixSciences.SuspendLayout()
        Me.T_UpperSix.SuspendLayout()
        Me.MatieresLUpperSixArts.SuspendLayout()
        Me.MatieresLUpperSixSciences.SuspendLayout()
        Me.T_Exams.SuspendLayout()
        Me.MatieresGceOl.SuspendLayout()
        Me.MatieresGce.SuspendLayout()
        Me.MatieresFslc.SuspendLayout()
        Me.SuspendLayout()
        '
        'Formations
        '
        Me.Formations.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Formations.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Formations.ForeColor = System.Drawing.Color.White
        Me.Formations.FormattingEnabled = True
        Me.Formations.Location = New System.Drawing.Point(12, 12)
        Me.Formations.Name = "Formations"
        Me.Formations.Size = New System.Drawing.Size(179, 27)
        Me.Formations.TabIndex = 55
        '
        'Informatique
        '
        Me.Informatique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Informatique.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Informatique.ForeColor = System.Drawing.Color.White
        Me.Informatique.FormattingEnabled = True
        Me.Informatique.Location = New System.Drawing.Point(6, 33)
        Me.Informatique.Name = "Informatique"
        Me.Informatique.Size = New System.Drawing.Size(179, 27)
        Me.Informatique.TabIndex = 55
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.Formation)
        Me.TabMatiere.Controls.Add(Me.FrancaisPF)
        Me.TabMatiere.Controls.Add(Me.AnglaisPF)
        Me.TabMatiere.Controls.Add(Me.InfoPF)
        Me.TabMatiere.Controls.Add(Me.EcmPF)
        Me.TabMatiere.Controls.Add(Me.T_F1F5)
        Me.TabMatiere.Controls.Add(Me.T_Cycle2)
        Me.TabMatiere.Controls.Add(Me.T_LowerSix)
        Me.TabMatiere.Controls.Add(Me.T_UpperSix)
        Me.TabMatiere.Controls.Add(Me.T_Exams)
        Me.TabMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMatiere.Location = New System.Drawing.Point(12, 1)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(855, 608)
        Me.TabMatiere.TabIndex = 1
        '
        'Formation
        '
        Me.Formation.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Formation.Controls.Add(Me.Info)
        Me.Formation.Location = New System.Drawing.Point(4, 27)
        Me.Formation.Name = "Formation"
        Me.Formation.Padding = New System.Windows.Forms.Padding(3)
        Me.Formation.Size = New System.Drawing.Size(847, 577)
        Me.Formation.TabIndex = 0
        Me.Formation.Text = "Formations"
        '
        'Info
        '
        Me.Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Info.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info.ForeColor = System.Drawing.Color.White
        Me.Info.FormattingEnabled = True
        Me.Info.Location = New System.Drawing.Point(6, 6)
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(179, 27)
        Me.Info.TabIndex = 1
        '
        'FrancaisPF
        '
        Me.FrancaisPF.Location = New System.Drawing.Point(4, 27)
        Me.FrancaisPF.Name = "FrancaisPF"
        Me.FrancaisPF.Padding = New System.Windows.Forms.Padding(3)
        Me.FrancaisPF.Size = New System.Drawing.Size(847, 577)
        Me.FrancaisPF.TabIndex = 1
        Me.FrancaisPF.Text = "Services"
        Me.FrancaisPF.UseVisualStyleBackColor = True
        '
        'AnglaisPF
        '
        Me.AnglaisPF.Controls.Add(Me.MatierePrimaire)
        Me.AnglaisPF.Controls.Add(Me.GroupBox1)
        Me.AnglaisPF.Location = New System.Drawing.Point(4, 27)
        Me.AnglaisPF.Name = "AnglaisPF"
        Me.AnglaisPF.Padding = New System.Windows.Forms.Padding(3)
        Me.AnglaisPF.Size = New System.Drawing.Size(847, 577)
        Me.AnglaisPF.TabIndex = 2
        Me.AnglaisPF.Text = "Prestations"
        Me.AnglaisPF.UseVisualStyleBackColor = True
        '
        'MatierePrimaire
        '
        Me.MatierePrimaire.Controls.Add(Me.Maths_Primaire)
        Me.MatierePrimaire.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatierePrimaire.Location = New System.Drawing.Point(18, 14)
        Me.MatierePrimaire.Name = "MatierePrimaire"
        Me.MatierePrimaire.Size = New System.Drawing.Size(185, 478)
        Me.MatierePrimaire.TabIndex = 3
        Me.MatierePrimaire.TabStop = False
        Me.MatierePrimaire.Text = "Matières"
        '
        'Maths_Primaire
        '
        Me.Maths_Primaire.FormattingEnabled = True
        Me.Maths_Primaire.Location = New System.Drawing.Point(0, 25)
        Me.Maths_Primaire.Name = "Maths_Primaire"
        Me.Maths_Primaire.Size = New System.Drawing.Size(179, 27)
        Me.Maths_Primaire.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button10)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(261, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(154, 486)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CEP et Concours"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(6, 100)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(139, 30)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "TIC"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(6, 64)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(139, 30)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "Calculs Rapides"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(6, 402)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(139, 30)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "Sport"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(6, 362)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(139, 30)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "Sciences"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(6, 324)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(139, 30)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "Géographie"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(6, 287)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(139, 30)
        Me.Button9.TabIndex = 0
        Me.Button9.Text = "Histoire"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(6, 249)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(139, 30)
        Me.Button10.TabIndex = 0
        Me.Button10.Text = "Anglais"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(6, 211)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(139, 30)
        Me.Button11.TabIndex = 0
        Me.Button11.Text = "Production d'écrit"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(6, 174)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(139, 30)
        Me.Button12.TabIndex = 0
        Me.Button12.Text = "Etude de texte"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(6, 137)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(139, 30)
        Me.Button13.TabIndex = 0
        Me.Button13.Text = "Dictée"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(6, 29)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(139, 30)
        Me.Button14.TabIndex = 0
        Me.Button14.Text = "Problèmes"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'InfoPF
        '
        Me.InfoPF.Controls.Add(Me.MatieresPrimary)
        Me.InfoPF.Location = New System.Drawing.Point(4, 27)
        Me.InfoPF.Name = "InfoPF"
        Me.InfoPF.Padding = New System.Windows.Forms.Padding(3)
        Me.InfoPF.Size = New System.Drawing.Size(847, 577)
        Me.InfoPF.TabIndex = 3
        Me.InfoPF.Text = "Informatique"
        Me.InfoPF.UseVisualStyleBackColor = True
        '
        'MatieresPrimary
        '
        Me.MatieresPrimary.Controls.Add(Me.MathsPrimary)
        Me.MatieresPrimary.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresPrimary.Location = New System.Drawing.Point(6, 6)
        Me.MatieresPrimary.Name = "MatieresPrimary"
        Me.MatieresPrimary.Size = New System.Drawing.Size(185, 478)
        Me.MatieresPrimary.TabIndex = 4
        Me.MatieresPrimary.TabStop = False
        Me.MatieresPrimary.Text = "Subjects"
        '
        'MathsPrimary
        '
        Me.MathsPrimary.FormattingEnabled = True
        Me.MathsPrimary.Location = New System.Drawing.Point(0, 25)
        Me.MathsPrimary.Name = "MathsPrimary"
        Me.MathsPrimary.Size = New System.Drawing.Size(179, 27)
        Me.MathsPrimary.TabIndex = 1
        '
        'EcmPF
        '
        Me.EcmPF.Controls.Add(Me.MatiereC1)
        Me.EcmPF.Controls.Add(Me.MatieresBepc)
        Me.EcmPF.Location = New System.Drawing.Point(4, 27)
        Me.EcmPF.Name = "EcmPF"
        Me.EcmPF.Padding = New System.Windows.Forms.Padding(3)
        Me.EcmPF.Size = New System.Drawing.Size(847, 577)
        Me.EcmPF.TabIndex = 4
        Me.EcmPF.Text = "ECM"
        Me.EcmPF.UseVisualStyleBackColor = True
        '
        'MatiereC1
        '
        Me.MatiereC1.Controls.Add(Me.MathsC1)
        Me.MatiereC1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatiereC1.Location = New System.Drawing.Point(16, 20)
        Me.MatiereC1.Name = "MatiereC1"
        Me.MatiereC1.Size = New System.Drawing.Size(185, 478)
        Me.MatiereC1.TabIndex = 5
        Me.MatiereC1.TabStop = False
        Me.MatiereC1.Text = "Matières"
        '
        'MathsC1
        '
        Me.MathsC1.FormattingEnabled = True
        Me.MathsC1.Location = New System.Drawing.Point(0, 25)
        Me.MathsC1.Name = "MathsC1"
        Me.MathsC1.Size = New System.Drawing.Size(179, 27)
        Me.MathsC1.TabIndex = 1
        '
        'MatieresBepc
        '
        Me.MatieresBepc.Controls.Add(Me.Button15)
        Me.MatieresBepc.Controls.Add(Me.Button16)
        Me.MatieresBepc.Controls.Add(Me.Button17)
        Me.MatieresBepc.Controls.Add(Me.Button18)
        Me.MatieresBepc.Controls.Add(Me.Button19)
        Me.MatieresBepc.Controls.Add(Me.Button20)
        Me.MatieresBepc.Controls.Add(Me.Button21)
        Me.MatieresBepc.Controls.Add(Me.Button22)
        Me.MatieresBepc.Controls.Add(Me.Button23)
        Me.MatieresBepc.Controls.Add(Me.Button24)
        Me.MatieresBepc.Controls.Add(Me.Button25)
        Me.MatieresBepc.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresBepc.Location = New System.Drawing.Point(259, 20)
        Me.MatieresBepc.Name = "MatieresBepc"
        Me.MatieresBepc.Size = New System.Drawing.Size(154, 486)
        Me.MatieresBepc.TabIndex = 4
        Me.MatieresBepc.TabStop = False
        Me.MatieresBepc.Text = "BEPC"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(6, 100)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(139, 30)
        Me.Button15.TabIndex = 0
        Me.Button15.Text = "TIC"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(6, 64)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(139, 30)
        Me.Button16.TabIndex = 0
        Me.Button16.Text = "Calculs Rapides"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(6, 402)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(139, 30)
        Me.Button17.TabIndex = 0
        Me.Button17.Text = "Sport"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(6, 362)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(139, 30)
        Me.Button18.TabIndex = 0
        Me.Button18.Text = "Sciences"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(6, 324)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(139, 30)
        Me.Button19.TabIndex = 0
        Me.Button19.Text = "Géographie"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(6, 287)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(139, 30)
        Me.Button20.TabIndex = 0
        Me.Button20.Text = "Histoire"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(6, 249)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(139, 30)
        Me.Button21.TabIndex = 0
        Me.Button21.Text = "Anglais"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(6, 211)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(139, 30)
        Me.Button22.TabIndex = 0
        Me.Button22.Text = "Production d'écrit"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(6, 174)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(139, 30)
        Me.Button23.TabIndex = 0
        Me.Button23.Text = "Etude de texte"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(6, 137)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(139, 30)
        Me.Button24.TabIndex = 0
        Me.Button24.Text = "Dictée"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(6, 29)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(139, 30)
        Me.Button25.TabIndex = 0
        Me.Button25.Text = "Problèmes"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'T_F1F5
        '
        Me.T_F1F5.Controls.Add(Me.MatieresArts)
        Me.T_F1F5.Controls.Add(Me.MatieresSciences)
        Me.T_F1F5.Controls.Add(Me.MatieresF1F5)
        Me.T_F1F5.Location = New System.Drawing.Point(4, 27)
        Me.T_F1F5.Name = "T_F1F5"
        Me.T_F1F5.Padding = New System.Windows.Forms.Padding(3)
        Me.T_F1F5.Size = New System.Drawing.Size(847, 577)
        Me.T_F1F5.TabIndex = 5
        Me.T_F1F5.Text = "F1F5"
        Me.T_F1F5.UseVisualStyleBackColor = True
        '
        'MatieresArts
        '
        Me.MatieresArts.Controls.Add(Me.MathsF1F5Arts)
        Me.MatieresArts.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresArts.Location = New System.Drawing.Point(436, 9)
        Me.MatieresArts.Name = "MatieresArts"
        Me.MatieresArts.Size = New System.Drawing.Size(185, 478)
        Me.MatieresArts.TabIndex = 6
        Me.MatieresArts.TabStop = False
        Me.MatieresArts.Text = "Subjects Arts"
        '
        'MathsF1F5Arts
        '
        Me.MathsF1F5Arts.FormattingEnabled = True
        Me.MathsF1F5Arts.Location = New System.Drawing.Point(0, 25)
        Me.MathsF1F5Arts.Name = "MathsF1F5Arts"
        Me.MathsF1F5Arts.Size = New System.Drawing.Size(179, 27)
        Me.MathsF1F5Arts.TabIndex = 1
        '
        'MatieresSciences
        '
        Me.MatieresSciences.Controls.Add(Me.MathsF1F5Sciences)
        Me.MatieresSciences.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresSciences.Location = New System.Drawing.Point(221, 6)
        Me.MatieresSciences.Name = "MatieresSciences"
        Me.MatieresSciences.Size = New System.Drawing.Size(185, 478)
        Me.MatieresSciences.TabIndex = 6
        Me.MatieresSciences.TabStop = False
        Me.MatieresSciences.Text = "Subjects Sciences"
        '
        'MathsF1F5Sciences
        '
        Me.MathsF1F5Sciences.FormattingEnabled = True
        Me.MathsF1F5Sciences.Location = New System.Drawing.Point(0, 25)
        Me.MathsF1F5Sciences.Name = "MathsF1F5Sciences"
        Me.MathsF1F5Sciences.Size = New System.Drawing.Size(179, 27)
        Me.MathsF1F5Sciences.TabIndex = 1
        '
        'MatieresF1F5
        '
        Me.MatieresF1F5.Controls.Add(Me.MathsF1F5)
        Me.MatieresF1F5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresF1F5.Location = New System.Drawing.Point(6, 6)
        Me.MatieresF1F5.Name = "MatieresF1F5"
        Me.MatieresF1F5.Size = New System.Drawing.Size(185, 478)
        Me.MatieresF1F5.TabIndex = 6
        Me.MatieresF1F5.TabStop = False
        Me.MatieresF1F5.Text = "Subjects"
        '
        'MathsF1F5
        '
        Me.MathsF1F5.FormattingEnabled = True
        Me.MathsF1F5.Location = New System.Drawing.Point(0, 25)
        Me.MathsF1F5.Name = "MathsF1F5"
        Me.MathsF1F5.Size = New System.Drawing.Size(179, 27)
        Me.MathsF1F5.TabIndex = 1
        '
        'T_Cycle2
        '
        Me.T_Cycle2.Controls.Add(Me.MatieresC2)
        Me.T_Cycle2.Location = New System.Drawing.Point(4, 27)
        Me.T_Cycle2.Name = "T_Cycle2"
        Me.T_Cycle2.Padding = New System.Windows.Forms.Padding(3)
        Me.T_Cycle2.Size = New System.Drawing.Size(847, 577)
        Me.T_Cycle2.TabIndex = 6
        Me.T_Cycle2.Text = "Cycle2"
        Me.T_Cycle2.UseVisualStyleBackColor = True
        '
        'MatieresC2
        '
        Me.MatieresC2.Controls.Add(Me.MathsC2)
        Me.MatieresC2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresC2.Location = New System.Drawing.Point(6, 6)
        Me.MatieresC2.Name = "MatieresC2"
        Me.MatieresC2.Size = New System.Drawing.Size(185, 567)
        Me.MatieresC2.TabIndex = 1
        Me.MatieresC2.TabStop = False
        Me.MatieresC2.Text = "Matières"
        '
        'MathsC2
        '
        Me.MathsC2.FormattingEnabled = True
        Me.MathsC2.Location = New System.Drawing.Point(0, 25)
        Me.MathsC2.Name = "MathsC2"
        Me.MathsC2.Size = New System.Drawing.Size(179, 27)
        Me.MathsC2.TabIndex = 1
        '
        'T_LowerSix
        '
        Me.T_LowerSix.Controls.Add(Me.MatieresLowerSixArts)
        Me.T_LowerSix.Controls.Add(Me.MatieresLowerSixSciences)
        Me.T_LowerSix.Location = New System.Drawing.Point(4, 27)
        Me.T_LowerSix.Name = "T_LowerSix"
        Me.T_LowerSix.Padding = New System.Windows.Forms.Padding(3)
        Me.T_LowerSix.Size = New System.Drawing.Size(847, 577)
        Me.T_LowerSix.TabIndex = 7
        Me.T_LowerSix.Text = "LowerSix"
        Me.T_LowerSix.UseVisualStyleBackColor = True
        '
        'MatieresLowerSixArts
        '
        Me.MatieresLowerSixArts.Controls.Add(Me.MathsLowerSixArts)
        Me.MatieresLowerSixArts.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresLowerSixArts.Location = New System.Drawing.Point(197, 6)
        Me.MatieresLowerSixArts.Name = "MatieresLowerSixArts"
        Me.MatieresLowerSixArts.Size = New System.Drawing.Size(185, 478)
        Me.MatieresLowerSixArts.TabIndex = 9
        Me.MatieresLowerSixArts.TabStop = False
        Me.MatieresLowerSixArts.Text = "Subjects Arts"
        '
        'MathsLowerSixArts
        '
        Me.MathsLowerSixArts.FormattingEnabled = True
        Me.MathsLowerSixArts.Location = New System.Drawing.Point(0, 25)
        Me.MathsLowerSixArts.Name = "MathsLowerSixArts"
        Me.MathsLowerSixArts.Size = New System.Drawing.Size(179, 27)
        Me.MathsLowerSixArts.TabIndex = 1
        '
        'MatieresLowerSixSciences
        '
        Me.MatieresLowerSixSciences.Controls.Add(Me.MathsLowerSixSciences)
        Me.MatieresLowerSixSciences.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresLowerSixSciences.Location = New System.Drawing.Point(6, 6)
        Me.MatieresLowerSixSciences.Name = "MatieresLowerSixSciences"
        Me.MatieresLowerSixSciences.Size = New System.Drawing.Size(185, 478)
        Me.MatieresLowerSixSciences.TabIndex = 7
        Me.MatieresLowerSixSciences.TabStop = False
        Me.MatieresLowerSixSciences.Text = "Subjects Sciences"
        '
        'MathsLowerSixSciences
        '
        Me.MathsLowerSixSciences.FormattingEnabled = True
        Me.MathsLowerSixSciences.Location = New System.Drawing.Point(0, 25)
        Me.MathsLowerSixSciences.Name = "MathsLowerSixSciences"
        Me.MathsLowerSixSciences.Size = New System.Drawing.Size(179, 27)
        Me.MathsLowerSixSciences.TabIndex = 1
        '
        'T_UpperSix
        '
        Me.T_UpperSix.Controls.Add(Me.MatieresLUpperSixArts)
        Me.T_UpperSix.Controls.Add(Me.MatieresLUpperSixSciences)
        Me.T_UpperSix.Location = New System.Drawing.Point(4, 27)
        Me.T_UpperSix.Name = "T_UpperSix"
        Me.T_UpperSix.Padding = New System.Windows.Forms.Padding(3)
        Me.T_UpperSix.Size = New System.Drawing.Size(847, 577)
        Me.T_UpperSix.TabIndex = 8
        Me.T_UpperSix.Text = "UpperSix"
        Me.T_UpperSix.UseVisualStyleBackColor = True
        '
        'MatieresLUpperSixArts
        '
        Me.MatieresLUpperSixArts.Controls.Add(Me.MathsUpperSixArts)
        Me.MatieresLUpperSixArts.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresLUpperSixArts.Location = New System.Drawing.Point(197, 6)
        Me.MatieresLUpperSixArts.Name = "MatieresLUpperSixArts"
        Me.MatieresLUpperSixArts.Size = New System.Drawing.Size(185, 478)
        Me.MatieresLUpperSixArts.TabIndex = 11
        Me.MatieresLUpperSixArts.TabStop = False
        Me.MatieresLUpperSixArts.Text = "Subjects Arts"
        '
        'MathsUpperSixArts
        '
        Me.MathsUpperSixArts.FormattingEnabled = True
        Me.MathsUpperSixArts.Location = New System.Drawing.Point(0, 25)
        Me.MathsUpperSixArts.Name = "MathsUpperSixArts"
        Me.MathsUpperSixArts.Size = New System.Drawing.Size(179, 27)
        Me.MathsUpperSixArts.TabIndex = 1
        '
        'MatieresLUpperSixSciences
        '
        Me.MatieresLUpperSixSciences.Controls.Add(Me.MathsUpperSixSciences)
        Me.MatieresLUpperSixSciences.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresLUpperSixSciences.Location = New System.Drawing.Point(6, 6)
        Me.MatieresLUpperSixSciences.Name = "MatieresLUpperSixSciences"
        Me.MatieresLUpperSixSciences.Size = New System.Drawing.Size(185, 478)
        Me.MatieresLUpperSixSciences.TabIndex = 10
        Me.MatieresLUpperSixSciences.TabStop = False
        Me.MatieresLUpperSixSciences.Text = "Subjects Sciences"
        '
        'MathsUpperSixSciences
        '
        Me.MathsUpperSixSciences.FormattingEnabled = True
        Me.MathsUpperSixSciences.Location = New System.Drawing.Point(0, 25)
        Me.MathsUpperSixSciences.Name = "MathsUpperSixSciences"
        Me.MathsUpperSixSciences.Size = New System.Drawing.Size(179, 27)
        Me.MathsUpperSixSciences.TabIndex = 1
        '
        'T_Exams
        '
        Me.T_Exams.Controls.Add(Me.MatieresGceOl)
        Me.T_Exams.Controls.Add(Me.MatieresGce)
        Me.T_Exams.Controls.Add(Me.MatieresFslc)
        Me.T_Exams.Location = New System.Drawing.Point(4, 27)
        Me.T_Exams.Name = "T_Exams"
        Me.T_Exams.Padding = New System.Windows.Forms.Padding(3)
        Me.T_Exams.Size = New System.Drawing.Size(847, 577)
        Me.T_Exams.TabIndex = 12
        Me.T_Exams.Text = "Exams"
        Me.T_Exams.UseVisualStyleBackColor = True
        '
        'MatieresGceOl
        '
        Me.MatieresGceOl.Controls.Add(Me.Button56)
        Me.MatieresGceOl.Controls.Add(Me.Button57)
        Me.MatieresGceOl.Controls.Add(Me.Button58)
        Me.MatieresGceOl.Controls.Add(Me.Button59)
        Me.MatieresGceOl.Controls.Add(Me.Button60)
        Me.MatieresGceOl.Controls.Add(Me.Button61)
        Me.MatieresGceOl.Controls.Add(Me.Button62)
        Me.MatieresGceOl.Controls.Add(Me.Button63)
        Me.MatieresGceOl.Controls.Add(Me.Button64)
        Me.MatieresGceOl.Controls.Add(Me.Button65)
        Me.MatieresGceOl.Controls.Add(Me.Button66)
        Me.MatieresGceOl.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresGceOl.Location = New System.Drawing.Point(441, 6)
        Me.MatieresGceOl.Name = "MatieresGceOl"
        Me.MatieresGceOl.Size = New System.Drawing.Size(154, 486)
        Me.MatieresGceOl.TabIndex = 12
        Me.MatieresGceOl.TabStop = False
        Me.MatieresGceOl.Text = "GCE-OL"
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(6, 100)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(139, 30)
        Me.Button56.TabIndex = 0
        Me.Button56.Text = "TIC"
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(6, 64)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(139, 30)
        Me.Button57.TabIndex = 0
        Me.Button57.Text = "Calculs Rapides"
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Location = New System.Drawing.Point(6, 402)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(139, 30)
        Me.Button58.TabIndex = 0
        Me.Button58.Text = "Sport"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Button59
        '
        Me.Button59.Location = New System.Drawing.Point(6, 362)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(139, 30)
        Me.Button59.TabIndex = 0
        Me.Button59.Text = "Sciences"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.Location = New System.Drawing.Point(6, 324)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(139, 30)
        Me.Button60.TabIndex = 0
        Me.Button60.Text = "Géographie"
        Me.Button60.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(6, 287)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(139, 30)
        Me.Button61.TabIndex = 0
        Me.Button61.Text = "Histoire"
        Me.Button61.UseVisualStyleBackColor = True
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(6, 249)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(139, 30)
        Me.Button62.TabIndex = 0
        Me.Button62.Text = "Anglais"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'Button63
        '
        Me.Button63.Location = New System.Drawing.Point(6, 211)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(139, 30)
        Me.Button63.TabIndex = 0
        Me.Button63.Text = "Production d'écrit"
        Me.Button63.UseVisualStyleBackColor = True
        '
        'Button64
        '
        Me.Button64.Location = New System.Drawing.Point(6, 174)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(139, 30)
        Me.Button64.TabIndex = 0
        Me.Button64.Text = "Etude de texte"
        Me.Button64.UseVisualStyleBackColor = True
        '
        'Button65
        '
        Me.Button65.Location = New System.Drawing.Point(6, 137)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(139, 30)
        Me.Button65.TabIndex = 0
        Me.Button65.Text = "Dictée"
        Me.Button65.UseVisualStyleBackColor = True
        '
        'Button66
        '
        Me.Button66.Location = New System.Drawing.Point(6, 29)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(139, 30)
        Me.Button66.TabIndex = 0
        Me.Button66.Text = "Problèmes"
        Me.Button66.UseVisualStyleBackColor = True
        '
        'MatieresGce
        '
        Me.MatieresGce.Controls.Add(Me.Button34)
        Me.MatieresGce.Controls.Add(Me.Button35)
        Me.MatieresGce.Controls.Add(Me.Button36)
        Me.MatieresGce.Controls.Add(Me.Button37)
        Me.MatieresGce.Controls.Add(Me.Button38)
        Me.MatieresGce.Controls.Add(Me.Button39)
        Me.MatieresGce.Controls.Add(Me.Button40)
        Me.MatieresGce.Controls.Add(Me.Button41)
        Me.MatieresGce.Controls.Add(Me.Button42)
        Me.MatieresGce.Controls.Add(Me.Button43)
        Me.MatieresGce.Controls.Add(Me.Button44)
        Me.MatieresGce.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresGce.Location = New System.Drawing.Point(206, 6)
        Me.MatieresGce.Name = "MatieresGce"
        Me.MatieresGce.Size = New System.Drawing.Size(154, 486)
        Me.MatieresGce.TabIndex = 12
        Me.MatieresGce.TabStop = False
        Me.MatieresGce.Text = "GCE"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(6, 100)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(139, 30)
        Me.Button34.TabIndex = 0
        Me.Button34.Text = "TIC"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(6, 64)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(139, 30)
        Me.Button35.TabIndex = 0
        Me.Button35.Text = "Calculs Rapides"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(6, 402)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(139, 30)
        Me.Button36.TabIndex = 0
        Me.Button36.Text = "Sport"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(6, 362)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(139, 30)
        Me.Button37.TabIndex = 0
        Me.Button37.Text = "Sciences"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(6, 324)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(139, 30)
        Me.Button38.TabIndex = 0
        Me.Button38.Text = "Géographie"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(6, 287)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(139, 30)
        Me.Button39.TabIndex = 0
        Me.Button39.Text = "Histoire"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(6, 249)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(139, 30)
        Me.Button40.TabIndex = 0
        Me.Button40.Text = "Anglais"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(6, 211)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(139, 30)
        Me.Button41.TabIndex = 0
        Me.Button41.Text = "Production d'écrit"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(6, 174)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(139, 30)
        Me.Button42.TabIndex = 0
        Me.Button42.Text = "Etude de texte"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(6, 137)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(139, 30)
        Me.Button43.TabIndex = 0
        Me.Button43.Text = "Dictée"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(6, 29)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(139, 30)
        Me.Button44.TabIndex = 0
        Me.Button44.Text = "Problèmes"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'MatieresFslc
        '
        Me.MatieresFslc.Controls.Add(Me.Button45)
        Me.MatieresFslc.Controls.Add(Me.Button46)
        Me.MatieresFslc.Controls.Add(Me.Button47)
        Me.MatieresFslc.Controls.Add(Me.Button48)
        Me.MatieresFslc.Controls.Add(Me.Button49)
        Me.MatieresFslc.Controls.Add(Me.Button50)
        Me.MatieresFslc.Controls.Add(Me.Button51)
        Me.MatieresFslc.Controls.Add(Me.Button52)
        Me.MatieresFslc.Controls.Add(Me.Button53)
        Me.MatieresFslc.Controls.Add(Me.Button54)
        Me.MatieresFslc.Controls.Add(Me.Button55)
        Me.MatieresFslc.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatieresFslc.Location = New System.Drawing.Point(6, 6)
        Me.MatieresFslc.Name = "MatieresFslc"
        Me.MatieresFslc.Size = New System.Drawing.Size(154, 486)
        Me.MatieresFslc.TabIndex = 12
        Me.MatieresFslc.TabStop = False
        Me.MatieresFslc.Text = "FSLC"
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(6, 100)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(139, 30)
        Me.Button45.TabIndex = 0
        Me.Button45.Text = "TIC"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(6, 64)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(139, 30)
        Me.Button46.TabIndex = 0
        Me.Button46.Text = "Calculs Rapides"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(6, 402)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(139, 30)
        Me.Button47.TabIndex = 0
        Me.Button47.Text = "Sport"
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.Location = New System.Drawing.Point(6, 362)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(139, 30)
        Me.Button48.TabIndex = 0
        Me.Button48.Text = "Sciences"
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(6, 324)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(139, 30)
        Me.Button49.TabIndex = 0
        Me.Button49.Text = "Géographie"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(6, 287)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(139, 30)
        Me.Button50.TabIndex = 0
        Me.Button50.Text = "Histoire"
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(6, 249)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(139, 30)
        Me.Button51.TabIndex = 0
        Me.Button51.Text = "Anglais"
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(6, 211)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(139, 30)
        Me.Button52.TabIndex = 0
        Me.Button52.Text = "Production d'écrit"
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(6, 174)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(139, 30)
        Me.Button53.TabIndex = 0
        Me.Button53.Text = "Etude de texte"
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(6, 137)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(139, 30)
        Me.Button54.TabIndex = 0
        Me.Button54.Text = "Dictée"
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.Location = New System.Drawing.Point(6, 29)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(139, 30)
        Me.Button55.TabIndex = 0
        Me.Button55.Text = "Problèmes"
        Me.Button55.UseVisualStyleBackColor = True
        '
        'Services
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 611)
        Me.Controls.Add(Me.TabMatiere)
        Me.MaximumSize = New System.Drawing.Size(895, 650)
        Me.MinimumSize = New System.Drawing.Size(895, 650)
        Me.Name = "Services"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nos produits et Services"
        Me.TabMatiere.ResumeLayout(False)
        Me.Formation.ResumeLayout(False)
        Me.AnglaisPF.ResumeLayout(False)
        Me.MatierePrimaire.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.InfoPF.ResumeLayout(False)
        Me.MatieresPrimary.ResumeLayout(False)
        Me.EcmPF.ResumeLayout(False)
        Me.MatiereC1.ResumeLayout(False)
        Me.MatieresBepc.ResumeLayout(False)
        Me.T_F1F5.ResumeLayout(False)
        Me.MatieresArts.ResumeLayout(False)
        Me.MatieresSciences.ResumeLayout(False)
        Me.MatieresF1F5.ResumeLayout(False)
        Me.T_Cycle2.ResumeLayout(False)
        Me.MatieresC2.ResumeLayout(False)
        Me.T_LowerSix.ResumeLayout(False)
        Me.MatieresLowerSixArts.ResumeLayout(False)
        Me.MatieresLowerSixSciences.ResumeLayout(False)
        Me.T_UpperSix.ResumeLayout(False)
        Me.MatieresLUpperSixArts.ResumeLayout(False)
        Me.MatieresLUpperSixSciences.ResumeLayout(False)
        Me.T_Exams.ResumeLayout(False)
        Me.MatieresGceOl.ResumeLayout(False)
        Me.MatieresGce.ResumeLayout(False)
        Me.MatieresFslc.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Formations As System.Windows.Forms.ComboBox
    Friend WithEvents Informatique As System.Windows.Forms.ComboBox
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents Formation As System.Windows.Forms.TabPage
    Friend WithEvents Info As System.Windows.Forms.ComboBox
    Friend WithEvents FrancaisPF As System.Windows.Forms.TabPage
    Friend WithEvents AnglaisPF As System.Windows.Forms.TabPage
    Friend WithEvents MatierePrimaire As System.Windows.Forms.GroupBox
    Friend WithEvents Maths_Primaire As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents InfoPF As System.Windows.Forms.TabPage
    Friend WithEvents MatieresPrimary As System.Windows.Forms.GroupBox
    Friend WithEvents MathsPrimary As System.Windows.Forms.ComboBox
    Friend WithEvents EcmPF As System.Windows.Forms.TabPage
    Friend WithEvents MatiereC1 As System.Windows.Forms.GroupBox
    Friend WithEvents MathsC1 As System.Windows.Forms.ComboBox
    Friend WithEvents MatieresBepc As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents T_F1F5 As System.Windows.Forms.TabPage
    Friend WithEvents MatieresArts As System.Windows.Forms.GroupBox
    Friend WithEvents MathsF1F5Arts As System.Windows.Forms.ComboBox
    Friend WithEvents MatieresSciences As System.Windows.Forms.GroupBox
    Friend WithEvents MathsF1F5Sciences As System.Windows.Forms.ComboBox
    Friend WithEvents MatieresF1F5 As System.Windows.Forms.GroupBox
    Friend WithEvents MathsF1F5 As System.Windows.Forms.ComboBox
    Friend WithEvents T_Cycle2 As System.Windows.Forms.TabPage
    Friend WithEvents MatieresC2 As System.Windows.Forms.GroupBox
    Friend WithEvents MathsC2 As System.Windows.Forms.ComboBox
    Friend WithEvents T_LowerSix As System.Windows.Forms.TabPage
    Friend WithEvents MatieresLowerSixArts As System.Windows.Forms.GroupBox
    Friend WithEvents MathsLowerSixArts As System.Windows.Forms.ComboBox
    Friend WithEvents MatieresLowerSixSciences As System.Windows.Forms.GroupBox
    Friend WithEvents MathsLowerSixSciences As System.Windows.Forms.ComboBox
    Friend WithEvents T_UpperSix As System.Windows.Forms.TabPage
    Friend WithEvents MatieresLUpperSixArts As System.Windows.Forms.GroupBox
    Friend WithEvents MathsUpperSixArts As System.Windows.Forms.ComboBox
    Friend WithEvents MatieresLUpperSixSciences As System.Windows.Forms.GroupBox
    Friend WithEvents MathsUpperSixSciences As System.Windows.Forms.ComboBox
    Friend WithEvents T_Exams As System.Windows.Forms.TabPage
    Friend WithEvents MatieresGceOl As System.Windows.Forms.GroupBox
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents MatieresGce As System.Windows.Forms.GroupBox
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents MatieresFslc As System.Windows.Forms.GroupBox
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
End Class
