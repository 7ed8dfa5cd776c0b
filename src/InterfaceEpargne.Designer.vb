<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceEpargne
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
        Me.BtnNouvelleBanque = New System.Windows.Forms.Button
        Me.BtnNouveauGestionnaire = New System.Windows.Forms.Button
        Me.BtnNouvelleOpération = New System.Windows.Forms.Button
        Me.BtnNouveauCompte = New System.Windows.Forms.Button
        Me.BtnRecapBanque = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'BtnNouvelleBanque
        '
        Me.BtnNouvelleBanque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNouvelleBanque.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNouvelleBanque.ForeColor = System.Drawing.Color.Teal
        Me.BtnNouvelleBanque.Location = New System.Drawing.Point(27, 6)
        Me.BtnNouvelleBanque.Name = "BtnNouvelleBanque"
        Me.BtnNouvelleBanque.Size = New System.Drawing.Size(169, 35)
        Me.BtnNouvelleBanque.TabIndex = 60
        Me.BtnNouvelleBanque.Text = "Nouvelle banque"
        Me.BtnNouvelleBanque.UseVisualStyleBackColor = False
        '
        'BtnNouveauGestionnaire
        '
        Me.BtnNouveauGestionnaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNouveauGestionnaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNouveauGestionnaire.ForeColor = System.Drawing.Color.Teal
        Me.BtnNouveauGestionnaire.Location = New System.Drawing.Point(221, 6)
        Me.BtnNouveauGestionnaire.Name = "BtnNouveauGestionnaire"
        Me.BtnNouveauGestionnaire.Size = New System.Drawing.Size(185, 35)
        Me.BtnNouveauGestionnaire.TabIndex = 60
        Me.BtnNouveauGestionnaire.Text = "Nouveau gestionnaire"
        Me.BtnNouveauGestionnaire.UseVisualStyleBackColor = False
        '
        'BtnNouvelleOpération
        '
        Me.BtnNouvelleOpération.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNouvelleOpération.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNouvelleOpération.ForeColor = System.Drawing.Color.Teal
        Me.BtnNouvelleOpération.Location = New System.Drawing.Point(221, 47)
        Me.BtnNouvelleOpération.Name = "BtnNouvelleOpération"
        Me.BtnNouvelleOpération.Size = New System.Drawing.Size(185, 35)
        Me.BtnNouvelleOpération.TabIndex = 60
        Me.BtnNouvelleOpération.Text = "Nouvelle Opération"
        Me.BtnNouvelleOpération.UseVisualStyleBackColor = False
        '
        'BtnNouveauCompte
        '
        Me.BtnNouveauCompte.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnNouveauCompte.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNouveauCompte.ForeColor = System.Drawing.Color.Teal
        Me.BtnNouveauCompte.Location = New System.Drawing.Point(27, 47)
        Me.BtnNouveauCompte.Name = "BtnNouveauCompte"
        Me.BtnNouveauCompte.Size = New System.Drawing.Size(169, 35)
        Me.BtnNouveauCompte.TabIndex = 60
        Me.BtnNouveauCompte.Text = "Nouveau Compte"
        Me.BtnNouveauCompte.UseVisualStyleBackColor = False
        '
        'BtnRecapBanque
        '
        Me.BtnRecapBanque.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRecapBanque.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRecapBanque.ForeColor = System.Drawing.Color.Teal
        Me.BtnRecapBanque.Location = New System.Drawing.Point(27, 88)
        Me.BtnRecapBanque.Name = "BtnRecapBanque"
        Me.BtnRecapBanque.Size = New System.Drawing.Size(379, 35)
        Me.BtnRecapBanque.TabIndex = 60
        Me.BtnRecapBanque.Text = "Récapitulatif des opérations bancaires"
        Me.BtnRecapBanque.UseVisualStyleBackColor = False
        '
        'InterfaceEpargne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 141)
        Me.Controls.Add(Me.BtnNouveauCompte)
        Me.Controls.Add(Me.BtnRecapBanque)
        Me.Controls.Add(Me.BtnNouvelleOpération)
        Me.Controls.Add(Me.BtnNouveauGestionnaire)
        Me.Controls.Add(Me.BtnNouvelleBanque)
        Me.MaximumSize = New System.Drawing.Size(450, 180)
        Me.MinimumSize = New System.Drawing.Size(450, 180)
        Me.Name = "InterfaceEpargne"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface Epargne"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnNouvelleBanque As System.Windows.Forms.Button
    Friend WithEvents BtnNouveauGestionnaire As System.Windows.Forms.Button
    Friend WithEvents BtnNouvelleOpération As System.Windows.Forms.Button
    Friend WithEvents BtnNouveauCompte As System.Windows.Forms.Button
    Friend WithEvents BtnRecapBanque As System.Windows.Forms.Button
End Class
