<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceAdministration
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
        Me.BtnEnregistrerEnfant = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnBDRecherche = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnEnregistrerEnfant
        '
        Me.BtnEnregistrerEnfant.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnEnregistrerEnfant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnregistrerEnfant.ForeColor = System.Drawing.Color.White
        Me.BtnEnregistrerEnfant.Location = New System.Drawing.Point(11, 23)
        Me.BtnEnregistrerEnfant.Name = "BtnEnregistrerEnfant"
        Me.BtnEnregistrerEnfant.Size = New System.Drawing.Size(181, 59)
        Me.BtnEnregistrerEnfant.TabIndex = 25
        Me.BtnEnregistrerEnfant.Text = "Enregistrement des utilisateurs"
        Me.BtnEnregistrerEnfant.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(230, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(181, 59)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "Gestion compte utilisateur"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'BtnBDRecherche
        '
        Me.BtnBDRecherche.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnBDRecherche.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBDRecherche.ForeColor = System.Drawing.Color.White
        Me.BtnBDRecherche.Location = New System.Drawing.Point(11, 95)
        Me.BtnBDRecherche.Name = "BtnBDRecherche"
        Me.BtnBDRecherche.Size = New System.Drawing.Size(400, 40)
        Me.BtnBDRecherche.TabIndex = 26
        Me.BtnBDRecherche.Text = "Enrichir base recherche"
        Me.BtnBDRecherche.UseVisualStyleBackColor = False
        '
        'InterfaceAdministration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 151)
        Me.Controls.Add(Me.BtnBDRecherche)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnEnregistrerEnfant)
        Me.MaximumSize = New System.Drawing.Size(450, 190)
        Me.MinimumSize = New System.Drawing.Size(450, 190)
        Me.Name = "InterfaceAdministration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface Administration"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnEnregistrerEnfant As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BtnBDRecherche As System.Windows.Forms.Button
End Class
