<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BepcMathematique1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BepcMathematique1))
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.Reponse1 = New System.Windows.Forms.PictureBox()
        Me.Question1 = New System.Windows.Forms.PictureBox()
        Me.Question2 = New System.Windows.Forms.PictureBox()
        Me.Reponse2 = New System.Windows.Forms.PictureBox()
        Me.Reponse22 = New System.Windows.Forms.PictureBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.Masquer = New System.Windows.Forms.PictureBox()
        Me.Reponse1333 = New System.Windows.Forms.PictureBox()
        Me.Masquer1 = New System.Windows.Forms.PictureBox()
        Me.Question144 = New System.Windows.Forms.PictureBox()
        Me.Masquer2 = New System.Windows.Forms.PictureBox()
        Me.Masquer3 = New System.Windows.Forms.PictureBox()
        Me.Masquer4 = New System.Windows.Forms.PictureBox()
        Me.Question3 = New System.Windows.Forms.PictureBox()
        Me.Reponse3 = New System.Windows.Forms.PictureBox()
        Me.Reponse33 = New System.Windows.Forms.PictureBox()
        Me.Question4 = New System.Windows.Forms.PictureBox()
        Me.Reponse4 = New System.Windows.Forms.PictureBox()
        Me.Reponse44 = New System.Windows.Forms.PictureBox()
        Me.Question5 = New System.Windows.Forms.PictureBox()
        Me.Reponse5 = New System.Windows.Forms.PictureBox()
        Me.Question6 = New System.Windows.Forms.PictureBox()
        Me.Reponse6 = New System.Windows.Forms.PictureBox()
        Me.Reponse66 = New System.Windows.Forms.PictureBox()
        Me.Question7 = New System.Windows.Forms.PictureBox()
        Me.Reponse7 = New System.Windows.Forms.PictureBox()
        Me.Reponse77 = New System.Windows.Forms.PictureBox()
        Me.Question8 = New System.Windows.Forms.PictureBox()
        Me.Reponse8 = New System.Windows.Forms.PictureBox()
        Me.Reponse88 = New System.Windows.Forms.PictureBox()
        Me.Question9 = New System.Windows.Forms.PictureBox()
        Me.Reponse9 = New System.Windows.Forms.PictureBox()
        Me.Reponse55 = New System.Windows.Forms.PictureBox()
        Me.Question10 = New System.Windows.Forms.PictureBox()
        Me.Reponse10 = New System.Windows.Forms.PictureBox()
        Me.Reponse100 = New System.Windows.Forms.PictureBox()
        Me.Question11 = New System.Windows.Forms.PictureBox()
        Me.Reponse11 = New System.Windows.Forms.PictureBox()
        Me.Reponse111 = New System.Windows.Forms.PictureBox()
        Me.Question12 = New System.Windows.Forms.PictureBox()
        Me.Reponse12 = New System.Windows.Forms.PictureBox()
        Me.Reponse122 = New System.Windows.Forms.PictureBox()
        Me.Question13 = New System.Windows.Forms.PictureBox()
        Me.Reponse13 = New System.Windows.Forms.PictureBox()
        Me.Reponse133 = New System.Windows.Forms.PictureBox()
        Me.Question14 = New System.Windows.Forms.PictureBox()
        Me.Reponse14 = New System.Windows.Forms.PictureBox()
        Me.Question15 = New System.Windows.Forms.PictureBox()
        Me.Reponse15 = New System.Windows.Forms.PictureBox()
        Me.Reponse155 = New System.Windows.Forms.PictureBox()
        Me.Reponse1555 = New System.Windows.Forms.PictureBox()
        Me.Reponse15555 = New System.Windows.Forms.PictureBox()
        Me.Reponse155555 = New System.Windows.Forms.PictureBox()
        Me.Masquer5 = New System.Windows.Forms.PictureBox()
        Me.Question16 = New System.Windows.Forms.PictureBox()
        Me.Reponse16 = New System.Windows.Forms.PictureBox()
        Me.Question17 = New System.Windows.Forms.PictureBox()
        Me.Reponse17 = New System.Windows.Forms.PictureBox()
        Me.Reponse177 = New System.Windows.Forms.PictureBox()
        Me.Question18 = New System.Windows.Forms.PictureBox()
        Me.Reponse18 = New System.Windows.Forms.PictureBox()
        Me.Question19 = New System.Windows.Forms.PictureBox()
        Me.Reponse19 = New System.Windows.Forms.PictureBox()
        Me.Question20 = New System.Windows.Forms.PictureBox()
        Me.Reponse20 = New System.Windows.Forms.PictureBox()
        Me.Reponse200 = New System.Windows.Forms.PictureBox()
        Me.Question21 = New System.Windows.Forms.PictureBox()
        Me.Reponse21 = New System.Windows.Forms.PictureBox()
        Me.Question22 = New System.Windows.Forms.PictureBox()
        Me.Question222 = New System.Windows.Forms.PictureBox()
        Me.Reponse22A = New System.Windows.Forms.PictureBox()
        Me.Reponse222A = New System.Windows.Forms.PictureBox()
        Me.Reponse2222A = New System.Windows.Forms.PictureBox()
        Me.Question23 = New System.Windows.Forms.PictureBox()
        Me.Reponse23 = New System.Windows.Forms.PictureBox()
        Me.Reponse233 = New System.Windows.Forms.PictureBox()
        Me.Question24 = New System.Windows.Forms.PictureBox()
        Me.Reponse24 = New System.Windows.Forms.PictureBox()
        Me.Question25 = New System.Windows.Forms.PictureBox()
        Me.Reponse25 = New System.Windows.Forms.PictureBox()
        Me.Question26 = New System.Windows.Forms.PictureBox()
        Me.Question266 = New System.Windows.Forms.PictureBox()
        Me.Question2666 = New System.Windows.Forms.PictureBox()
        Me.Reponse26 = New System.Windows.Forms.PictureBox()
        Me.Reponse266 = New System.Windows.Forms.PictureBox()
        Me.Question211 = New System.Windows.Forms.PictureBox()
        Me.Question188 = New System.Windows.Forms.PictureBox()
        Me.Reponse222 = New System.Windows.Forms.PictureBox()
        Me.Reponse188 = New System.Windows.Forms.PictureBox()
        Me.Reponse1888 = New System.Windows.Forms.PictureBox()
        Me.Reponse211 = New System.Windows.Forms.PictureBox()
        CType(Me.Reponse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse1333, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question144, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse122, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse133, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse155, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse1555, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse15555, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse155555, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse177, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse200, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question222, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse22A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse222A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse2222A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse233, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question266, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question2666, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse266, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question211, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question188, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse222, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse188, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse1888, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse211, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(157, 478)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(134, 30)
        Me.BtnSuivant.TabIndex = 6
        Me.BtnSuivant.Text = "Commencer"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(308, 485)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 1
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(379, 478)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 30)
        Me.BtnReponse.TabIndex = 17
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'Reponse1
        '
        Me.Reponse1.Image = CType(resources.GetObject("Reponse1.Image"), System.Drawing.Image)
        Me.Reponse1.Location = New System.Drawing.Point(8, 246)
        Me.Reponse1.Name = "Reponse1"
        Me.Reponse1.Size = New System.Drawing.Size(320, 226)
        Me.Reponse1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse1.TabIndex = 19
        Me.Reponse1.TabStop = False
        '
        'Question1
        '
        Me.Question1.Image = CType(resources.GetObject("Question1.Image"), System.Drawing.Image)
        Me.Question1.Location = New System.Drawing.Point(10, 12)
        Me.Question1.Name = "Question1"
        Me.Question1.Size = New System.Drawing.Size(317, 229)
        Me.Question1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question1.TabIndex = 19
        Me.Question1.TabStop = False
        '
        'Question2
        '
        Me.Question2.Image = CType(resources.GetObject("Question2.Image"), System.Drawing.Image)
        Me.Question2.Location = New System.Drawing.Point(8, 12)
        Me.Question2.Name = "Question2"
        Me.Question2.Size = New System.Drawing.Size(319, 229)
        Me.Question2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question2.TabIndex = 19
        Me.Question2.TabStop = False
        '
        'Reponse2
        '
        Me.Reponse2.Image = CType(resources.GetObject("Reponse2.Image"), System.Drawing.Image)
        Me.Reponse2.Location = New System.Drawing.Point(8, 246)
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(320, 226)
        Me.Reponse2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse2.TabIndex = 19
        Me.Reponse2.TabStop = False
        '
        'Reponse22
        '
        Me.Reponse22.Image = CType(resources.GetObject("Reponse22.Image"), System.Drawing.Image)
        Me.Reponse22.Location = New System.Drawing.Point(331, 246)
        Me.Reponse22.Name = "Reponse22"
        Me.Reponse22.Size = New System.Drawing.Size(320, 228)
        Me.Reponse22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse22.TabIndex = 19
        Me.Reponse22.TabStop = False
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(522, 480)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 27
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'Masquer
        '
        Me.Masquer.Location = New System.Drawing.Point(8, 7)
        Me.Masquer.Name = "Masquer"
        Me.Masquer.Size = New System.Drawing.Size(967, 472)
        Me.Masquer.TabIndex = 28
        Me.Masquer.TabStop = False
        '
        'Reponse1333
        '
        Me.Reponse1333.Image = CType(resources.GetObject("Reponse1333.Image"), System.Drawing.Image)
        Me.Reponse1333.Location = New System.Drawing.Point(652, 246)
        Me.Reponse1333.Name = "Reponse1333"
        Me.Reponse1333.Size = New System.Drawing.Size(320, 228)
        Me.Reponse1333.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse1333.TabIndex = 19
        Me.Reponse1333.TabStop = False
        '
        'Masquer1
        '
        Me.Masquer1.Location = New System.Drawing.Point(331, 12)
        Me.Masquer1.Name = "Masquer1"
        Me.Masquer1.Size = New System.Drawing.Size(320, 228)
        Me.Masquer1.TabIndex = 28
        Me.Masquer1.TabStop = False
        '
        'Question144
        '
        Me.Question144.Image = CType(resources.GetObject("Question144.Image"), System.Drawing.Image)
        Me.Question144.Location = New System.Drawing.Point(331, 12)
        Me.Question144.Name = "Question144"
        Me.Question144.Size = New System.Drawing.Size(320, 228)
        Me.Question144.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question144.TabIndex = 19
        Me.Question144.TabStop = False
        '
        'Masquer2
        '
        Me.Masquer2.Location = New System.Drawing.Point(329, 244)
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.Size = New System.Drawing.Size(325, 230)
        Me.Masquer2.TabIndex = 28
        Me.Masquer2.TabStop = False
        '
        'Masquer3
        '
        Me.Masquer3.Location = New System.Drawing.Point(652, 246)
        Me.Masquer3.Name = "Masquer3"
        Me.Masquer3.Size = New System.Drawing.Size(320, 228)
        Me.Masquer3.TabIndex = 28
        Me.Masquer3.TabStop = False
        '
        'Masquer4
        '
        Me.Masquer4.Location = New System.Drawing.Point(8, 246)
        Me.Masquer4.Name = "Masquer4"
        Me.Masquer4.Size = New System.Drawing.Size(320, 226)
        Me.Masquer4.TabIndex = 28
        Me.Masquer4.TabStop = False
        '
        'Question3
        '
        Me.Question3.Image = CType(resources.GetObject("Question3.Image"), System.Drawing.Image)
        Me.Question3.Location = New System.Drawing.Point(10, 12)
        Me.Question3.Name = "Question3"
        Me.Question3.Size = New System.Drawing.Size(317, 229)
        Me.Question3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question3.TabIndex = 19
        Me.Question3.TabStop = False
        '
        'Reponse3
        '
        Me.Reponse3.Image = CType(resources.GetObject("Reponse3.Image"), System.Drawing.Image)
        Me.Reponse3.Location = New System.Drawing.Point(8, 244)
        Me.Reponse3.Name = "Reponse3"
        Me.Reponse3.Size = New System.Drawing.Size(320, 228)
        Me.Reponse3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse3.TabIndex = 19
        Me.Reponse3.TabStop = False
        '
        'Reponse33
        '
        Me.Reponse33.Image = CType(resources.GetObject("Reponse33.Image"), System.Drawing.Image)
        Me.Reponse33.Location = New System.Drawing.Point(331, 246)
        Me.Reponse33.Name = "Reponse33"
        Me.Reponse33.Size = New System.Drawing.Size(320, 228)
        Me.Reponse33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse33.TabIndex = 19
        Me.Reponse33.TabStop = False
        '
        'Question4
        '
        Me.Question4.Image = CType(resources.GetObject("Question4.Image"), System.Drawing.Image)
        Me.Question4.Location = New System.Drawing.Point(10, 12)
        Me.Question4.Name = "Question4"
        Me.Question4.Size = New System.Drawing.Size(317, 229)
        Me.Question4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question4.TabIndex = 19
        Me.Question4.TabStop = False
        '
        'Reponse4
        '
        Me.Reponse4.Image = CType(resources.GetObject("Reponse4.Image"), System.Drawing.Image)
        Me.Reponse4.Location = New System.Drawing.Point(8, 244)
        Me.Reponse4.Name = "Reponse4"
        Me.Reponse4.Size = New System.Drawing.Size(320, 228)
        Me.Reponse4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse4.TabIndex = 19
        Me.Reponse4.TabStop = False
        '
        'Reponse44
        '
        Me.Reponse44.Image = CType(resources.GetObject("Reponse44.Image"), System.Drawing.Image)
        Me.Reponse44.Location = New System.Drawing.Point(331, 246)
        Me.Reponse44.Name = "Reponse44"
        Me.Reponse44.Size = New System.Drawing.Size(320, 228)
        Me.Reponse44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse44.TabIndex = 19
        Me.Reponse44.TabStop = False
        '
        'Question5
        '
        Me.Question5.Image = CType(resources.GetObject("Question5.Image"), System.Drawing.Image)
        Me.Question5.Location = New System.Drawing.Point(10, 12)
        Me.Question5.Name = "Question5"
        Me.Question5.Size = New System.Drawing.Size(317, 229)
        Me.Question5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question5.TabIndex = 19
        Me.Question5.TabStop = False
        '
        'Reponse5
        '
        Me.Reponse5.Image = CType(resources.GetObject("Reponse5.Image"), System.Drawing.Image)
        Me.Reponse5.Location = New System.Drawing.Point(8, 244)
        Me.Reponse5.Name = "Reponse5"
        Me.Reponse5.Size = New System.Drawing.Size(320, 228)
        Me.Reponse5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse5.TabIndex = 19
        Me.Reponse5.TabStop = False
        '
        'Question6
        '
        Me.Question6.Image = CType(resources.GetObject("Question6.Image"), System.Drawing.Image)
        Me.Question6.Location = New System.Drawing.Point(8, 12)
        Me.Question6.Name = "Question6"
        Me.Question6.Size = New System.Drawing.Size(317, 229)
        Me.Question6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question6.TabIndex = 19
        Me.Question6.TabStop = False
        '
        'Reponse6
        '
        Me.Reponse6.Image = CType(resources.GetObject("Reponse6.Image"), System.Drawing.Image)
        Me.Reponse6.Location = New System.Drawing.Point(8, 244)
        Me.Reponse6.Name = "Reponse6"
        Me.Reponse6.Size = New System.Drawing.Size(320, 228)
        Me.Reponse6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse6.TabIndex = 19
        Me.Reponse6.TabStop = False
        '
        'Reponse66
        '
        Me.Reponse66.Image = CType(resources.GetObject("Reponse66.Image"), System.Drawing.Image)
        Me.Reponse66.Location = New System.Drawing.Point(331, 244)
        Me.Reponse66.Name = "Reponse66"
        Me.Reponse66.Size = New System.Drawing.Size(320, 228)
        Me.Reponse66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse66.TabIndex = 19
        Me.Reponse66.TabStop = False
        '
        'Question7
        '
        Me.Question7.Image = CType(resources.GetObject("Question7.Image"), System.Drawing.Image)
        Me.Question7.Location = New System.Drawing.Point(8, 12)
        Me.Question7.Name = "Question7"
        Me.Question7.Size = New System.Drawing.Size(317, 229)
        Me.Question7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question7.TabIndex = 19
        Me.Question7.TabStop = False
        '
        'Reponse7
        '
        Me.Reponse7.Image = CType(resources.GetObject("Reponse7.Image"), System.Drawing.Image)
        Me.Reponse7.Location = New System.Drawing.Point(8, 246)
        Me.Reponse7.Name = "Reponse7"
        Me.Reponse7.Size = New System.Drawing.Size(320, 226)
        Me.Reponse7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse7.TabIndex = 19
        Me.Reponse7.TabStop = False
        '
        'Reponse77
        '
        Me.Reponse77.Image = CType(resources.GetObject("Reponse77.Image"), System.Drawing.Image)
        Me.Reponse77.Location = New System.Drawing.Point(331, 244)
        Me.Reponse77.Name = "Reponse77"
        Me.Reponse77.Size = New System.Drawing.Size(320, 228)
        Me.Reponse77.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse77.TabIndex = 19
        Me.Reponse77.TabStop = False
        '
        'Question8
        '
        Me.Question8.Image = CType(resources.GetObject("Question8.Image"), System.Drawing.Image)
        Me.Question8.Location = New System.Drawing.Point(8, 12)
        Me.Question8.Name = "Question8"
        Me.Question8.Size = New System.Drawing.Size(317, 229)
        Me.Question8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question8.TabIndex = 19
        Me.Question8.TabStop = False
        '
        'Reponse8
        '
        Me.Reponse8.Image = CType(resources.GetObject("Reponse8.Image"), System.Drawing.Image)
        Me.Reponse8.Location = New System.Drawing.Point(8, 244)
        Me.Reponse8.Name = "Reponse8"
        Me.Reponse8.Size = New System.Drawing.Size(320, 228)
        Me.Reponse8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse8.TabIndex = 19
        Me.Reponse8.TabStop = False
        '
        'Reponse88
        '
        Me.Reponse88.Image = CType(resources.GetObject("Reponse88.Image"), System.Drawing.Image)
        Me.Reponse88.Location = New System.Drawing.Point(331, 244)
        Me.Reponse88.Name = "Reponse88"
        Me.Reponse88.Size = New System.Drawing.Size(320, 228)
        Me.Reponse88.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse88.TabIndex = 19
        Me.Reponse88.TabStop = False
        '
        'Question9
        '
        Me.Question9.Image = CType(resources.GetObject("Question9.Image"), System.Drawing.Image)
        Me.Question9.Location = New System.Drawing.Point(8, 12)
        Me.Question9.Name = "Question9"
        Me.Question9.Size = New System.Drawing.Size(317, 229)
        Me.Question9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question9.TabIndex = 19
        Me.Question9.TabStop = False
        '
        'Reponse9
        '
        Me.Reponse9.Image = CType(resources.GetObject("Reponse9.Image"), System.Drawing.Image)
        Me.Reponse9.Location = New System.Drawing.Point(8, 244)
        Me.Reponse9.Name = "Reponse9"
        Me.Reponse9.Size = New System.Drawing.Size(320, 228)
        Me.Reponse9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse9.TabIndex = 19
        Me.Reponse9.TabStop = False
        '
        'Reponse55
        '
        Me.Reponse55.Image = CType(resources.GetObject("Reponse55.Image"), System.Drawing.Image)
        Me.Reponse55.Location = New System.Drawing.Point(334, 246)
        Me.Reponse55.Name = "Reponse55"
        Me.Reponse55.Size = New System.Drawing.Size(320, 228)
        Me.Reponse55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse55.TabIndex = 19
        Me.Reponse55.TabStop = False
        '
        'Question10
        '
        Me.Question10.Image = CType(resources.GetObject("Question10.Image"), System.Drawing.Image)
        Me.Question10.Location = New System.Drawing.Point(8, 12)
        Me.Question10.Name = "Question10"
        Me.Question10.Size = New System.Drawing.Size(317, 229)
        Me.Question10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question10.TabIndex = 19
        Me.Question10.TabStop = False
        '
        'Reponse10
        '
        Me.Reponse10.Image = CType(resources.GetObject("Reponse10.Image"), System.Drawing.Image)
        Me.Reponse10.Location = New System.Drawing.Point(8, 244)
        Me.Reponse10.Name = "Reponse10"
        Me.Reponse10.Size = New System.Drawing.Size(320, 228)
        Me.Reponse10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse10.TabIndex = 19
        Me.Reponse10.TabStop = False
        '
        'Reponse100
        '
        Me.Reponse100.Image = CType(resources.GetObject("Reponse100.Image"), System.Drawing.Image)
        Me.Reponse100.Location = New System.Drawing.Point(331, 244)
        Me.Reponse100.Name = "Reponse100"
        Me.Reponse100.Size = New System.Drawing.Size(320, 228)
        Me.Reponse100.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse100.TabIndex = 19
        Me.Reponse100.TabStop = False
        '
        'Question11
        '
        Me.Question11.Image = CType(resources.GetObject("Question11.Image"), System.Drawing.Image)
        Me.Question11.Location = New System.Drawing.Point(8, 12)
        Me.Question11.Name = "Question11"
        Me.Question11.Size = New System.Drawing.Size(317, 229)
        Me.Question11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question11.TabIndex = 19
        Me.Question11.TabStop = False
        '
        'Reponse11
        '
        Me.Reponse11.Image = CType(resources.GetObject("Reponse11.Image"), System.Drawing.Image)
        Me.Reponse11.Location = New System.Drawing.Point(8, 244)
        Me.Reponse11.Name = "Reponse11"
        Me.Reponse11.Size = New System.Drawing.Size(320, 228)
        Me.Reponse11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse11.TabIndex = 19
        Me.Reponse11.TabStop = False
        '
        'Reponse111
        '
        Me.Reponse111.Image = CType(resources.GetObject("Reponse111.Image"), System.Drawing.Image)
        Me.Reponse111.Location = New System.Drawing.Point(331, 244)
        Me.Reponse111.Name = "Reponse111"
        Me.Reponse111.Size = New System.Drawing.Size(320, 228)
        Me.Reponse111.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse111.TabIndex = 19
        Me.Reponse111.TabStop = False
        '
        'Question12
        '
        Me.Question12.Image = CType(resources.GetObject("Question12.Image"), System.Drawing.Image)
        Me.Question12.Location = New System.Drawing.Point(8, 12)
        Me.Question12.Name = "Question12"
        Me.Question12.Size = New System.Drawing.Size(317, 229)
        Me.Question12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question12.TabIndex = 19
        Me.Question12.TabStop = False
        '
        'Reponse12
        '
        Me.Reponse12.Image = CType(resources.GetObject("Reponse12.Image"), System.Drawing.Image)
        Me.Reponse12.Location = New System.Drawing.Point(8, 244)
        Me.Reponse12.Name = "Reponse12"
        Me.Reponse12.Size = New System.Drawing.Size(320, 228)
        Me.Reponse12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse12.TabIndex = 19
        Me.Reponse12.TabStop = False
        '
        'Reponse122
        '
        Me.Reponse122.Image = CType(resources.GetObject("Reponse122.Image"), System.Drawing.Image)
        Me.Reponse122.Location = New System.Drawing.Point(331, 244)
        Me.Reponse122.Name = "Reponse122"
        Me.Reponse122.Size = New System.Drawing.Size(320, 228)
        Me.Reponse122.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse122.TabIndex = 19
        Me.Reponse122.TabStop = False
        '
        'Question13
        '
        Me.Question13.Image = CType(resources.GetObject("Question13.Image"), System.Drawing.Image)
        Me.Question13.Location = New System.Drawing.Point(8, 12)
        Me.Question13.Name = "Question13"
        Me.Question13.Size = New System.Drawing.Size(317, 229)
        Me.Question13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question13.TabIndex = 19
        Me.Question13.TabStop = False
        '
        'Reponse13
        '
        Me.Reponse13.Image = CType(resources.GetObject("Reponse13.Image"), System.Drawing.Image)
        Me.Reponse13.Location = New System.Drawing.Point(8, 244)
        Me.Reponse13.Name = "Reponse13"
        Me.Reponse13.Size = New System.Drawing.Size(320, 228)
        Me.Reponse13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse13.TabIndex = 19
        Me.Reponse13.TabStop = False
        '
        'Reponse133
        '
        Me.Reponse133.Image = CType(resources.GetObject("Reponse133.Image"), System.Drawing.Image)
        Me.Reponse133.Location = New System.Drawing.Point(331, 244)
        Me.Reponse133.Name = "Reponse133"
        Me.Reponse133.Size = New System.Drawing.Size(320, 228)
        Me.Reponse133.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse133.TabIndex = 19
        Me.Reponse133.TabStop = False
        '
        'Question14
        '
        Me.Question14.Image = CType(resources.GetObject("Question14.Image"), System.Drawing.Image)
        Me.Question14.Location = New System.Drawing.Point(8, 12)
        Me.Question14.Name = "Question14"
        Me.Question14.Size = New System.Drawing.Size(317, 229)
        Me.Question14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question14.TabIndex = 19
        Me.Question14.TabStop = False
        '
        'Reponse14
        '
        Me.Reponse14.Image = CType(resources.GetObject("Reponse14.Image"), System.Drawing.Image)
        Me.Reponse14.Location = New System.Drawing.Point(8, 244)
        Me.Reponse14.Name = "Reponse14"
        Me.Reponse14.Size = New System.Drawing.Size(320, 228)
        Me.Reponse14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse14.TabIndex = 19
        Me.Reponse14.TabStop = False
        '
        'Question15
        '
        Me.Question15.Image = CType(resources.GetObject("Question15.Image"), System.Drawing.Image)
        Me.Question15.Location = New System.Drawing.Point(8, 12)
        Me.Question15.Name = "Question15"
        Me.Question15.Size = New System.Drawing.Size(317, 229)
        Me.Question15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question15.TabIndex = 19
        Me.Question15.TabStop = False
        '
        'Reponse15
        '
        Me.Reponse15.Image = CType(resources.GetObject("Reponse15.Image"), System.Drawing.Image)
        Me.Reponse15.Location = New System.Drawing.Point(331, 13)
        Me.Reponse15.Name = "Reponse15"
        Me.Reponse15.Size = New System.Drawing.Size(320, 228)
        Me.Reponse15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse15.TabIndex = 19
        Me.Reponse15.TabStop = False
        '
        'Reponse155
        '
        Me.Reponse155.Image = CType(resources.GetObject("Reponse155.Image"), System.Drawing.Image)
        Me.Reponse155.Location = New System.Drawing.Point(652, 13)
        Me.Reponse155.Name = "Reponse155"
        Me.Reponse155.Size = New System.Drawing.Size(320, 228)
        Me.Reponse155.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse155.TabIndex = 19
        Me.Reponse155.TabStop = False
        '
        'Reponse1555
        '
        Me.Reponse1555.Image = CType(resources.GetObject("Reponse1555.Image"), System.Drawing.Image)
        Me.Reponse1555.Location = New System.Drawing.Point(10, 244)
        Me.Reponse1555.Name = "Reponse1555"
        Me.Reponse1555.Size = New System.Drawing.Size(320, 228)
        Me.Reponse1555.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse1555.TabIndex = 19
        Me.Reponse1555.TabStop = False
        '
        'Reponse15555
        '
        Me.Reponse15555.Image = CType(resources.GetObject("Reponse15555.Image"), System.Drawing.Image)
        Me.Reponse15555.Location = New System.Drawing.Point(331, 244)
        Me.Reponse15555.Name = "Reponse15555"
        Me.Reponse15555.Size = New System.Drawing.Size(320, 228)
        Me.Reponse15555.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse15555.TabIndex = 19
        Me.Reponse15555.TabStop = False
        '
        'Reponse155555
        '
        Me.Reponse155555.Image = CType(resources.GetObject("Reponse155555.Image"), System.Drawing.Image)
        Me.Reponse155555.Location = New System.Drawing.Point(652, 244)
        Me.Reponse155555.Name = "Reponse155555"
        Me.Reponse155555.Size = New System.Drawing.Size(320, 228)
        Me.Reponse155555.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse155555.TabIndex = 19
        Me.Reponse155555.TabStop = False
        '
        'Masquer5
        '
        Me.Masquer5.Location = New System.Drawing.Point(655, 15)
        Me.Masquer5.Name = "Masquer5"
        Me.Masquer5.Size = New System.Drawing.Size(320, 228)
        Me.Masquer5.TabIndex = 28
        Me.Masquer5.TabStop = False
        '
        'Question16
        '
        Me.Question16.Image = CType(resources.GetObject("Question16.Image"), System.Drawing.Image)
        Me.Question16.Location = New System.Drawing.Point(8, 13)
        Me.Question16.Name = "Question16"
        Me.Question16.Size = New System.Drawing.Size(317, 229)
        Me.Question16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question16.TabIndex = 19
        Me.Question16.TabStop = False
        '
        'Reponse16
        '
        Me.Reponse16.Image = CType(resources.GetObject("Reponse16.Image"), System.Drawing.Image)
        Me.Reponse16.Location = New System.Drawing.Point(10, 244)
        Me.Reponse16.Name = "Reponse16"
        Me.Reponse16.Size = New System.Drawing.Size(320, 228)
        Me.Reponse16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse16.TabIndex = 19
        Me.Reponse16.TabStop = False
        '
        'Question17
        '
        Me.Question17.Image = CType(resources.GetObject("Question17.Image"), System.Drawing.Image)
        Me.Question17.Location = New System.Drawing.Point(8, 12)
        Me.Question17.Name = "Question17"
        Me.Question17.Size = New System.Drawing.Size(317, 229)
        Me.Question17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question17.TabIndex = 19
        Me.Question17.TabStop = False
        '
        'Reponse17
        '
        Me.Reponse17.Image = CType(resources.GetObject("Reponse17.Image"), System.Drawing.Image)
        Me.Reponse17.Location = New System.Drawing.Point(8, 244)
        Me.Reponse17.Name = "Reponse17"
        Me.Reponse17.Size = New System.Drawing.Size(320, 228)
        Me.Reponse17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse17.TabIndex = 19
        Me.Reponse17.TabStop = False
        '
        'Reponse177
        '
        Me.Reponse177.Image = CType(resources.GetObject("Reponse177.Image"), System.Drawing.Image)
        Me.Reponse177.Location = New System.Drawing.Point(331, 244)
        Me.Reponse177.Name = "Reponse177"
        Me.Reponse177.Size = New System.Drawing.Size(320, 228)
        Me.Reponse177.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse177.TabIndex = 19
        Me.Reponse177.TabStop = False
        '
        'Question18
        '
        Me.Question18.Image = CType(resources.GetObject("Question18.Image"), System.Drawing.Image)
        Me.Question18.Location = New System.Drawing.Point(8, 13)
        Me.Question18.Name = "Question18"
        Me.Question18.Size = New System.Drawing.Size(317, 229)
        Me.Question18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question18.TabIndex = 19
        Me.Question18.TabStop = False
        '
        'Reponse18
        '
        Me.Reponse18.Image = CType(resources.GetObject("Reponse18.Image"), System.Drawing.Image)
        Me.Reponse18.Location = New System.Drawing.Point(8, 244)
        Me.Reponse18.Name = "Reponse18"
        Me.Reponse18.Size = New System.Drawing.Size(320, 228)
        Me.Reponse18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse18.TabIndex = 19
        Me.Reponse18.TabStop = False
        '
        'Question19
        '
        Me.Question19.Image = CType(resources.GetObject("Question19.Image"), System.Drawing.Image)
        Me.Question19.Location = New System.Drawing.Point(8, 12)
        Me.Question19.Name = "Question19"
        Me.Question19.Size = New System.Drawing.Size(317, 229)
        Me.Question19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question19.TabIndex = 19
        Me.Question19.TabStop = False
        '
        'Reponse19
        '
        Me.Reponse19.Image = CType(resources.GetObject("Reponse19.Image"), System.Drawing.Image)
        Me.Reponse19.Location = New System.Drawing.Point(8, 244)
        Me.Reponse19.Name = "Reponse19"
        Me.Reponse19.Size = New System.Drawing.Size(320, 228)
        Me.Reponse19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse19.TabIndex = 19
        Me.Reponse19.TabStop = False
        '
        'Question20
        '
        Me.Question20.Image = CType(resources.GetObject("Question20.Image"), System.Drawing.Image)
        Me.Question20.Location = New System.Drawing.Point(8, 13)
        Me.Question20.Name = "Question20"
        Me.Question20.Size = New System.Drawing.Size(317, 229)
        Me.Question20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question20.TabIndex = 19
        Me.Question20.TabStop = False
        '
        'Reponse20
        '
        Me.Reponse20.Image = CType(resources.GetObject("Reponse20.Image"), System.Drawing.Image)
        Me.Reponse20.Location = New System.Drawing.Point(8, 244)
        Me.Reponse20.Name = "Reponse20"
        Me.Reponse20.Size = New System.Drawing.Size(320, 228)
        Me.Reponse20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse20.TabIndex = 19
        Me.Reponse20.TabStop = False
        '
        'Reponse200
        '
        Me.Reponse200.Image = CType(resources.GetObject("Reponse200.Image"), System.Drawing.Image)
        Me.Reponse200.Location = New System.Drawing.Point(331, 244)
        Me.Reponse200.Name = "Reponse200"
        Me.Reponse200.Size = New System.Drawing.Size(320, 228)
        Me.Reponse200.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse200.TabIndex = 19
        Me.Reponse200.TabStop = False
        '
        'Question21
        '
        Me.Question21.Image = CType(resources.GetObject("Question21.Image"), System.Drawing.Image)
        Me.Question21.Location = New System.Drawing.Point(8, 13)
        Me.Question21.Name = "Question21"
        Me.Question21.Size = New System.Drawing.Size(317, 229)
        Me.Question21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question21.TabIndex = 19
        Me.Question21.TabStop = False
        '
        'Reponse21
        '
        Me.Reponse21.Image = CType(resources.GetObject("Reponse21.Image"), System.Drawing.Image)
        Me.Reponse21.Location = New System.Drawing.Point(10, 244)
        Me.Reponse21.Name = "Reponse21"
        Me.Reponse21.Size = New System.Drawing.Size(320, 228)
        Me.Reponse21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse21.TabIndex = 19
        Me.Reponse21.TabStop = False
        '
        'Question22
        '
        Me.Question22.Image = CType(resources.GetObject("Question22.Image"), System.Drawing.Image)
        Me.Question22.Location = New System.Drawing.Point(8, 13)
        Me.Question22.Name = "Question22"
        Me.Question22.Size = New System.Drawing.Size(317, 229)
        Me.Question22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question22.TabIndex = 19
        Me.Question22.TabStop = False
        '
        'Question222
        '
        Me.Question222.Image = CType(resources.GetObject("Question222.Image"), System.Drawing.Image)
        Me.Question222.Location = New System.Drawing.Point(331, 13)
        Me.Question222.Name = "Question222"
        Me.Question222.Size = New System.Drawing.Size(320, 228)
        Me.Question222.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question222.TabIndex = 19
        Me.Question222.TabStop = False
        '
        'Reponse22A
        '
        Me.Reponse22A.Image = CType(resources.GetObject("Reponse22A.Image"), System.Drawing.Image)
        Me.Reponse22A.Location = New System.Drawing.Point(9, 244)
        Me.Reponse22A.Name = "Reponse22A"
        Me.Reponse22A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse22A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse22A.TabIndex = 19
        Me.Reponse22A.TabStop = False
        '
        'Reponse222A
        '
        Me.Reponse222A.Image = CType(resources.GetObject("Reponse222A.Image"), System.Drawing.Image)
        Me.Reponse222A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse222A.Name = "Reponse222A"
        Me.Reponse222A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse222A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse222A.TabIndex = 19
        Me.Reponse222A.TabStop = False
        '
        'Reponse2222A
        '
        Me.Reponse2222A.Image = CType(resources.GetObject("Reponse2222A.Image"), System.Drawing.Image)
        Me.Reponse2222A.Location = New System.Drawing.Point(652, 246)
        Me.Reponse2222A.Name = "Reponse2222A"
        Me.Reponse2222A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse2222A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse2222A.TabIndex = 19
        Me.Reponse2222A.TabStop = False
        '
        'Question23
        '
        Me.Question23.Image = CType(resources.GetObject("Question23.Image"), System.Drawing.Image)
        Me.Question23.Location = New System.Drawing.Point(8, 13)
        Me.Question23.Name = "Question23"
        Me.Question23.Size = New System.Drawing.Size(317, 229)
        Me.Question23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question23.TabIndex = 19
        Me.Question23.TabStop = False
        '
        'Reponse23
        '
        Me.Reponse23.Image = CType(resources.GetObject("Reponse23.Image"), System.Drawing.Image)
        Me.Reponse23.Location = New System.Drawing.Point(8, 244)
        Me.Reponse23.Name = "Reponse23"
        Me.Reponse23.Size = New System.Drawing.Size(320, 228)
        Me.Reponse23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse23.TabIndex = 19
        Me.Reponse23.TabStop = False
        '
        'Reponse233
        '
        Me.Reponse233.Image = CType(resources.GetObject("Reponse233.Image"), System.Drawing.Image)
        Me.Reponse233.Location = New System.Drawing.Point(331, 244)
        Me.Reponse233.Name = "Reponse233"
        Me.Reponse233.Size = New System.Drawing.Size(320, 228)
        Me.Reponse233.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse233.TabIndex = 19
        Me.Reponse233.TabStop = False
        '
        'Question24
        '
        Me.Question24.Image = CType(resources.GetObject("Question24.Image"), System.Drawing.Image)
        Me.Question24.Location = New System.Drawing.Point(8, 13)
        Me.Question24.Name = "Question24"
        Me.Question24.Size = New System.Drawing.Size(317, 229)
        Me.Question24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question24.TabIndex = 19
        Me.Question24.TabStop = False
        '
        'Reponse24
        '
        Me.Reponse24.Image = CType(resources.GetObject("Reponse24.Image"), System.Drawing.Image)
        Me.Reponse24.Location = New System.Drawing.Point(8, 244)
        Me.Reponse24.Name = "Reponse24"
        Me.Reponse24.Size = New System.Drawing.Size(320, 228)
        Me.Reponse24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse24.TabIndex = 19
        Me.Reponse24.TabStop = False
        '
        'Question25
        '
        Me.Question25.Image = CType(resources.GetObject("Question25.Image"), System.Drawing.Image)
        Me.Question25.Location = New System.Drawing.Point(8, 12)
        Me.Question25.Name = "Question25"
        Me.Question25.Size = New System.Drawing.Size(317, 229)
        Me.Question25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question25.TabIndex = 19
        Me.Question25.TabStop = False
        '
        'Reponse25
        '
        Me.Reponse25.Image = CType(resources.GetObject("Reponse25.Image"), System.Drawing.Image)
        Me.Reponse25.Location = New System.Drawing.Point(8, 244)
        Me.Reponse25.Name = "Reponse25"
        Me.Reponse25.Size = New System.Drawing.Size(320, 228)
        Me.Reponse25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse25.TabIndex = 19
        Me.Reponse25.TabStop = False
        '
        'Question26
        '
        Me.Question26.Image = CType(resources.GetObject("Question26.Image"), System.Drawing.Image)
        Me.Question26.Location = New System.Drawing.Point(8, 13)
        Me.Question26.Name = "Question26"
        Me.Question26.Size = New System.Drawing.Size(317, 229)
        Me.Question26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question26.TabIndex = 19
        Me.Question26.TabStop = False
        '
        'Question266
        '
        Me.Question266.Image = CType(resources.GetObject("Question266.Image"), System.Drawing.Image)
        Me.Question266.Location = New System.Drawing.Point(331, 12)
        Me.Question266.Name = "Question266"
        Me.Question266.Size = New System.Drawing.Size(320, 228)
        Me.Question266.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question266.TabIndex = 19
        Me.Question266.TabStop = False
        '
        'Question2666
        '
        Me.Question2666.Image = CType(resources.GetObject("Question2666.Image"), System.Drawing.Image)
        Me.Question2666.Location = New System.Drawing.Point(652, 13)
        Me.Question2666.Name = "Question2666"
        Me.Question2666.Size = New System.Drawing.Size(320, 228)
        Me.Question2666.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question2666.TabIndex = 19
        Me.Question2666.TabStop = False
        '
        'Reponse26
        '
        Me.Reponse26.Image = CType(resources.GetObject("Reponse26.Image"), System.Drawing.Image)
        Me.Reponse26.Location = New System.Drawing.Point(8, 244)
        Me.Reponse26.Name = "Reponse26"
        Me.Reponse26.Size = New System.Drawing.Size(320, 228)
        Me.Reponse26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse26.TabIndex = 19
        Me.Reponse26.TabStop = False
        '
        'Reponse266
        '
        Me.Reponse266.Image = CType(resources.GetObject("Reponse266.Image"), System.Drawing.Image)
        Me.Reponse266.Location = New System.Drawing.Point(331, 244)
        Me.Reponse266.Name = "Reponse266"
        Me.Reponse266.Size = New System.Drawing.Size(320, 228)
        Me.Reponse266.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse266.TabIndex = 19
        Me.Reponse266.TabStop = False
        '
        'Question211
        '
        Me.Question211.Image = CType(resources.GetObject("Question211.Image"), System.Drawing.Image)
        Me.Question211.Location = New System.Drawing.Point(331, 13)
        Me.Question211.Name = "Question211"
        Me.Question211.Size = New System.Drawing.Size(320, 228)
        Me.Question211.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question211.TabIndex = 19
        Me.Question211.TabStop = False
        '
        'Question188
        '
        Me.Question188.Image = CType(resources.GetObject("Question188.Image"), System.Drawing.Image)
        Me.Question188.Location = New System.Drawing.Point(331, 12)
        Me.Question188.Name = "Question188"
        Me.Question188.Size = New System.Drawing.Size(320, 228)
        Me.Question188.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question188.TabIndex = 29
        Me.Question188.TabStop = False
        '
        'Reponse222
        '
        Me.Reponse222.Image = CType(resources.GetObject("Reponse222.Image"), System.Drawing.Image)
        Me.Reponse222.Location = New System.Drawing.Point(331, 246)
        Me.Reponse222.Name = "Reponse222"
        Me.Reponse222.Size = New System.Drawing.Size(320, 228)
        Me.Reponse222.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse222.TabIndex = 19
        Me.Reponse222.TabStop = False
        '
        'Reponse188
        '
        Me.Reponse188.Image = CType(resources.GetObject("Reponse188.Image"), System.Drawing.Image)
        Me.Reponse188.Location = New System.Drawing.Point(331, 246)
        Me.Reponse188.Name = "Reponse188"
        Me.Reponse188.Size = New System.Drawing.Size(320, 228)
        Me.Reponse188.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse188.TabIndex = 19
        Me.Reponse188.TabStop = False
        '
        'Reponse1888
        '
        Me.Reponse1888.Image = CType(resources.GetObject("Reponse1888.Image"), System.Drawing.Image)
        Me.Reponse1888.Location = New System.Drawing.Point(652, 246)
        Me.Reponse1888.Name = "Reponse1888"
        Me.Reponse1888.Size = New System.Drawing.Size(320, 228)
        Me.Reponse1888.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse1888.TabIndex = 19
        Me.Reponse1888.TabStop = False
        '
        'Reponse211
        '
        Me.Reponse211.Image = CType(resources.GetObject("Reponse211.Image"), System.Drawing.Image)
        Me.Reponse211.Location = New System.Drawing.Point(331, 244)
        Me.Reponse211.Name = "Reponse211"
        Me.Reponse211.Size = New System.Drawing.Size(320, 228)
        Me.Reponse211.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse211.TabIndex = 19
        Me.Reponse211.TabStop = False
        '
        'BepcMathematique1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(979, 511)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.Masquer5)
        Me.Controls.Add(Me.Question2666)
        Me.Controls.Add(Me.Reponse155)
        Me.Controls.Add(Me.Reponse1888)
        Me.Controls.Add(Me.Reponse2222A)
        Me.Controls.Add(Me.Reponse155555)
        Me.Controls.Add(Me.Reponse1333)
        Me.Controls.Add(Me.Masquer3)
        Me.Controls.Add(Me.Question22)
        Me.Controls.Add(Me.Question222)
        Me.Controls.Add(Me.Question188)
        Me.Controls.Add(Me.Reponse111)
        Me.Controls.Add(Me.Reponse100)
        Me.Controls.Add(Me.Reponse55)
        Me.Controls.Add(Me.Reponse88)
        Me.Controls.Add(Me.Reponse77)
        Me.Controls.Add(Me.Reponse66)
        Me.Controls.Add(Me.Reponse44)
        Me.Controls.Add(Me.Reponse33)
        Me.Controls.Add(Me.Reponse266)
        Me.Controls.Add(Me.Reponse233)
        Me.Controls.Add(Me.Question211)
        Me.Controls.Add(Me.Reponse15)
        Me.Controls.Add(Me.Question144)
        Me.Controls.Add(Me.Masquer1)
        Me.Controls.Add(Me.Question266)
        Me.Controls.Add(Me.Reponse13)
        Me.Controls.Add(Me.Reponse12)
        Me.Controls.Add(Me.Reponse11)
        Me.Controls.Add(Me.Reponse10)
        Me.Controls.Add(Me.Reponse5)
        Me.Controls.Add(Me.Reponse4)
        Me.Controls.Add(Me.Reponse3)
        Me.Controls.Add(Me.Reponse1)
        Me.Controls.Add(Me.Reponse2)
        Me.Controls.Add(Me.Masquer4)
        Me.Controls.Add(Me.Reponse9)
        Me.Controls.Add(Me.Reponse8)
        Me.Controls.Add(Me.Reponse7)
        Me.Controls.Add(Me.Reponse6)
        Me.Controls.Add(Me.Reponse26)
        Me.Controls.Add(Me.Reponse25)
        Me.Controls.Add(Me.Reponse24)
        Me.Controls.Add(Me.Reponse23)
        Me.Controls.Add(Me.Question21)
        Me.Controls.Add(Me.Question20)
        Me.Controls.Add(Me.Question19)
        Me.Controls.Add(Me.Question18)
        Me.Controls.Add(Me.Question17)
        Me.Controls.Add(Me.Question16)
        Me.Controls.Add(Me.Question15)
        Me.Controls.Add(Me.Question14)
        Me.Controls.Add(Me.Question13)
        Me.Controls.Add(Me.Question12)
        Me.Controls.Add(Me.Question11)
        Me.Controls.Add(Me.Question10)
        Me.Controls.Add(Me.Question5)
        Me.Controls.Add(Me.Question4)
        Me.Controls.Add(Me.Question3)
        Me.Controls.Add(Me.Question1)
        Me.Controls.Add(Me.Question2)
        Me.Controls.Add(Me.Question9)
        Me.Controls.Add(Me.Question8)
        Me.Controls.Add(Me.Question7)
        Me.Controls.Add(Me.Question6)
        Me.Controls.Add(Me.Question26)
        Me.Controls.Add(Me.Question25)
        Me.Controls.Add(Me.Question24)
        Me.Controls.Add(Me.Question23)
        Me.Controls.Add(Me.Reponse22A)
        Me.Controls.Add(Me.Masquer)
        Me.Controls.Add(Me.Reponse21)
        Me.Controls.Add(Me.Reponse20)
        Me.Controls.Add(Me.Reponse19)
        Me.Controls.Add(Me.Reponse18)
        Me.Controls.Add(Me.Reponse17)
        Me.Controls.Add(Me.Reponse16)
        Me.Controls.Add(Me.Reponse1555)
        Me.Controls.Add(Me.Reponse14)
        Me.Controls.Add(Me.Reponse222A)
        Me.Controls.Add(Me.Reponse22)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.Reponse188)
        Me.Controls.Add(Me.Reponse222)
        Me.Controls.Add(Me.Reponse200)
        Me.Controls.Add(Me.Reponse211)
        Me.Controls.Add(Me.Reponse177)
        Me.Controls.Add(Me.Reponse15555)
        Me.Controls.Add(Me.Reponse133)
        Me.Controls.Add(Me.Reponse122)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(995, 550)
        Me.MinimumSize = New System.Drawing.Size(995, 550)
        Me.Name = "BepcMathematique1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prépa BEPC : Mathématiques"
        CType(Me.Reponse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse1333, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question144, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse122, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse133, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse155, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse1555, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse15555, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse155555, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse177, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse200, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question222, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse22A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse222A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse2222A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse233, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question266, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question2666, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse266, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question211, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question188, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse222, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse188, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse1888, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse211, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents Reponse1 As System.Windows.Forms.PictureBox
    Friend WithEvents Question1 As System.Windows.Forms.PictureBox
    Friend WithEvents Question2 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse2 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse22 As System.Windows.Forms.PictureBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents Masquer As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse1333 As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer1 As System.Windows.Forms.PictureBox
    Friend WithEvents Question144 As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer2 As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer3 As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer4 As System.Windows.Forms.PictureBox
    Friend WithEvents Question3 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse3 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse33 As System.Windows.Forms.PictureBox
    Friend WithEvents Question4 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse4 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse44 As System.Windows.Forms.PictureBox
    Friend WithEvents Question5 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse5 As System.Windows.Forms.PictureBox
    Friend WithEvents Question6 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse6 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse66 As System.Windows.Forms.PictureBox
    Friend WithEvents Question7 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse7 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse77 As System.Windows.Forms.PictureBox
    Friend WithEvents Question8 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse8 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse88 As System.Windows.Forms.PictureBox
    Friend WithEvents Question9 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse9 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse55 As System.Windows.Forms.PictureBox
    Friend WithEvents Question10 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse10 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse100 As System.Windows.Forms.PictureBox
    Friend WithEvents Question11 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse11 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse111 As System.Windows.Forms.PictureBox
    Friend WithEvents Question12 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse12 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse122 As System.Windows.Forms.PictureBox
    Friend WithEvents Question13 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse13 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse133 As System.Windows.Forms.PictureBox
    Friend WithEvents Question14 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse14 As System.Windows.Forms.PictureBox
    Friend WithEvents Question15 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse15 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse155 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse1555 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse15555 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse155555 As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer5 As System.Windows.Forms.PictureBox
    Friend WithEvents Question16 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse16 As System.Windows.Forms.PictureBox
    Friend WithEvents Question17 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse17 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse177 As System.Windows.Forms.PictureBox
    Friend WithEvents Question18 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse18 As System.Windows.Forms.PictureBox
    Friend WithEvents Question19 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse19 As System.Windows.Forms.PictureBox
    Friend WithEvents Question20 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse20 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse200 As System.Windows.Forms.PictureBox
    Friend WithEvents Question21 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse21 As System.Windows.Forms.PictureBox
    Friend WithEvents Question22 As System.Windows.Forms.PictureBox
    Friend WithEvents Question222 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse22A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse222A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse2222A As System.Windows.Forms.PictureBox
    Friend WithEvents Question23 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse23 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse233 As System.Windows.Forms.PictureBox
    Friend WithEvents Question24 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse24 As System.Windows.Forms.PictureBox
    Friend WithEvents Question25 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse25 As System.Windows.Forms.PictureBox
    Friend WithEvents Question26 As System.Windows.Forms.PictureBox
    Friend WithEvents Question266 As System.Windows.Forms.PictureBox
    Friend WithEvents Question2666 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse26 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse266 As System.Windows.Forms.PictureBox
    Friend WithEvents Question211 As System.Windows.Forms.PictureBox
    Friend WithEvents Question188 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse222 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse188 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse1888 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse211 As System.Windows.Forms.PictureBox
End Class
