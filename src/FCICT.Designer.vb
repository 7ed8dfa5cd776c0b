<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCICT
    Inherits System.Windows.Forms.Form

    'Form écrase la méthode Dispose pour nettoyer la liste des composants.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FCICT))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.SolutionOk = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Enonce2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Solution = New System.Windows.Forms.TextBox()
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Enonce1 = New System.Windows.Forms.Label()
        Me.ChoixLecon = New System.Windows.Forms.ComboBox()
        Me.Enonce3 = New System.Windows.Forms.Label()
        Me.Photo = New System.Windows.Forms.PictureBox()
        Me.Tampon = New System.Windows.Forms.Label()
        Me.Explication = New System.Windows.Forms.Label()
        Me.Tampon2 = New System.Windows.Forms.Label()
        CType(Me.Photo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Chrono.Location = New System.Drawing.Point(595, 14)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(47, 23)
        Me.Chrono.TabIndex = 1
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SolutionOk
        '
        Me.SolutionOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SolutionOk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SolutionOk.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SolutionOk.ForeColor = System.Drawing.Color.Black
        Me.SolutionOk.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SolutionOk.Location = New System.Drawing.Point(573, 382)
        Me.SolutionOk.Name = "SolutionOk"
        Me.SolutionOk.Size = New System.Drawing.Size(198, 39)
        Me.SolutionOk.TabIndex = 8
        Me.SolutionOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(499, 417)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(26, 40)
        Me.ListView1.TabIndex = 18
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Anglais"
        Me.ColumnHeader1.Width = 58
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Français"
        Me.ColumnHeader2.Width = 78
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Column3"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Column4"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Column5"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Column6"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Column7"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Column8"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Column9"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Column10"
        '
        'Enonce2
        '
        Me.Enonce2.BackColor = System.Drawing.Color.White
        Me.Enonce2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Enonce2.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce2.ForeColor = System.Drawing.Color.Black
        Me.Enonce2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Enonce2.Location = New System.Drawing.Point(12, 160)
        Me.Enonce2.Name = "Enonce2"
        Me.Enonce2.Size = New System.Drawing.Size(860, 96)
        Me.Enonce2.TabIndex = 19
        Me.Enonce2.Text = "Exercise"
        Me.Enonce2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(101, 385)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 24)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Your answer :"
        '
        'Solution
        '
        Me.Solution.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Solution.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Solution.Location = New System.Drawing.Point(239, 378)
        Me.Solution.Multiline = True
        Me.Solution.Name = "Solution"
        Me.Solution.Size = New System.Drawing.Size(188, 38)
        Me.Solution.TabIndex = 21
        Me.Solution.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(268, 423)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(134, 33)
        Me.BtnSuivant.TabIndex = 23
        Me.BtnSuivant.Text = "Next"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(611, 423)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 22
        Me.BtnReponse.Text = "Answer"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(466, 389)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 24)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Solution :"
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(538, 417)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(26, 40)
        Me.ListView2.TabIndex = 18
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.Visible = False
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Anglais"
        Me.ColumnHeader11.Width = 58
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Français"
        Me.ColumnHeader12.Width = 78
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Column3"
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Column4"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Column5"
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Column6"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Column7"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Column8"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Column9"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Column10"
        '
        'Enonce1
        '
        Me.Enonce1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Enonce1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Enonce1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce1.ForeColor = System.Drawing.Color.Black
        Me.Enonce1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Enonce1.Location = New System.Drawing.Point(13, 54)
        Me.Enonce1.Name = "Enonce1"
        Me.Enonce1.Size = New System.Drawing.Size(859, 97)
        Me.Enonce1.TabIndex = 19
        Me.Enonce1.Text = "Exercise"
        Me.Enonce1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChoixLecon
        '
        Me.ChoixLecon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixLecon.ForeColor = System.Drawing.Color.Fuchsia
        Me.ChoixLecon.FormattingEnabled = True
        Me.ChoixLecon.Location = New System.Drawing.Point(13, 12)
        Me.ChoixLecon.Name = "ChoixLecon"
        Me.ChoixLecon.Size = New System.Drawing.Size(571, 28)
        Me.ChoixLecon.TabIndex = 32
        Me.ChoixLecon.Text = "Lessons"
        '
        'Enonce3
        '
        Me.Enonce3.BackColor = System.Drawing.Color.White
        Me.Enonce3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Enonce3.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce3.ForeColor = System.Drawing.Color.Black
        Me.Enonce3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Enonce3.Location = New System.Drawing.Point(12, 464)
        Me.Enonce3.Name = "Enonce3"
        Me.Enonce3.Size = New System.Drawing.Size(760, 44)
        Me.Enonce3.TabIndex = 19
        Me.Enonce3.Text = "Exercise"
        Me.Enonce3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Photo
        '
        Me.Photo.Image = CType(resources.GetObject("Photo.Image"), System.Drawing.Image)
        Me.Photo.Location = New System.Drawing.Point(336, 473)
        Me.Photo.Name = "Photo"
        Me.Photo.Size = New System.Drawing.Size(107, 69)
        Me.Photo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo.TabIndex = 31
        Me.Photo.TabStop = False
        Me.Photo.Visible = False
        '
        'Tampon
        '
        Me.Tampon.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tampon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tampon.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon.ForeColor = System.Drawing.Color.Black
        Me.Tampon.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Tampon.Location = New System.Drawing.Point(648, 473)
        Me.Tampon.Name = "Tampon"
        Me.Tampon.Size = New System.Drawing.Size(76, 25)
        Me.Tampon.TabIndex = 8
        Me.Tampon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Tampon.Visible = False
        '
        'Explication
        '
        Me.Explication.BackColor = System.Drawing.Color.White
        Me.Explication.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Explication.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Explication.ForeColor = System.Drawing.Color.Black
        Me.Explication.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Explication.Location = New System.Drawing.Point(13, 264)
        Me.Explication.Name = "Explication"
        Me.Explication.Size = New System.Drawing.Size(860, 96)
        Me.Explication.TabIndex = 19
        Me.Explication.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tampon2
        '
        Me.Tampon2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tampon2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tampon2.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2.ForeColor = System.Drawing.Color.Black
        Me.Tampon2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Tampon2.Location = New System.Drawing.Point(93, 437)
        Me.Tampon2.Name = "Tampon2"
        Me.Tampon2.Size = New System.Drawing.Size(59, 19)
        Me.Tampon2.TabIndex = 33
        Me.Tampon2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Tampon2.Visible = False
        '
        'FCICT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 461)
        Me.Controls.Add(Me.Tampon2)
        Me.Controls.Add(Me.Tampon)
        Me.Controls.Add(Me.SolutionOk)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.ChoixLecon)
        Me.Controls.Add(Me.Photo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.Solution)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.Enonce1)
        Me.Controls.Add(Me.Enonce3)
        Me.Controls.Add(Me.Explication)
        Me.Controls.Add(Me.Enonce2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Chrono)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 500)
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "FCICT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Science"
        CType(Me.Photo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents SolutionOk As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Enonce2 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Solution As System.Windows.Forms.TextBox
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Enonce1 As System.Windows.Forms.Label
    Friend WithEvents ChoixLecon As System.Windows.Forms.ComboBox
    Friend WithEvents Enonce3 As System.Windows.Forms.Label
    Friend WithEvents Photo As System.Windows.Forms.PictureBox
    Friend WithEvents Tampon As System.Windows.Forms.Label
    Friend WithEvents Explication As System.Windows.Forms.Label
    Friend WithEvents Tampon2 As System.Windows.Forms.Label
End Class
