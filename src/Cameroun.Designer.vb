<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cameroun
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cameroun))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Paix = New System.Windows.Forms.TextBox()
        Me.ChantFrancais = New System.Windows.Forms.TextBox()
        Me.Republic = New System.Windows.Forms.TextBox()
        Me.BtnChant = New System.Windows.Forms.Button()
        Me.BtnFrancais = New System.Windows.Forms.Button()
        Me.BtnAnglais = New System.Windows.Forms.Button()
        Me.ChantAnglais = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(494, 587)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(531, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(82, 55)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Paix
        '
        Me.Paix.BackColor = System.Drawing.Color.White
        Me.Paix.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Paix.Enabled = False
        Me.Paix.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Paix.Location = New System.Drawing.Point(638, 38)
        Me.Paix.Multiline = True
        Me.Paix.Name = "Paix"
        Me.Paix.Size = New System.Drawing.Size(272, 29)
        Me.Paix.TabIndex = 2
        Me.Paix.Text = "Paix - Travail - Patrie"
        Me.Paix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChantFrancais
        '
        Me.ChantFrancais.Enabled = False
        Me.ChantFrancais.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChantFrancais.Location = New System.Drawing.Point(512, 104)
        Me.ChantFrancais.Multiline = True
        Me.ChantFrancais.Name = "ChantFrancais"
        Me.ChantFrancais.Size = New System.Drawing.Size(409, 391)
        Me.ChantFrancais.TabIndex = 2
        Me.ChantFrancais.Text = resources.GetString("ChantFrancais.Text")
        '
        'Republic
        '
        Me.Republic.BackColor = System.Drawing.Color.White
        Me.Republic.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Republic.Enabled = False
        Me.Republic.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Republic.Location = New System.Drawing.Point(638, 12)
        Me.Republic.Multiline = True
        Me.Republic.Name = "Republic"
        Me.Republic.Size = New System.Drawing.Size(272, 29)
        Me.Republic.TabIndex = 2
        Me.Republic.Text = "République du Cameroun"
        Me.Republic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnChant
        '
        Me.BtnChant.BackColor = System.Drawing.Color.Green
        Me.BtnChant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChant.ForeColor = System.Drawing.Color.White
        Me.BtnChant.Location = New System.Drawing.Point(529, 533)
        Me.BtnChant.Name = "BtnChant"
        Me.BtnChant.Size = New System.Drawing.Size(73, 30)
        Me.BtnChant.TabIndex = 3
        Me.BtnChant.Text = "Chant"
        Me.BtnChant.UseVisualStyleBackColor = False
        '
        'BtnFrancais
        '
        Me.BtnFrancais.BackColor = System.Drawing.Color.Red
        Me.BtnFrancais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFrancais.ForeColor = System.Drawing.Color.White
        Me.BtnFrancais.Location = New System.Drawing.Point(649, 533)
        Me.BtnFrancais.Name = "BtnFrancais"
        Me.BtnFrancais.Size = New System.Drawing.Size(107, 30)
        Me.BtnFrancais.TabIndex = 3
        Me.BtnFrancais.Text = "Français"
        Me.BtnFrancais.UseVisualStyleBackColor = False
        '
        'BtnAnglais
        '
        Me.BtnAnglais.BackColor = System.Drawing.Color.Gold
        Me.BtnAnglais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAnglais.ForeColor = System.Drawing.Color.White
        Me.BtnAnglais.Location = New System.Drawing.Point(794, 533)
        Me.BtnAnglais.Name = "BtnAnglais"
        Me.BtnAnglais.Size = New System.Drawing.Size(107, 30)
        Me.BtnAnglais.TabIndex = 3
        Me.BtnAnglais.Text = "English"
        Me.BtnAnglais.UseVisualStyleBackColor = False
        '
        'ChantAnglais
        '
        Me.ChantAnglais.Enabled = False
        Me.ChantAnglais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChantAnglais.Location = New System.Drawing.Point(512, 104)
        Me.ChantAnglais.Multiline = True
        Me.ChantAnglais.Name = "ChantAnglais"
        Me.ChantAnglais.Size = New System.Drawing.Size(409, 391)
        Me.ChantAnglais.TabIndex = 2
        Me.ChantAnglais.Text = resources.GetString("ChantAnglais.Text")
        '
        'Cameroun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(924, 611)
        Me.Controls.Add(Me.BtnAnglais)
        Me.Controls.Add(Me.BtnFrancais)
        Me.Controls.Add(Me.BtnChant)
        Me.Controls.Add(Me.Republic)
        Me.Controls.Add(Me.Paix)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ChantFrancais)
        Me.Controls.Add(Me.ChantAnglais)
        Me.MaximumSize = New System.Drawing.Size(940, 650)
        Me.MinimumSize = New System.Drawing.Size(940, 650)
        Me.Name = "Cameroun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Le Cameroun"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Paix As System.Windows.Forms.TextBox
    Friend WithEvents ChantFrancais As System.Windows.Forms.TextBox
    Friend WithEvents Republic As System.Windows.Forms.TextBox
    Friend WithEvents BtnChant As System.Windows.Forms.Button
    Friend WithEvents BtnFrancais As System.Windows.Forms.Button
    Friend WithEvents BtnAnglais As System.Windows.Forms.Button
    Friend WithEvents ChantAnglais As System.Windows.Forms.TextBox
End Class
