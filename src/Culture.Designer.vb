<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Culture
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Culture))
        Me.CrisDesAnimaux = New System.Windows.Forms.Button()
        Me.BtnCultureMonde = New System.Windows.Forms.Button()
        Me.BtnRegionCameroun = New System.Windows.Forms.Button()
        Me.BtnDepartementCameroun = New System.Windows.Forms.Button()
        Me.BtnBilinguisme = New System.Windows.Forms.Button()
        Me.BtnProverbes = New System.Windows.Forms.Button()
        Me.BtnIdentitePays = New System.Windows.Forms.Button()
        Me.BtnMetsCamerounais = New System.Windows.Forms.Button()
        Me.BtnCameroun = New System.Windows.Forms.Button()
        Me.BtnFamilleAnimaux = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.BtnRegionCamerounRecherche = New System.Windows.Forms.Button()
        Me.BtnDepartementCamerounRecherche = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CrisDesAnimaux
        '
        Me.CrisDesAnimaux.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CrisDesAnimaux.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CrisDesAnimaux.ForeColor = System.Drawing.Color.White
        Me.CrisDesAnimaux.Location = New System.Drawing.Point(659, 62)
        Me.CrisDesAnimaux.Name = "CrisDesAnimaux"
        Me.CrisDesAnimaux.Size = New System.Drawing.Size(113, 33)
        Me.CrisDesAnimaux.TabIndex = 40
        Me.CrisDesAnimaux.Text = "Cris "
        Me.CrisDesAnimaux.UseVisualStyleBackColor = False
        Me.CrisDesAnimaux.Visible = False
        '
        'BtnCultureMonde
        '
        Me.BtnCultureMonde.BackColor = System.Drawing.Color.Purple
        Me.BtnCultureMonde.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCultureMonde.ForeColor = System.Drawing.Color.White
        Me.BtnCultureMonde.Location = New System.Drawing.Point(270, 412)
        Me.BtnCultureMonde.Name = "BtnCultureMonde"
        Me.BtnCultureMonde.Size = New System.Drawing.Size(141, 30)
        Me.BtnCultureMonde.TabIndex = 40
        Me.BtnCultureMonde.Text = "Culture"
        Me.BtnCultureMonde.UseVisualStyleBackColor = False
        Me.BtnCultureMonde.Visible = False
        '
        'BtnRegionCameroun
        '
        Me.BtnRegionCameroun.BackColor = System.Drawing.Color.Red
        Me.BtnRegionCameroun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegionCameroun.ForeColor = System.Drawing.Color.White
        Me.BtnRegionCameroun.Location = New System.Drawing.Point(270, 86)
        Me.BtnRegionCameroun.Name = "BtnRegionCameroun"
        Me.BtnRegionCameroun.Size = New System.Drawing.Size(152, 33)
        Me.BtnRegionCameroun.TabIndex = 40
        Me.BtnRegionCameroun.Text = "Régions 2"
        Me.BtnRegionCameroun.UseVisualStyleBackColor = False
        Me.BtnRegionCameroun.Visible = False
        '
        'BtnDepartementCameroun
        '
        Me.BtnDepartementCameroun.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDepartementCameroun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDepartementCameroun.ForeColor = System.Drawing.Color.White
        Me.BtnDepartementCameroun.Location = New System.Drawing.Point(270, 159)
        Me.BtnDepartementCameroun.Name = "BtnDepartementCameroun"
        Me.BtnDepartementCameroun.Size = New System.Drawing.Size(152, 36)
        Me.BtnDepartementCameroun.TabIndex = 40
        Me.BtnDepartementCameroun.Text = "Départements 2"
        Me.BtnDepartementCameroun.UseVisualStyleBackColor = False
        Me.BtnDepartementCameroun.Visible = False
        '
        'BtnBilinguisme
        '
        Me.BtnBilinguisme.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnBilinguisme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBilinguisme.ForeColor = System.Drawing.Color.White
        Me.BtnBilinguisme.Location = New System.Drawing.Point(659, 412)
        Me.BtnBilinguisme.Name = "BtnBilinguisme"
        Me.BtnBilinguisme.Size = New System.Drawing.Size(112, 34)
        Me.BtnBilinguisme.TabIndex = 40
        Me.BtnBilinguisme.Text = "Bilinguisme"
        Me.BtnBilinguisme.UseVisualStyleBackColor = False
        Me.BtnBilinguisme.Visible = False
        '
        'BtnProverbes
        '
        Me.BtnProverbes.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnProverbes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProverbes.ForeColor = System.Drawing.Color.White
        Me.BtnProverbes.Location = New System.Drawing.Point(659, 335)
        Me.BtnProverbes.Name = "BtnProverbes"
        Me.BtnProverbes.Size = New System.Drawing.Size(112, 32)
        Me.BtnProverbes.TabIndex = 40
        Me.BtnProverbes.Text = "Proverbes"
        Me.BtnProverbes.UseVisualStyleBackColor = False
        Me.BtnProverbes.Visible = False
        '
        'BtnIdentitePays
        '
        Me.BtnIdentitePays.BackColor = System.Drawing.Color.Purple
        Me.BtnIdentitePays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIdentitePays.ForeColor = System.Drawing.Color.White
        Me.BtnIdentitePays.Location = New System.Drawing.Point(269, 323)
        Me.BtnIdentitePays.Name = "BtnIdentitePays"
        Me.BtnIdentitePays.Size = New System.Drawing.Size(142, 32)
        Me.BtnIdentitePays.TabIndex = 40
        Me.BtnIdentitePays.Text = "Carte"
        Me.BtnIdentitePays.UseVisualStyleBackColor = False
        Me.BtnIdentitePays.Visible = False
        '
        'BtnMetsCamerounais
        '
        Me.BtnMetsCamerounais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnMetsCamerounais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMetsCamerounais.ForeColor = System.Drawing.Color.White
        Me.BtnMetsCamerounais.Location = New System.Drawing.Point(270, 196)
        Me.BtnMetsCamerounais.Name = "BtnMetsCamerounais"
        Me.BtnMetsCamerounais.Size = New System.Drawing.Size(152, 33)
        Me.BtnMetsCamerounais.TabIndex = 40
        Me.BtnMetsCamerounais.Text = "Mets"
        Me.BtnMetsCamerounais.UseVisualStyleBackColor = False
        Me.BtnMetsCamerounais.Visible = False
        '
        'BtnCameroun
        '
        Me.BtnCameroun.BackColor = System.Drawing.Color.Green
        Me.BtnCameroun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCameroun.ForeColor = System.Drawing.Color.White
        Me.BtnCameroun.Location = New System.Drawing.Point(269, 12)
        Me.BtnCameroun.Name = "BtnCameroun"
        Me.BtnCameroun.Size = New System.Drawing.Size(153, 31)
        Me.BtnCameroun.TabIndex = 40
        Me.BtnCameroun.Text = "Cameroun"
        Me.BtnCameroun.UseVisualStyleBackColor = False
        Me.BtnCameroun.Visible = False
        '
        'BtnFamilleAnimaux
        '
        Me.BtnFamilleAnimaux.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnFamilleAnimaux.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFamilleAnimaux.ForeColor = System.Drawing.Color.White
        Me.BtnFamilleAnimaux.Location = New System.Drawing.Point(659, 160)
        Me.BtnFamilleAnimaux.Name = "BtnFamilleAnimaux"
        Me.BtnFamilleAnimaux.Size = New System.Drawing.Size(113, 31)
        Me.BtnFamilleAnimaux.TabIndex = 40
        Me.BtnFamilleAnimaux.Text = "Famille"
        Me.BtnFamilleAnimaux.UseVisualStyleBackColor = False
        Me.BtnFamilleAnimaux.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(466, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(177, 156)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(242, 260)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 41
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(12, 297)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(242, 167)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 41
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(456, 310)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(187, 154)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 41
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(12, 13)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(39, 30)
        Me.PictureBox5.TabIndex = 41
        Me.PictureBox5.TabStop = False
        '
        'BtnRegionCamerounRecherche
        '
        Me.BtnRegionCamerounRecherche.BackColor = System.Drawing.Color.Green
        Me.BtnRegionCamerounRecherche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRegionCamerounRecherche.ForeColor = System.Drawing.Color.White
        Me.BtnRegionCamerounRecherche.Location = New System.Drawing.Point(269, 50)
        Me.BtnRegionCamerounRecherche.Name = "BtnRegionCamerounRecherche"
        Me.BtnRegionCamerounRecherche.Size = New System.Drawing.Size(153, 33)
        Me.BtnRegionCamerounRecherche.TabIndex = 40
        Me.BtnRegionCamerounRecherche.Text = "Régions 1"
        Me.BtnRegionCamerounRecherche.UseVisualStyleBackColor = False
        '
        'BtnDepartementCamerounRecherche
        '
        Me.BtnDepartementCamerounRecherche.BackColor = System.Drawing.Color.Red
        Me.BtnDepartementCamerounRecherche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDepartementCamerounRecherche.ForeColor = System.Drawing.Color.White
        Me.BtnDepartementCamerounRecherche.Location = New System.Drawing.Point(270, 121)
        Me.BtnDepartementCamerounRecherche.Name = "BtnDepartementCamerounRecherche"
        Me.BtnDepartementCamerounRecherche.Size = New System.Drawing.Size(152, 36)
        Me.BtnDepartementCamerounRecherche.TabIndex = 40
        Me.BtnDepartementCamerounRecherche.Text = "Départements 1"
        Me.BtnDepartementCamerounRecherche.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(269, 235)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(152, 33)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "Mets - Patisserie"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Culture
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(784, 491)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BtnProverbes)
        Me.Controls.Add(Me.BtnCameroun)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnMetsCamerounais)
        Me.Controls.Add(Me.BtnIdentitePays)
        Me.Controls.Add(Me.BtnCultureMonde)
        Me.Controls.Add(Me.BtnBilinguisme)
        Me.Controls.Add(Me.BtnRegionCamerounRecherche)
        Me.Controls.Add(Me.BtnRegionCameroun)
        Me.Controls.Add(Me.BtnDepartementCamerounRecherche)
        Me.Controls.Add(Me.BtnDepartementCameroun)
        Me.Controls.Add(Me.BtnFamilleAnimaux)
        Me.Controls.Add(Me.CrisDesAnimaux)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(800, 530)
        Me.MinimumSize = New System.Drawing.Size(800, 530)
        Me.Name = "Culture"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Culture du Monde"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CrisDesAnimaux As System.Windows.Forms.Button
    Friend WithEvents BtnCultureMonde As System.Windows.Forms.Button
    Friend WithEvents BtnRegionCameroun As System.Windows.Forms.Button
    Friend WithEvents BtnDepartementCameroun As System.Windows.Forms.Button
    Friend WithEvents BtnBilinguisme As System.Windows.Forms.Button
    Friend WithEvents BtnProverbes As System.Windows.Forms.Button
    Friend WithEvents BtnIdentitePays As System.Windows.Forms.Button
    Friend WithEvents BtnMetsCamerounais As System.Windows.Forms.Button
    Friend WithEvents BtnCameroun As System.Windows.Forms.Button
    Friend WithEvents BtnFamilleAnimaux As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents BtnRegionCamerounRecherche As System.Windows.Forms.Button
    Friend WithEvents BtnDepartementCamerounRecherche As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
