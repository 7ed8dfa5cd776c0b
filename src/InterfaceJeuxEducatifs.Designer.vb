<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceJeuxEducatifs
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
        Me.JeuxEducatifs = New System.Windows.Forms.TabPage()
        Me.ChercherMot = New System.Windows.Forms.ComboBox()
        Me.Intrus = New System.Windows.Forms.ComboBox()
        Me.QuiManque = New System.Windows.Forms.ComboBox()
        Me.CliqueImage = New System.Windows.Forms.ComboBox()
        Me.Morale = New System.Windows.Forms.ComboBox()
        Me.JeuxVoiture = New System.Windows.Forms.ComboBox()
        Me.TabMatiere.SuspendLayout()
        Me.JeuxEducatifs.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.JeuxEducatifs)
        Me.TabMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMatiere.Location = New System.Drawing.Point(12, 0)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(566, 134)
        Me.TabMatiere.TabIndex = 0
        '
        'JeuxEducatifs
        '
        Me.JeuxEducatifs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.JeuxEducatifs.Controls.Add(Me.ChercherMot)
        Me.JeuxEducatifs.Controls.Add(Me.Intrus)
        Me.JeuxEducatifs.Controls.Add(Me.QuiManque)
        Me.JeuxEducatifs.Controls.Add(Me.CliqueImage)
        Me.JeuxEducatifs.Controls.Add(Me.Morale)
        Me.JeuxEducatifs.Controls.Add(Me.JeuxVoiture)
        Me.JeuxEducatifs.Location = New System.Drawing.Point(4, 27)
        Me.JeuxEducatifs.Name = "JeuxEducatifs"
        Me.JeuxEducatifs.Padding = New System.Windows.Forms.Padding(3)
        Me.JeuxEducatifs.Size = New System.Drawing.Size(558, 103)
        Me.JeuxEducatifs.TabIndex = 0
        Me.JeuxEducatifs.Text = "Jeux"
        '
        'ChercherMot
        '
        Me.ChercherMot.BackColor = System.Drawing.Color.Blue
        Me.ChercherMot.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChercherMot.ForeColor = System.Drawing.Color.White
        Me.ChercherMot.FormattingEnabled = True
        Me.ChercherMot.Location = New System.Drawing.Point(6, 6)
        Me.ChercherMot.Name = "ChercherMot"
        Me.ChercherMot.Size = New System.Drawing.Size(182, 27)
        Me.ChercherMot.TabIndex = 0
        Me.ChercherMot.Text = "Chercher le mot"
        '
        'Intrus
        '
        Me.Intrus.BackColor = System.Drawing.Color.Red
        Me.Intrus.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Intrus.ForeColor = System.Drawing.Color.White
        Me.Intrus.FormattingEnabled = True
        Me.Intrus.Location = New System.Drawing.Point(192, 6)
        Me.Intrus.Name = "Intrus"
        Me.Intrus.Size = New System.Drawing.Size(182, 27)
        Me.Intrus.TabIndex = 1
        Me.Intrus.Text = "Qui est l'intrus ?"
        '
        'QuiManque
        '
        Me.QuiManque.BackColor = System.Drawing.Color.Teal
        Me.QuiManque.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QuiManque.ForeColor = System.Drawing.Color.White
        Me.QuiManque.FormattingEnabled = True
        Me.QuiManque.Location = New System.Drawing.Point(378, 6)
        Me.QuiManque.Name = "QuiManque"
        Me.QuiManque.Size = New System.Drawing.Size(182, 27)
        Me.QuiManque.TabIndex = 2
        Me.QuiManque.Text = "Qui manque ?"
        '
        'CliqueImage
        '
        Me.CliqueImage.BackColor = System.Drawing.Color.Olive
        Me.CliqueImage.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CliqueImage.ForeColor = System.Drawing.Color.White
        Me.CliqueImage.FormattingEnabled = True
        Me.CliqueImage.Location = New System.Drawing.Point(6, 40)
        Me.CliqueImage.Name = "CliqueImage"
        Me.CliqueImage.Size = New System.Drawing.Size(182, 27)
        Me.CliqueImage.TabIndex = 3
        Me.CliqueImage.Text = "Clique sur l'image"
        '
        'Morale
        '
        Me.Morale.BackColor = System.Drawing.Color.Magenta
        Me.Morale.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Morale.ForeColor = System.Drawing.Color.White
        Me.Morale.FormattingEnabled = True
        Me.Morale.Location = New System.Drawing.Point(192, 40)
        Me.Morale.Name = "Morale"
        Me.Morale.Size = New System.Drawing.Size(182, 27)
        Me.Morale.TabIndex = 4
        Me.Morale.Text = "Jeux de moralité"
        '
        'JeuxVoiture
        '
        Me.JeuxVoiture.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.JeuxVoiture.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JeuxVoiture.ForeColor = System.Drawing.Color.White
        Me.JeuxVoiture.FormattingEnabled = True
        Me.JeuxVoiture.Location = New System.Drawing.Point(378, 40)
        Me.JeuxVoiture.Name = "JeuxVoiture"
        Me.JeuxVoiture.Size = New System.Drawing.Size(182, 27)
        Me.JeuxVoiture.TabIndex = 5
        Me.JeuxVoiture.Text = "Jeux voiture"
        '
        'InterfaceJeuxEducatifs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 140)
        Me.Controls.Add(Me.TabMatiere)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(606, 179)
        Me.MinimumSize = New System.Drawing.Size(606, 179)
        Me.Name = "InterfaceJeuxEducatifs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jeux Educatifs et test d'intelligence"
        Me.TabMatiere.ResumeLayout(False)
        Me.JeuxEducatifs.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents JeuxEducatifs As System.Windows.Forms.TabPage
    Friend WithEvents ChercherMot As System.Windows.Forms.ComboBox
    Friend WithEvents Intrus As System.Windows.Forms.ComboBox
    Friend WithEvents QuiManque As System.Windows.Forms.ComboBox
    Friend WithEvents CliqueImage As System.Windows.Forms.ComboBox
    Friend WithEvents Morale As System.Windows.Forms.ComboBox
    Friend WithEvents JeuxVoiture As System.Windows.Forms.ComboBox
End Class
