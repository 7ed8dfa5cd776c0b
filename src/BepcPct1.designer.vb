<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BepcPct1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BepcPct1))
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.Reponse1 = New System.Windows.Forms.PictureBox()
        Me.Question1 = New System.Windows.Forms.PictureBox()
        Me.Question2 = New System.Windows.Forms.PictureBox()
        Me.Reponse2 = New System.Windows.Forms.PictureBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.Masquer = New System.Windows.Forms.PictureBox()
        Me.Masquer1 = New System.Windows.Forms.PictureBox()
        Me.Masquer2 = New System.Windows.Forms.PictureBox()
        Me.Masquer3 = New System.Windows.Forms.PictureBox()
        Me.Masquer4 = New System.Windows.Forms.PictureBox()
        Me.Question3 = New System.Windows.Forms.PictureBox()
        Me.Reponse3 = New System.Windows.Forms.PictureBox()
        Me.Question4 = New System.Windows.Forms.PictureBox()
        Me.Reponse4 = New System.Windows.Forms.PictureBox()
        Me.Question5 = New System.Windows.Forms.PictureBox()
        Me.Reponse5 = New System.Windows.Forms.PictureBox()
        Me.Question6 = New System.Windows.Forms.PictureBox()
        Me.Reponse6 = New System.Windows.Forms.PictureBox()
        Me.Question7 = New System.Windows.Forms.PictureBox()
        Me.Reponse7 = New System.Windows.Forms.PictureBox()
        Me.Question8 = New System.Windows.Forms.PictureBox()
        Me.Reponse8 = New System.Windows.Forms.PictureBox()
        Me.Question9 = New System.Windows.Forms.PictureBox()
        Me.Reponse9 = New System.Windows.Forms.PictureBox()
        Me.Question10 = New System.Windows.Forms.PictureBox()
        Me.Reponse10 = New System.Windows.Forms.PictureBox()
        Me.Question11 = New System.Windows.Forms.PictureBox()
        Me.Reponse11 = New System.Windows.Forms.PictureBox()
        Me.Question12 = New System.Windows.Forms.PictureBox()
        Me.Reponse12 = New System.Windows.Forms.PictureBox()
        Me.Question13 = New System.Windows.Forms.PictureBox()
        Me.Reponse13 = New System.Windows.Forms.PictureBox()
        Me.Question14 = New System.Windows.Forms.PictureBox()
        Me.Reponse14 = New System.Windows.Forms.PictureBox()
        Me.Question15 = New System.Windows.Forms.PictureBox()
        Me.Masquer5 = New System.Windows.Forms.PictureBox()
        Me.Question16 = New System.Windows.Forms.PictureBox()
        Me.Reponse16 = New System.Windows.Forms.PictureBox()
        Me.Reponse17 = New System.Windows.Forms.PictureBox()
        Me.Question18 = New System.Windows.Forms.PictureBox()
        Me.Reponse18 = New System.Windows.Forms.PictureBox()
        Me.Question16A = New System.Windows.Forms.PictureBox()
        Me.Reponse155 = New System.Windows.Forms.PictureBox()
        Me.Reponse16A = New System.Windows.Forms.PictureBox()
        Me.Reponse5B = New System.Windows.Forms.PictureBox()
        Me.Reponse15A = New System.Windows.Forms.PictureBox()
        Me.Question13A = New System.Windows.Forms.PictureBox()
        Me.Reponse13A = New System.Windows.Forms.PictureBox()
        Me.Question12A = New System.Windows.Forms.PictureBox()
        Me.Reponse11A = New System.Windows.Forms.PictureBox()
        Me.Question10A = New System.Windows.Forms.PictureBox()
        Me.Question5A = New System.Windows.Forms.PictureBox()
        Me.Reponse5A = New System.Windows.Forms.PictureBox()
        Me.Question4A = New System.Windows.Forms.PictureBox()
        Me.Reponse4A = New System.Windows.Forms.PictureBox()
        Me.Reponse3A = New System.Windows.Forms.PictureBox()
        Me.Reponse1A = New System.Windows.Forms.PictureBox()
        Me.Reponse1B = New System.Windows.Forms.PictureBox()
        Me.Question8A = New System.Windows.Forms.PictureBox()
        Me.Reponse7A = New System.Windows.Forms.PictureBox()
        Me.Question17A = New System.Windows.Forms.PictureBox()
        Me.Reponse17A = New System.Windows.Forms.PictureBox()
        Me.Reponse17B = New System.Windows.Forms.PictureBox()
        Me.Question17 = New System.Windows.Forms.PictureBox()
        Me.Question15A = New System.Windows.Forms.PictureBox()
        Me.Reponse15 = New System.Windows.Forms.PictureBox()
        CType(Me.Reponse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question16A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse155, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse16A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse5B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse15A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question13A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse13A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question12A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse11A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question10A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question5A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse5A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question4A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse4A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse1B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question8A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse7A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question17A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse17A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse17B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question15A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse15, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'Masquer1
        '
        Me.Masquer1.Location = New System.Drawing.Point(331, 12)
        Me.Masquer1.Name = "Masquer1"
        Me.Masquer1.Size = New System.Drawing.Size(320, 228)
        Me.Masquer1.TabIndex = 28
        Me.Masquer1.TabStop = False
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
        'Question16A
        '
        Me.Question16A.Image = CType(resources.GetObject("Question16A.Image"), System.Drawing.Image)
        Me.Question16A.Location = New System.Drawing.Point(331, 13)
        Me.Question16A.Name = "Question16A"
        Me.Question16A.Size = New System.Drawing.Size(320, 228)
        Me.Question16A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question16A.TabIndex = 19
        Me.Question16A.TabStop = False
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
        'Reponse16A
        '
        Me.Reponse16A.Image = CType(resources.GetObject("Reponse16A.Image"), System.Drawing.Image)
        Me.Reponse16A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse16A.Name = "Reponse16A"
        Me.Reponse16A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse16A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse16A.TabIndex = 19
        Me.Reponse16A.TabStop = False
        '
        'Reponse5B
        '
        Me.Reponse5B.Image = CType(resources.GetObject("Reponse5B.Image"), System.Drawing.Image)
        Me.Reponse5B.Location = New System.Drawing.Point(652, 246)
        Me.Reponse5B.Name = "Reponse5B"
        Me.Reponse5B.Size = New System.Drawing.Size(320, 228)
        Me.Reponse5B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse5B.TabIndex = 19
        Me.Reponse5B.TabStop = False
        '
        'Reponse15A
        '
        Me.Reponse15A.Image = CType(resources.GetObject("Reponse15A.Image"), System.Drawing.Image)
        Me.Reponse15A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse15A.Name = "Reponse15A"
        Me.Reponse15A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse15A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse15A.TabIndex = 19
        Me.Reponse15A.TabStop = False
        '
        'Question13A
        '
        Me.Question13A.Image = CType(resources.GetObject("Question13A.Image"), System.Drawing.Image)
        Me.Question13A.Location = New System.Drawing.Point(331, 13)
        Me.Question13A.Name = "Question13A"
        Me.Question13A.Size = New System.Drawing.Size(320, 228)
        Me.Question13A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question13A.TabIndex = 19
        Me.Question13A.TabStop = False
        '
        'Reponse13A
        '
        Me.Reponse13A.Image = CType(resources.GetObject("Reponse13A.Image"), System.Drawing.Image)
        Me.Reponse13A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse13A.Name = "Reponse13A"
        Me.Reponse13A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse13A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse13A.TabIndex = 19
        Me.Reponse13A.TabStop = False
        '
        'Question12A
        '
        Me.Question12A.Image = CType(resources.GetObject("Question12A.Image"), System.Drawing.Image)
        Me.Question12A.Location = New System.Drawing.Point(331, 13)
        Me.Question12A.Name = "Question12A"
        Me.Question12A.Size = New System.Drawing.Size(320, 228)
        Me.Question12A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question12A.TabIndex = 19
        Me.Question12A.TabStop = False
        '
        'Reponse11A
        '
        Me.Reponse11A.Image = CType(resources.GetObject("Reponse11A.Image"), System.Drawing.Image)
        Me.Reponse11A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse11A.Name = "Reponse11A"
        Me.Reponse11A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse11A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse11A.TabIndex = 19
        Me.Reponse11A.TabStop = False
        '
        'Question10A
        '
        Me.Question10A.Image = CType(resources.GetObject("Question10A.Image"), System.Drawing.Image)
        Me.Question10A.Location = New System.Drawing.Point(331, 12)
        Me.Question10A.Name = "Question10A"
        Me.Question10A.Size = New System.Drawing.Size(320, 228)
        Me.Question10A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question10A.TabIndex = 19
        Me.Question10A.TabStop = False
        '
        'Question5A
        '
        Me.Question5A.Image = CType(resources.GetObject("Question5A.Image"), System.Drawing.Image)
        Me.Question5A.Location = New System.Drawing.Point(331, 12)
        Me.Question5A.Name = "Question5A"
        Me.Question5A.Size = New System.Drawing.Size(320, 228)
        Me.Question5A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question5A.TabIndex = 19
        Me.Question5A.TabStop = False
        '
        'Reponse5A
        '
        Me.Reponse5A.Image = CType(resources.GetObject("Reponse5A.Image"), System.Drawing.Image)
        Me.Reponse5A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse5A.Name = "Reponse5A"
        Me.Reponse5A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse5A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse5A.TabIndex = 19
        Me.Reponse5A.TabStop = False
        '
        'Question4A
        '
        Me.Question4A.Image = CType(resources.GetObject("Question4A.Image"), System.Drawing.Image)
        Me.Question4A.Location = New System.Drawing.Point(331, 13)
        Me.Question4A.Name = "Question4A"
        Me.Question4A.Size = New System.Drawing.Size(320, 228)
        Me.Question4A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question4A.TabIndex = 19
        Me.Question4A.TabStop = False
        '
        'Reponse4A
        '
        Me.Reponse4A.Image = CType(resources.GetObject("Reponse4A.Image"), System.Drawing.Image)
        Me.Reponse4A.Location = New System.Drawing.Point(331, 246)
        Me.Reponse4A.Name = "Reponse4A"
        Me.Reponse4A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse4A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse4A.TabIndex = 19
        Me.Reponse4A.TabStop = False
        '
        'Reponse3A
        '
        Me.Reponse3A.Image = CType(resources.GetObject("Reponse3A.Image"), System.Drawing.Image)
        Me.Reponse3A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse3A.Name = "Reponse3A"
        Me.Reponse3A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse3A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse3A.TabIndex = 19
        Me.Reponse3A.TabStop = False
        '
        'Reponse1A
        '
        Me.Reponse1A.Image = CType(resources.GetObject("Reponse1A.Image"), System.Drawing.Image)
        Me.Reponse1A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse1A.Name = "Reponse1A"
        Me.Reponse1A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse1A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse1A.TabIndex = 19
        Me.Reponse1A.TabStop = False
        '
        'Reponse1B
        '
        Me.Reponse1B.Image = CType(resources.GetObject("Reponse1B.Image"), System.Drawing.Image)
        Me.Reponse1B.Location = New System.Drawing.Point(652, 244)
        Me.Reponse1B.Name = "Reponse1B"
        Me.Reponse1B.Size = New System.Drawing.Size(320, 228)
        Me.Reponse1B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse1B.TabIndex = 19
        Me.Reponse1B.TabStop = False
        '
        'Question8A
        '
        Me.Question8A.Image = CType(resources.GetObject("Question8A.Image"), System.Drawing.Image)
        Me.Question8A.Location = New System.Drawing.Point(331, 13)
        Me.Question8A.Name = "Question8A"
        Me.Question8A.Size = New System.Drawing.Size(320, 228)
        Me.Question8A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question8A.TabIndex = 19
        Me.Question8A.TabStop = False
        '
        'Reponse7A
        '
        Me.Reponse7A.Image = CType(resources.GetObject("Reponse7A.Image"), System.Drawing.Image)
        Me.Reponse7A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse7A.Name = "Reponse7A"
        Me.Reponse7A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse7A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse7A.TabIndex = 19
        Me.Reponse7A.TabStop = False
        '
        'Question17A
        '
        Me.Question17A.Image = CType(resources.GetObject("Question17A.Image"), System.Drawing.Image)
        Me.Question17A.Location = New System.Drawing.Point(331, 13)
        Me.Question17A.Name = "Question17A"
        Me.Question17A.Size = New System.Drawing.Size(320, 228)
        Me.Question17A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question17A.TabIndex = 19
        Me.Question17A.TabStop = False
        '
        'Reponse17A
        '
        Me.Reponse17A.Image = CType(resources.GetObject("Reponse17A.Image"), System.Drawing.Image)
        Me.Reponse17A.Location = New System.Drawing.Point(331, 244)
        Me.Reponse17A.Name = "Reponse17A"
        Me.Reponse17A.Size = New System.Drawing.Size(320, 228)
        Me.Reponse17A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse17A.TabIndex = 19
        Me.Reponse17A.TabStop = False
        '
        'Reponse17B
        '
        Me.Reponse17B.Image = CType(resources.GetObject("Reponse17B.Image"), System.Drawing.Image)
        Me.Reponse17B.Location = New System.Drawing.Point(652, 244)
        Me.Reponse17B.Name = "Reponse17B"
        Me.Reponse17B.Size = New System.Drawing.Size(320, 228)
        Me.Reponse17B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse17B.TabIndex = 19
        Me.Reponse17B.TabStop = False
        '
        'Question17
        '
        Me.Question17.Image = CType(resources.GetObject("Question17.Image"), System.Drawing.Image)
        Me.Question17.Location = New System.Drawing.Point(11, 13)
        Me.Question17.Name = "Question17"
        Me.Question17.Size = New System.Drawing.Size(317, 229)
        Me.Question17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question17.TabIndex = 19
        Me.Question17.TabStop = False
        '
        'Question15A
        '
        Me.Question15A.Image = CType(resources.GetObject("Question15A.Image"), System.Drawing.Image)
        Me.Question15A.Location = New System.Drawing.Point(331, 13)
        Me.Question15A.Name = "Question15A"
        Me.Question15A.Size = New System.Drawing.Size(320, 228)
        Me.Question15A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question15A.TabIndex = 19
        Me.Question15A.TabStop = False
        '
        'Reponse15
        '
        Me.Reponse15.Image = CType(resources.GetObject("Reponse15.Image"), System.Drawing.Image)
        Me.Reponse15.Location = New System.Drawing.Point(8, 244)
        Me.Reponse15.Name = "Reponse15"
        Me.Reponse15.Size = New System.Drawing.Size(320, 228)
        Me.Reponse15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse15.TabIndex = 19
        Me.Reponse15.TabStop = False
        '
        'BepcPct1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(979, 511)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.Reponse155)
        Me.Controls.Add(Me.Reponse17B)
        Me.Controls.Add(Me.Reponse1B)
        Me.Controls.Add(Me.Reponse5B)
        Me.Controls.Add(Me.Masquer3)
        Me.Controls.Add(Me.Masquer5)
        Me.Controls.Add(Me.Reponse14)
        Me.Controls.Add(Me.Reponse17A)
        Me.Controls.Add(Me.Reponse7A)
        Me.Controls.Add(Me.Reponse1A)
        Me.Controls.Add(Me.Reponse3A)
        Me.Controls.Add(Me.Reponse4A)
        Me.Controls.Add(Me.Reponse5A)
        Me.Controls.Add(Me.Reponse11A)
        Me.Controls.Add(Me.Reponse13A)
        Me.Controls.Add(Me.Reponse15A)
        Me.Controls.Add(Me.Reponse16A)
        Me.Controls.Add(Me.Masquer2)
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
        Me.Controls.Add(Me.Reponse18)
        Me.Controls.Add(Me.Question17)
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
        Me.Controls.Add(Me.Question18)
        Me.Controls.Add(Me.Question16)
        Me.Controls.Add(Me.Question15)
        Me.Controls.Add(Me.Question14)
        Me.Controls.Add(Me.Question15A)
        Me.Controls.Add(Me.Question8A)
        Me.Controls.Add(Me.Question4A)
        Me.Controls.Add(Me.Question5A)
        Me.Controls.Add(Me.Question10A)
        Me.Controls.Add(Me.Question12A)
        Me.Controls.Add(Me.Question13A)
        Me.Controls.Add(Me.Question16A)
        Me.Controls.Add(Me.Masquer1)
        Me.Controls.Add(Me.Masquer)
        Me.Controls.Add(Me.Question17A)
        Me.Controls.Add(Me.Reponse15)
        Me.Controls.Add(Me.Reponse17)
        Me.Controls.Add(Me.Reponse16)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(995, 550)
        Me.MinimumSize = New System.Drawing.Size(995, 550)
        Me.Name = "BepcPct1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prépa BEPC : PCT"
        CType(Me.Reponse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question16A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse155, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse16A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse5B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse15A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question13A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse13A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question12A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse11A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question10A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question5A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse5A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question4A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse4A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse1A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse1B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question8A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse7A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question17A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse17A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse17B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question15A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse15, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents Masquer As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer1 As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer2 As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer3 As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer4 As System.Windows.Forms.PictureBox
    Friend WithEvents Question3 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse3 As System.Windows.Forms.PictureBox
    Friend WithEvents Question4 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse4 As System.Windows.Forms.PictureBox
    Friend WithEvents Question5 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse5 As System.Windows.Forms.PictureBox
    Friend WithEvents Question6 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse6 As System.Windows.Forms.PictureBox
    Friend WithEvents Question7 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse7 As System.Windows.Forms.PictureBox
    Friend WithEvents Question8 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse8 As System.Windows.Forms.PictureBox
    Friend WithEvents Question9 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse9 As System.Windows.Forms.PictureBox
    Friend WithEvents Question10 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse10 As System.Windows.Forms.PictureBox
    Friend WithEvents Question11 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse11 As System.Windows.Forms.PictureBox
    Friend WithEvents Question12 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse12 As System.Windows.Forms.PictureBox
    Friend WithEvents Question13 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse13 As System.Windows.Forms.PictureBox
    Friend WithEvents Question14 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse14 As System.Windows.Forms.PictureBox
    Friend WithEvents Question15 As System.Windows.Forms.PictureBox
    Friend WithEvents Masquer5 As System.Windows.Forms.PictureBox
    Friend WithEvents Question16 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse16 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse17 As System.Windows.Forms.PictureBox
    Friend WithEvents Question18 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse18 As System.Windows.Forms.PictureBox
    Friend WithEvents Question16A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse155 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse16A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse5B As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse15A As System.Windows.Forms.PictureBox
    Friend WithEvents Question13A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse13A As System.Windows.Forms.PictureBox
    Friend WithEvents Question12A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse11A As System.Windows.Forms.PictureBox
    Friend WithEvents Question10A As System.Windows.Forms.PictureBox
    Friend WithEvents Question5A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse5A As System.Windows.Forms.PictureBox
    Friend WithEvents Question4A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse4A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse3A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse1A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse1B As System.Windows.Forms.PictureBox
    Friend WithEvents Question8A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse7A As System.Windows.Forms.PictureBox
    Friend WithEvents Question17A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse17A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse17B As System.Windows.Forms.PictureBox
    Friend WithEvents Question17 As System.Windows.Forms.PictureBox
    Friend WithEvents Question15A As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse15 As System.Windows.Forms.PictureBox
End Class
