<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FC1EquationDroite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FC1EquationDroite))
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.PointA = New System.Windows.Forms.TextBox()
        Me.xA = New System.Windows.Forms.TextBox()
        Me.ParentheseA = New System.Windows.Forms.PictureBox()
        Me.yA = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.xB = New System.Windows.Forms.TextBox()
        Me.yB = New System.Windows.Forms.TextBox()
        Me.Equation = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.y1 = New System.Windows.Forms.TextBox()
        Me.x1 = New System.Windows.Forms.TextBox()
        Me.y2 = New System.Windows.Forms.TextBox()
        Me.x2 = New System.Windows.Forms.TextBox()
        Me.TamponX = New System.Windows.Forms.TextBox()
        Me.TamponY = New System.Windows.Forms.TextBox()
        Me.Masque = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        CType(Me.ParentheseA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.White
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.ForeColor = System.Drawing.Color.White
        Me.TextBox30.Location = New System.Drawing.Point(809, 625)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(33, 24)
        Me.TextBox30.TabIndex = 0
        Me.TextBox30.Text = "2"
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(157, 474)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(103, 30)
        Me.BtnReponse.TabIndex = 27
        Me.BtnReponse.Text = "Answer"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(666, 24)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Determine a Cartesian equation of the line below passing by the points"
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(411, 474)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(103, 30)
        Me.BtnSuivant.TabIndex = 27
        Me.BtnSuivant.Text = "Next"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'PointA
        '
        Me.PointA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PointA.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointA.ForeColor = System.Drawing.Color.Magenta
        Me.PointA.Location = New System.Drawing.Point(153, 55)
        Me.PointA.Multiline = True
        Me.PointA.Name = "PointA"
        Me.PointA.Size = New System.Drawing.Size(43, 53)
        Me.PointA.TabIndex = 30
        Me.PointA.Text = "A"
        Me.PointA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'xA
        '
        Me.xA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.xA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xA.Location = New System.Drawing.Point(212, 47)
        Me.xA.Multiline = True
        Me.xA.Name = "xA"
        Me.xA.Size = New System.Drawing.Size(33, 28)
        Me.xA.TabIndex = 30
        Me.xA.Text = "-26"
        Me.xA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ParentheseA
        '
        Me.ParentheseA.Image = CType(resources.GetObject("ParentheseA.Image"), System.Drawing.Image)
        Me.ParentheseA.Location = New System.Drawing.Point(190, 36)
        Me.ParentheseA.Name = "ParentheseA"
        Me.ParentheseA.Size = New System.Drawing.Size(77, 97)
        Me.ParentheseA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ParentheseA.TabIndex = 34
        Me.ParentheseA.TabStop = False
        '
        'yA
        '
        Me.yA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yA.Location = New System.Drawing.Point(214, 99)
        Me.yA.Multiline = True
        Me.yA.Name = "yA"
        Me.yA.Size = New System.Drawing.Size(33, 28)
        Me.yA.TabIndex = 30
        Me.yA.Text = "26"
        Me.yA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Magenta
        Me.TextBox2.Location = New System.Drawing.Point(279, 55)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(43, 53)
        Me.TextBox2.TabIndex = 30
        Me.TextBox2.Text = "B"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(316, 36)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(77, 97)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'xB
        '
        Me.xB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.xB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xB.Location = New System.Drawing.Point(338, 47)
        Me.xB.Multiline = True
        Me.xB.Name = "xB"
        Me.xB.Size = New System.Drawing.Size(33, 28)
        Me.xB.TabIndex = 30
        Me.xB.Text = "26"
        Me.xB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'yB
        '
        Me.yB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.yB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yB.Location = New System.Drawing.Point(340, 99)
        Me.yB.Multiline = True
        Me.yB.Name = "yB"
        Me.yB.Size = New System.Drawing.Size(33, 28)
        Me.yB.TabIndex = 30
        Me.yB.Text = "26"
        Me.yB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Equation
        '
        Me.Equation.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Equation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Equation.Location = New System.Drawing.Point(316, 386)
        Me.Equation.Multiline = True
        Me.Equation.Name = "Equation"
        Me.Equation.Size = New System.Drawing.Size(356, 44)
        Me.Equation.TabIndex = 30
        Me.Equation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 150)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(316, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(6, 371)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(304, 75)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 34
        Me.PictureBox6.TabStop = False
        '
        'y1
        '
        Me.y1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.y1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.y1.Location = New System.Drawing.Point(32, 416)
        Me.y1.Multiline = True
        Me.y1.Name = "y1"
        Me.y1.Size = New System.Drawing.Size(83, 28)
        Me.y1.TabIndex = 30
        Me.y1.Text = "y - 26"
        '
        'x1
        '
        Me.x1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.x1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x1.Location = New System.Drawing.Point(34, 382)
        Me.x1.Multiline = True
        Me.x1.Name = "x1"
        Me.x1.Size = New System.Drawing.Size(83, 28)
        Me.x1.TabIndex = 30
        Me.x1.Text = "x - 26"
        '
        'y2
        '
        Me.y2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.y2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.y2.Location = New System.Drawing.Point(118, 415)
        Me.y2.Multiline = True
        Me.y2.Name = "y2"
        Me.y2.Size = New System.Drawing.Size(41, 28)
        Me.y2.TabIndex = 30
        Me.y2.Text = "-26"
        Me.y2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'x2
        '
        Me.x2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.x2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x2.Location = New System.Drawing.Point(123, 382)
        Me.x2.Multiline = True
        Me.x2.Name = "x2"
        Me.x2.Size = New System.Drawing.Size(37, 28)
        Me.x2.TabIndex = 30
        Me.x2.Text = "-26"
        Me.x2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TamponX
        '
        Me.TamponX.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponX.Location = New System.Drawing.Point(632, 79)
        Me.TamponX.Multiline = True
        Me.TamponX.Name = "TamponX"
        Me.TamponX.Size = New System.Drawing.Size(39, 28)
        Me.TamponX.TabIndex = 30
        Me.TamponX.Text = "26"
        Me.TamponX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponX.Visible = False
        '
        'TamponY
        '
        Me.TamponY.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponY.Location = New System.Drawing.Point(632, 113)
        Me.TamponY.Multiline = True
        Me.TamponY.Name = "TamponY"
        Me.TamponY.Size = New System.Drawing.Size(39, 28)
        Me.TamponY.TabIndex = 30
        Me.TamponY.Text = "26"
        Me.TamponY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponY.Visible = False
        '
        'Masque
        '
        Me.Masque.BackColor = System.Drawing.Color.White
        Me.Masque.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masque.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masque.Location = New System.Drawing.Point(6, 139)
        Me.Masque.Multiline = True
        Me.Masque.Name = "Masque"
        Me.Masque.Size = New System.Drawing.Size(666, 329)
        Me.Masque.TabIndex = 30
        Me.Masque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(340, 150)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(316, 64)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(91, 238)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(506, 97)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 34
        Me.PictureBox4.TabStop = False
        '
        'FC1EquationDroite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(684, 511)
        Me.Controls.Add(Me.Masque)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.x2)
        Me.Controls.Add(Me.y2)
        Me.Controls.Add(Me.TamponY)
        Me.Controls.Add(Me.TamponX)
        Me.Controls.Add(Me.yB)
        Me.Controls.Add(Me.yA)
        Me.Controls.Add(Me.x1)
        Me.Controls.Add(Me.y1)
        Me.Controls.Add(Me.Equation)
        Me.Controls.Add(Me.xB)
        Me.Controls.Add(Me.xA)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.ParentheseA)
        Me.Controls.Add(Me.PointA)
        Me.Controls.Add(Me.PictureBox6)
        Me.MaximumSize = New System.Drawing.Size(700, 550)
        Me.MinimumSize = New System.Drawing.Size(700, 550)
        Me.Name = "FC1EquationDroite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Equation of right-hand side"
        CType(Me.ParentheseA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents PointA As System.Windows.Forms.TextBox
    Friend WithEvents xA As System.Windows.Forms.TextBox
    Friend WithEvents ParentheseA As System.Windows.Forms.PictureBox
    Friend WithEvents yA As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents xB As System.Windows.Forms.TextBox
    Friend WithEvents yB As System.Windows.Forms.TextBox
    Friend WithEvents Equation As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents y1 As System.Windows.Forms.TextBox
    Friend WithEvents x1 As System.Windows.Forms.TextBox
    Friend WithEvents y2 As System.Windows.Forms.TextBox
    Friend WithEvents x2 As System.Windows.Forms.TextBox
    Friend WithEvents TamponX As System.Windows.Forms.TextBox
    Friend WithEvents TamponY As System.Windows.Forms.TextBox
    Friend WithEvents Masque As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
End Class
