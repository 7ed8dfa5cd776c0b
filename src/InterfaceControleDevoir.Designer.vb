<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceControleDevoir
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceControleDevoir))
        Me.BtnControleDevoirMaternelle = New System.Windows.Forms.Button()
        Me.BtnControleDevoirPrimaire = New System.Windows.Forms.Button()
        Me.BtnControleDevoirC1 = New System.Windows.Forms.Button()
        Me.BtnControleDevoirC2 = New System.Windows.Forms.Button()
        Me.BtnControleDevoirCulture = New System.Windows.Forms.Button()
        Me.BtnControleDevoirAutoEcole = New System.Windows.Forms.Button()
        Me.BtnDevoirNursery = New System.Windows.Forms.Button()
        Me.BtnDevoirPrimary = New System.Windows.Forms.Button()
        Me.BtnDevoirCycle1 = New System.Windows.Forms.Button()
        Me.BtnDevoirF1F5 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnControleDevoirMaternelle
        '
        Me.BtnControleDevoirMaternelle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnControleDevoirMaternelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControleDevoirMaternelle.ForeColor = System.Drawing.Color.White
        Me.BtnControleDevoirMaternelle.Location = New System.Drawing.Point(12, 12)
        Me.BtnControleDevoirMaternelle.Name = "BtnControleDevoirMaternelle"
        Me.BtnControleDevoirMaternelle.Size = New System.Drawing.Size(140, 40)
        Me.BtnControleDevoirMaternelle.TabIndex = 64
        Me.BtnControleDevoirMaternelle.Text = "Maternelle"
        Me.BtnControleDevoirMaternelle.UseVisualStyleBackColor = False
        '
        'BtnControleDevoirPrimaire
        '
        Me.BtnControleDevoirPrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnControleDevoirPrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControleDevoirPrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnControleDevoirPrimaire.Location = New System.Drawing.Point(12, 58)
        Me.BtnControleDevoirPrimaire.Name = "BtnControleDevoirPrimaire"
        Me.BtnControleDevoirPrimaire.Size = New System.Drawing.Size(140, 40)
        Me.BtnControleDevoirPrimaire.TabIndex = 64
        Me.BtnControleDevoirPrimaire.Text = "Primaire"
        Me.BtnControleDevoirPrimaire.UseVisualStyleBackColor = False
        '
        'BtnControleDevoirC1
        '
        Me.BtnControleDevoirC1.BackColor = System.Drawing.Color.Teal
        Me.BtnControleDevoirC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControleDevoirC1.ForeColor = System.Drawing.Color.White
        Me.BtnControleDevoirC1.Location = New System.Drawing.Point(335, 12)
        Me.BtnControleDevoirC1.Name = "BtnControleDevoirC1"
        Me.BtnControleDevoirC1.Size = New System.Drawing.Size(140, 40)
        Me.BtnControleDevoirC1.TabIndex = 64
        Me.BtnControleDevoirC1.Text = "Cycle 1"
        Me.BtnControleDevoirC1.UseVisualStyleBackColor = False
        '
        'BtnControleDevoirC2
        '
        Me.BtnControleDevoirC2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnControleDevoirC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControleDevoirC2.ForeColor = System.Drawing.Color.White
        Me.BtnControleDevoirC2.Location = New System.Drawing.Point(498, 12)
        Me.BtnControleDevoirC2.Name = "BtnControleDevoirC2"
        Me.BtnControleDevoirC2.Size = New System.Drawing.Size(140, 40)
        Me.BtnControleDevoirC2.TabIndex = 64
        Me.BtnControleDevoirC2.Text = "Cycle 2"
        Me.BtnControleDevoirC2.UseVisualStyleBackColor = False
        '
        'BtnControleDevoirCulture
        '
        Me.BtnControleDevoirCulture.BackColor = System.Drawing.Color.Teal
        Me.BtnControleDevoirCulture.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControleDevoirCulture.ForeColor = System.Drawing.Color.White
        Me.BtnControleDevoirCulture.Location = New System.Drawing.Point(12, 180)
        Me.BtnControleDevoirCulture.Name = "BtnControleDevoirCulture"
        Me.BtnControleDevoirCulture.Size = New System.Drawing.Size(140, 40)
        Me.BtnControleDevoirCulture.TabIndex = 64
        Me.BtnControleDevoirCulture.Text = "Culture"
        Me.BtnControleDevoirCulture.UseVisualStyleBackColor = False
        '
        'BtnControleDevoirAutoEcole
        '
        Me.BtnControleDevoirAutoEcole.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnControleDevoirAutoEcole.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControleDevoirAutoEcole.ForeColor = System.Drawing.Color.White
        Me.BtnControleDevoirAutoEcole.Location = New System.Drawing.Point(173, 180)
        Me.BtnControleDevoirAutoEcole.Name = "BtnControleDevoirAutoEcole"
        Me.BtnControleDevoirAutoEcole.Size = New System.Drawing.Size(140, 40)
        Me.BtnControleDevoirAutoEcole.TabIndex = 64
        Me.BtnControleDevoirAutoEcole.Text = "Auto école"
        Me.BtnControleDevoirAutoEcole.UseVisualStyleBackColor = False
        '
        'BtnDevoirNursery
        '
        Me.BtnDevoirNursery.BackColor = System.Drawing.Color.Teal
        Me.BtnDevoirNursery.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevoirNursery.ForeColor = System.Drawing.Color.White
        Me.BtnDevoirNursery.Location = New System.Drawing.Point(172, 12)
        Me.BtnDevoirNursery.Name = "BtnDevoirNursery"
        Me.BtnDevoirNursery.Size = New System.Drawing.Size(140, 40)
        Me.BtnDevoirNursery.TabIndex = 64
        Me.BtnDevoirNursery.Text = "Nursery"
        Me.BtnDevoirNursery.UseVisualStyleBackColor = False
        '
        'BtnDevoirPrimary
        '
        Me.BtnDevoirPrimary.BackColor = System.Drawing.Color.Teal
        Me.BtnDevoirPrimary.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevoirPrimary.ForeColor = System.Drawing.Color.White
        Me.BtnDevoirPrimary.Location = New System.Drawing.Point(173, 58)
        Me.BtnDevoirPrimary.Name = "BtnDevoirPrimary"
        Me.BtnDevoirPrimary.Size = New System.Drawing.Size(140, 40)
        Me.BtnDevoirPrimary.TabIndex = 64
        Me.BtnDevoirPrimary.Text = "Primary"
        Me.BtnDevoirPrimary.UseVisualStyleBackColor = False
        '
        'BtnDevoirCycle1
        '
        Me.BtnDevoirCycle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDevoirCycle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevoirCycle1.ForeColor = System.Drawing.Color.White
        Me.BtnDevoirCycle1.Location = New System.Drawing.Point(12, 104)
        Me.BtnDevoirCycle1.Name = "BtnDevoirCycle1"
        Me.BtnDevoirCycle1.Size = New System.Drawing.Size(140, 40)
        Me.BtnDevoirCycle1.TabIndex = 64
        Me.BtnDevoirCycle1.Text = "Secondaire"
        Me.BtnDevoirCycle1.UseVisualStyleBackColor = False
        '
        'BtnDevoirF1F5
        '
        Me.BtnDevoirF1F5.BackColor = System.Drawing.Color.Teal
        Me.BtnDevoirF1F5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevoirF1F5.ForeColor = System.Drawing.Color.White
        Me.BtnDevoirF1F5.Location = New System.Drawing.Point(173, 104)
        Me.BtnDevoirF1F5.Name = "BtnDevoirF1F5"
        Me.BtnDevoirF1F5.Size = New System.Drawing.Size(140, 40)
        Me.BtnDevoirF1F5.TabIndex = 64
        Me.BtnDevoirF1F5.Text = "Secondary"
        Me.BtnDevoirF1F5.UseVisualStyleBackColor = False
        '
        'InterfaceControleDevoir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(324, 151)
        Me.Controls.Add(Me.BtnControleDevoirC2)
        Me.Controls.Add(Me.BtnControleDevoirC1)
        Me.Controls.Add(Me.BtnDevoirF1F5)
        Me.Controls.Add(Me.BtnDevoirPrimary)
        Me.Controls.Add(Me.BtnControleDevoirPrimaire)
        Me.Controls.Add(Me.BtnDevoirCycle1)
        Me.Controls.Add(Me.BtnControleDevoirAutoEcole)
        Me.Controls.Add(Me.BtnDevoirNursery)
        Me.Controls.Add(Me.BtnControleDevoirCulture)
        Me.Controls.Add(Me.BtnControleDevoirMaternelle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(340, 190)
        Me.MinimumSize = New System.Drawing.Size(340, 190)
        Me.Name = "InterfaceControleDevoir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HomeWork - Devoirs"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnControleDevoirMaternelle As System.Windows.Forms.Button
    Friend WithEvents BtnControleDevoirPrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnControleDevoirC1 As System.Windows.Forms.Button
    Friend WithEvents BtnControleDevoirC2 As System.Windows.Forms.Button
    Friend WithEvents BtnControleDevoirCulture As System.Windows.Forms.Button
    Friend WithEvents BtnControleDevoirAutoEcole As System.Windows.Forms.Button
    Friend WithEvents BtnDevoirNursery As System.Windows.Forms.Button
    Friend WithEvents BtnDevoirPrimary As System.Windows.Forms.Button
    Friend WithEvents BtnDevoirCycle1 As System.Windows.Forms.Button
    Friend WithEvents BtnDevoirF1F5 As System.Windows.Forms.Button
End Class
