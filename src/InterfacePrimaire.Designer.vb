<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfacePrimaire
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
        Me.TabMatiere = New System.Windows.Forms.TabControl()
        Me.MatierePrimaire = New System.Windows.Forms.TabPage()
        Me.FrancaisPF = New System.Windows.Forms.ComboBox()
        Me.Maths_Primaire = New System.Windows.Forms.ComboBox()
        Me.CulturePF = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnCepCultureGenerale = New System.Windows.Forms.Button()
        Me.BtnCepMathematique = New System.Windows.Forms.Button()
        Me.BtnCepTIC = New System.Windows.Forms.Button()
        Me.BtnPrepaCep = New System.Windows.Forms.Button()
        Me.BtnDevoirPrimaire = New System.Windows.Forms.Button()
        Me.TabMatiere.SuspendLayout()
        Me.MatierePrimaire.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.MatierePrimaire)
        Me.TabMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMatiere.Location = New System.Drawing.Point(12, 0)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(566, 214)
        Me.TabMatiere.TabIndex = 0
        '
        'MatierePrimaire
        '
        Me.MatierePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MatierePrimaire.Controls.Add(Me.FrancaisPF)
        Me.MatierePrimaire.Controls.Add(Me.Maths_Primaire)
        Me.MatierePrimaire.Controls.Add(Me.CulturePF)
        Me.MatierePrimaire.Controls.Add(Me.GroupBox1)
        Me.MatierePrimaire.Controls.Add(Me.BtnDevoirPrimaire)
        Me.MatierePrimaire.Location = New System.Drawing.Point(4, 27)
        Me.MatierePrimaire.Name = "MatierePrimaire"
        Me.MatierePrimaire.Padding = New System.Windows.Forms.Padding(3)
        Me.MatierePrimaire.Size = New System.Drawing.Size(558, 183)
        Me.MatierePrimaire.TabIndex = 0
        Me.MatierePrimaire.Text = "Matières"
        '
        'FrancaisPF
        '
        Me.FrancaisPF.BackColor = System.Drawing.Color.Blue
        Me.FrancaisPF.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrancaisPF.ForeColor = System.Drawing.Color.White
        Me.FrancaisPF.FormattingEnabled = True
        Me.FrancaisPF.Location = New System.Drawing.Point(6, 6)
        Me.FrancaisPF.Name = "FrancaisPF"
        Me.FrancaisPF.Size = New System.Drawing.Size(182, 27)
        Me.FrancaisPF.TabIndex = 0
        Me.FrancaisPF.Text = "Français"
        '
        'Maths_Primaire
        '
        Me.Maths_Primaire.BackColor = System.Drawing.Color.Red
        Me.Maths_Primaire.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Maths_Primaire.ForeColor = System.Drawing.Color.White
        Me.Maths_Primaire.FormattingEnabled = True
        Me.Maths_Primaire.Location = New System.Drawing.Point(192, 6)
        Me.Maths_Primaire.Name = "Maths_Primaire"
        Me.Maths_Primaire.Size = New System.Drawing.Size(182, 27)
        Me.Maths_Primaire.TabIndex = 1
        Me.Maths_Primaire.Text = "Mathématiques"
        '
        'CulturePF
        '
        Me.CulturePF.BackColor = System.Drawing.Color.Teal
        Me.CulturePF.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CulturePF.ForeColor = System.Drawing.Color.White
        Me.CulturePF.FormattingEnabled = True
        Me.CulturePF.Location = New System.Drawing.Point(378, 6)
        Me.CulturePF.Name = "CulturePF"
        Me.CulturePF.Size = New System.Drawing.Size(182, 27)
        Me.CulturePF.TabIndex = 2
        Me.CulturePF.Text = "Culture"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnCepCultureGenerale)
        Me.GroupBox1.Controls.Add(Me.BtnCepMathematique)
        Me.GroupBox1.Controls.Add(Me.BtnCepTIC)
        Me.GroupBox1.Controls.Add(Me.BtnPrepaCep)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(554, 84)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CEP et Concours"
        '
        'BtnCepCultureGenerale
        '
        Me.BtnCepCultureGenerale.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCepCultureGenerale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCepCultureGenerale.ForeColor = System.Drawing.Color.White
        Me.BtnCepCultureGenerale.Location = New System.Drawing.Point(6, 20)
        Me.BtnCepCultureGenerale.Name = "BtnCepCultureGenerale"
        Me.BtnCepCultureGenerale.Size = New System.Drawing.Size(176, 32)
        Me.BtnCepCultureGenerale.TabIndex = 0
        Me.BtnCepCultureGenerale.Text = "Culture générale"
        Me.BtnCepCultureGenerale.UseVisualStyleBackColor = False
        '
        'BtnCepMathematique
        '
        Me.BtnCepMathematique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCepMathematique.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCepMathematique.ForeColor = System.Drawing.Color.White
        Me.BtnCepMathematique.Location = New System.Drawing.Point(188, 20)
        Me.BtnCepMathematique.Name = "BtnCepMathematique"
        Me.BtnCepMathematique.Size = New System.Drawing.Size(176, 32)
        Me.BtnCepMathematique.TabIndex = 1
        Me.BtnCepMathematique.Text = "Mathématiques"
        Me.BtnCepMathematique.UseVisualStyleBackColor = False
        '
        'BtnCepTIC
        '
        Me.BtnCepTIC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCepTIC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCepTIC.ForeColor = System.Drawing.Color.White
        Me.BtnCepTIC.Location = New System.Drawing.Point(370, 20)
        Me.BtnCepTIC.Name = "BtnCepTIC"
        Me.BtnCepTIC.Size = New System.Drawing.Size(176, 32)
        Me.BtnCepTIC.TabIndex = 2
        Me.BtnCepTIC.Text = "TIC"
        Me.BtnCepTIC.UseVisualStyleBackColor = False
        '
        'BtnPrepaCep
        '
        Me.BtnPrepaCep.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnPrepaCep.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrepaCep.ForeColor = System.Drawing.Color.White
        Me.BtnPrepaCep.Location = New System.Drawing.Point(6, 54)
        Me.BtnPrepaCep.Name = "BtnPrepaCep"
        Me.BtnPrepaCep.Size = New System.Drawing.Size(176, 32)
        Me.BtnPrepaCep.TabIndex = 3
        Me.BtnPrepaCep.Text = "Préparation au CEP"
        Me.BtnPrepaCep.UseVisualStyleBackColor = False
        '
        'BtnDevoirPrimaire
        '
        Me.BtnDevoirPrimaire.BackColor = System.Drawing.Color.Blue
        Me.BtnDevoirPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevoirPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnDevoirPrimaire.Location = New System.Drawing.Point(6, 136)
        Me.BtnDevoirPrimaire.Name = "BtnDevoirPrimaire"
        Me.BtnDevoirPrimaire.Size = New System.Drawing.Size(182, 32)
        Me.BtnDevoirPrimaire.TabIndex = 4
        Me.BtnDevoirPrimaire.Text = "Devoirs"
        Me.BtnDevoirPrimaire.UseVisualStyleBackColor = False
        '
        'InterfacePrimaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 220)
        Me.Controls.Add(Me.TabMatiere)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(606, 259)
        Me.MinimumSize = New System.Drawing.Size(606, 259)
        Me.Name = "InterfacePrimaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les matières du Primaire"
        Me.TabMatiere.ResumeLayout(False)
        Me.MatierePrimaire.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents MatierePrimaire As System.Windows.Forms.TabPage
    Friend WithEvents FrancaisPF As System.Windows.Forms.ComboBox
    Friend WithEvents Maths_Primaire As System.Windows.Forms.ComboBox
    Friend WithEvents CulturePF As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnCepCultureGenerale As System.Windows.Forms.Button
    Friend WithEvents BtnCepMathematique As System.Windows.Forms.Button
    Friend WithEvents BtnCepTIC As System.Windows.Forms.Button
    Friend WithEvents BtnPrepaCep As System.Windows.Forms.Button
    Friend WithEvents BtnDevoirPrimaire As System.Windows.Forms.Button
End Class
