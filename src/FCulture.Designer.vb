<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCulture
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FCulture))
        Me.CrisDesAnimaux = New System.Windows.Forms.Button()
        Me.BtnBilinguisme = New System.Windows.Forms.Button()
        Me.BtnRegionCameroun = New System.Windows.Forms.Button()
        Me.BtnDepartementCameroun = New System.Windows.Forms.Button()
        Me.BtnCultureMonde = New System.Windows.Forms.Button()
        Me.BtnProverbs = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CrisDesAnimaux
        '
        Me.CrisDesAnimaux.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CrisDesAnimaux.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CrisDesAnimaux.ForeColor = System.Drawing.Color.White
        Me.CrisDesAnimaux.Location = New System.Drawing.Point(120, 211)
        Me.CrisDesAnimaux.Name = "CrisDesAnimaux"
        Me.CrisDesAnimaux.Size = New System.Drawing.Size(96, 31)
        Me.CrisDesAnimaux.TabIndex = 40
        Me.CrisDesAnimaux.Text = "Animals "
        Me.CrisDesAnimaux.UseVisualStyleBackColor = False
        Me.CrisDesAnimaux.Visible = False
        '
        'BtnBilinguisme
        '
        Me.BtnBilinguisme.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnBilinguisme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBilinguisme.ForeColor = System.Drawing.Color.White
        Me.BtnBilinguisme.Location = New System.Drawing.Point(406, 238)
        Me.BtnBilinguisme.Name = "BtnBilinguisme"
        Me.BtnBilinguisme.Size = New System.Drawing.Size(121, 35)
        Me.BtnBilinguisme.TabIndex = 40
        Me.BtnBilinguisme.Text = "Bilingualism "
        Me.BtnBilinguisme.UseVisualStyleBackColor = False
        Me.BtnBilinguisme.Visible = False
        '
        'BtnRegionCameroun
        '
        Me.BtnRegionCameroun.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnRegionCameroun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegionCameroun.ForeColor = System.Drawing.Color.White
        Me.BtnRegionCameroun.Location = New System.Drawing.Point(128, 41)
        Me.BtnRegionCameroun.Name = "BtnRegionCameroun"
        Me.BtnRegionCameroun.Size = New System.Drawing.Size(117, 33)
        Me.BtnRegionCameroun.TabIndex = 44
        Me.BtnRegionCameroun.Text = "Regions"
        Me.BtnRegionCameroun.UseVisualStyleBackColor = False
        Me.BtnRegionCameroun.Visible = False
        '
        'BtnDepartementCameroun
        '
        Me.BtnDepartementCameroun.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDepartementCameroun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDepartementCameroun.ForeColor = System.Drawing.Color.White
        Me.BtnDepartementCameroun.Location = New System.Drawing.Point(128, 92)
        Me.BtnDepartementCameroun.Name = "BtnDepartementCameroun"
        Me.BtnDepartementCameroun.Size = New System.Drawing.Size(117, 32)
        Me.BtnDepartementCameroun.TabIndex = 43
        Me.BtnDepartementCameroun.Text = "Departments"
        Me.BtnDepartementCameroun.UseVisualStyleBackColor = False
        Me.BtnDepartementCameroun.Visible = False
        '
        'BtnCultureMonde
        '
        Me.BtnCultureMonde.BackColor = System.Drawing.Color.Purple
        Me.BtnCultureMonde.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCultureMonde.ForeColor = System.Drawing.Color.White
        Me.BtnCultureMonde.Location = New System.Drawing.Point(397, 57)
        Me.BtnCultureMonde.Name = "BtnCultureMonde"
        Me.BtnCultureMonde.Size = New System.Drawing.Size(95, 43)
        Me.BtnCultureMonde.TabIndex = 45
        Me.BtnCultureMonde.Text = "Countries"
        Me.BtnCultureMonde.UseVisualStyleBackColor = False
        Me.BtnCultureMonde.Visible = False
        '
        'BtnProverbs
        '
        Me.BtnProverbs.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnProverbs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProverbs.ForeColor = System.Drawing.Color.White
        Me.BtnProverbs.Location = New System.Drawing.Point(406, 189)
        Me.BtnProverbs.Name = "BtnProverbs"
        Me.BtnProverbs.Size = New System.Drawing.Size(121, 32)
        Me.BtnProverbs.TabIndex = 45
        Me.BtnProverbs.Text = "Proverbs"
        Me.BtnProverbs.UseVisualStyleBackColor = False
        Me.BtnProverbs.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(289, 189)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(115, 84)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 48
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(289, 41)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(102, 86)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 49
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(115, 146)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 46
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 179)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(102, 94)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 47
        Me.PictureBox1.TabStop = False
        '
        'FCulture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(534, 291)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BtnProverbs)
        Me.Controls.Add(Me.BtnCultureMonde)
        Me.Controls.Add(Me.BtnRegionCameroun)
        Me.Controls.Add(Me.BtnDepartementCameroun)
        Me.Controls.Add(Me.BtnBilinguisme)
        Me.Controls.Add(Me.CrisDesAnimaux)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(550, 330)
        Me.MinimumSize = New System.Drawing.Size(550, 330)
        Me.Name = "FCulture"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Culture"
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CrisDesAnimaux As System.Windows.Forms.Button
    Friend WithEvents BtnBilinguisme As System.Windows.Forms.Button
    Friend WithEvents BtnRegionCameroun As System.Windows.Forms.Button
    Friend WithEvents BtnDepartementCameroun As System.Windows.Forms.Button
    Friend WithEvents BtnCultureMonde As System.Windows.Forms.Button
    Friend WithEvents BtnProverbs As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
