<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoEcoleSimulateur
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
    'Ne la modifiez pas à l'aide de l'Éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BtnCroisement = New System.Windows.Forms.Button()
        Me.BtnDepassement = New System.Windows.Forms.Button()
        Me.BtnDeplacement = New System.Windows.Forms.Button()
        Me.BtnLigneContinue = New System.Windows.Forms.Button()
        Me.BtnIntersection1 = New System.Windows.Forms.Button()
        Me.BtnIntersection1Revision = New System.Windows.Forms.Button()
        Me.BtnIntersection2 = New System.Windows.Forms.Button()
        Me.BtnIntersection2Revision = New System.Windows.Forms.Button()
        Me.BtnIntersection3 = New System.Windows.Forms.Button()
        Me.BtnIntersection3Revision = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnCroisement
        '
        Me.BtnCroisement.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCroisement.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCroisement.ForeColor = System.Drawing.Color.White
        Me.BtnCroisement.Location = New System.Drawing.Point(12, 12)
        Me.BtnCroisement.Name = "BtnCroisement"
        Me.BtnCroisement.Size = New System.Drawing.Size(150, 44)
        Me.BtnCroisement.TabIndex = 0
        Me.BtnCroisement.Text = "Croisement"
        Me.BtnCroisement.UseVisualStyleBackColor = False
        '
        'BtnDepassement
        '
        Me.BtnDepassement.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDepassement.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDepassement.ForeColor = System.Drawing.Color.White
        Me.BtnDepassement.Location = New System.Drawing.Point(173, 12)
        Me.BtnDepassement.Name = "BtnDepassement"
        Me.BtnDepassement.Size = New System.Drawing.Size(150, 44)
        Me.BtnDepassement.TabIndex = 1
        Me.BtnDepassement.Text = "Dépassement"
        Me.BtnDepassement.UseVisualStyleBackColor = False
        '
        'BtnDeplacement
        '
        Me.BtnDeplacement.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDeplacement.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDeplacement.ForeColor = System.Drawing.Color.White
        Me.BtnDeplacement.Location = New System.Drawing.Point(12, 66)
        Me.BtnDeplacement.Name = "BtnDeplacement"
        Me.BtnDeplacement.Size = New System.Drawing.Size(150, 44)
        Me.BtnDeplacement.TabIndex = 2
        Me.BtnDeplacement.Text = "Déplacement"
        Me.BtnDeplacement.UseVisualStyleBackColor = False
        '
        'BtnLigneContinue
        '
        Me.BtnLigneContinue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnLigneContinue.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLigneContinue.ForeColor = System.Drawing.Color.White
        Me.BtnLigneContinue.Location = New System.Drawing.Point(173, 66)
        Me.BtnLigneContinue.Name = "BtnLigneContinue"
        Me.BtnLigneContinue.Size = New System.Drawing.Size(150, 44)
        Me.BtnLigneContinue.TabIndex = 3
        Me.BtnLigneContinue.Text = "Ligne continue"
        Me.BtnLigneContinue.UseVisualStyleBackColor = False
        '
        'BtnIntersection1
        '
        Me.BtnIntersection1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIntersection1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIntersection1.ForeColor = System.Drawing.Color.White
        Me.BtnIntersection1.Location = New System.Drawing.Point(12, 120)
        Me.BtnIntersection1.Name = "BtnIntersection1"
        Me.BtnIntersection1.Size = New System.Drawing.Size(150, 44)
        Me.BtnIntersection1.TabIndex = 4
        Me.BtnIntersection1.Text = "Intersection 1"
        Me.BtnIntersection1.UseVisualStyleBackColor = False
        '
        'BtnIntersection1Revision
        '
        Me.BtnIntersection1Revision.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIntersection1Revision.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIntersection1Revision.ForeColor = System.Drawing.Color.White
        Me.BtnIntersection1Revision.Location = New System.Drawing.Point(173, 120)
        Me.BtnIntersection1Revision.Name = "BtnIntersection1Revision"
        Me.BtnIntersection1Revision.Size = New System.Drawing.Size(150, 44)
        Me.BtnIntersection1Revision.TabIndex = 5
        Me.BtnIntersection1Revision.Text = "Révision intersection 1"
        Me.BtnIntersection1Revision.UseVisualStyleBackColor = False
        '
        'BtnIntersection2
        '
        Me.BtnIntersection2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIntersection2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIntersection2.ForeColor = System.Drawing.Color.White
        Me.BtnIntersection2.Location = New System.Drawing.Point(12, 174)
        Me.BtnIntersection2.Name = "BtnIntersection2"
        Me.BtnIntersection2.Size = New System.Drawing.Size(150, 44)
        Me.BtnIntersection2.TabIndex = 6
        Me.BtnIntersection2.Text = "Intersection 2"
        Me.BtnIntersection2.UseVisualStyleBackColor = False
        '
        'BtnIntersection2Revision
        '
        Me.BtnIntersection2Revision.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIntersection2Revision.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIntersection2Revision.ForeColor = System.Drawing.Color.White
        Me.BtnIntersection2Revision.Location = New System.Drawing.Point(173, 174)
        Me.BtnIntersection2Revision.Name = "BtnIntersection2Revision"
        Me.BtnIntersection2Revision.Size = New System.Drawing.Size(150, 44)
        Me.BtnIntersection2Revision.TabIndex = 7
        Me.BtnIntersection2Revision.Text = "Révision intersection 2"
        Me.BtnIntersection2Revision.UseVisualStyleBackColor = False
        '
        'BtnIntersection3
        '
        Me.BtnIntersection3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIntersection3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIntersection3.ForeColor = System.Drawing.Color.White
        Me.BtnIntersection3.Location = New System.Drawing.Point(12, 228)
        Me.BtnIntersection3.Name = "BtnIntersection3"
        Me.BtnIntersection3.Size = New System.Drawing.Size(150, 44)
        Me.BtnIntersection3.TabIndex = 8
        Me.BtnIntersection3.Text = "Intersection 3"
        Me.BtnIntersection3.UseVisualStyleBackColor = False
        '
        'BtnIntersection3Revision
        '
        Me.BtnIntersection3Revision.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnIntersection3Revision.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIntersection3Revision.ForeColor = System.Drawing.Color.White
        Me.BtnIntersection3Revision.Location = New System.Drawing.Point(173, 228)
        Me.BtnIntersection3Revision.Name = "BtnIntersection3Revision"
        Me.BtnIntersection3Revision.Size = New System.Drawing.Size(150, 44)
        Me.BtnIntersection3Revision.TabIndex = 9
        Me.BtnIntersection3Revision.Text = "Révision intersection 3"
        Me.BtnIntersection3Revision.UseVisualStyleBackColor = False
        '
        'AutoEcoleSimulateur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(324, 282)
        Me.Controls.Add(Me.BtnIntersection3Revision)
        Me.Controls.Add(Me.BtnIntersection3)
        Me.Controls.Add(Me.BtnIntersection2Revision)
        Me.Controls.Add(Me.BtnIntersection2)
        Me.Controls.Add(Me.BtnIntersection1Revision)
        Me.Controls.Add(Me.BtnIntersection1)
        Me.Controls.Add(Me.BtnLigneContinue)
        Me.Controls.Add(Me.BtnDeplacement)
        Me.Controls.Add(Me.BtnDepassement)
        Me.Controls.Add(Me.BtnCroisement)
        Me.MaximizeBox = False
        Me.Name = "AutoEcoleSimulateur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Simulateurs AutoEcole"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnCroisement As System.Windows.Forms.Button
    Friend WithEvents BtnDepassement As System.Windows.Forms.Button
    Friend WithEvents BtnDeplacement As System.Windows.Forms.Button
    Friend WithEvents BtnLigneContinue As System.Windows.Forms.Button
    Friend WithEvents BtnIntersection1 As System.Windows.Forms.Button
    Friend WithEvents BtnIntersection1Revision As System.Windows.Forms.Button
    Friend WithEvents BtnIntersection2 As System.Windows.Forms.Button
    Friend WithEvents BtnIntersection2Revision As System.Windows.Forms.Button
    Friend WithEvents BtnIntersection3 As System.Windows.Forms.Button
    Friend WithEvents BtnIntersection3Revision As System.Windows.Forms.Button
End Class
