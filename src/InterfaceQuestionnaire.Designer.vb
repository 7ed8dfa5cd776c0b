<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceQuestionnaire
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceQuestionnaire))
        Me.BtnQuestionnairePrimaire = New System.Windows.Forms.Button()
        Me.BtnOutilQuestionnaire = New System.Windows.Forms.Button()
        Me.BtnQuestionnaire = New System.Windows.Forms.Button()
        Me.BtnDevoirQuestionnaire = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnQuestionnairePrimaire
        '
        Me.BtnQuestionnairePrimaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnQuestionnairePrimaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuestionnairePrimaire.ForeColor = System.Drawing.Color.White
        Me.BtnQuestionnairePrimaire.Location = New System.Drawing.Point(12, 12)
        Me.BtnQuestionnairePrimaire.Name = "BtnQuestionnairePrimaire"
        Me.BtnQuestionnairePrimaire.Size = New System.Drawing.Size(133, 38)
        Me.BtnQuestionnairePrimaire.TabIndex = 45
        Me.BtnQuestionnairePrimaire.Text = "Primaire"
        Me.BtnQuestionnairePrimaire.UseVisualStyleBackColor = False
        '
        'BtnOutilQuestionnaire
        '
        Me.BtnOutilQuestionnaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnOutilQuestionnaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOutilQuestionnaire.ForeColor = System.Drawing.Color.White
        Me.BtnOutilQuestionnaire.Location = New System.Drawing.Point(172, 11)
        Me.BtnOutilQuestionnaire.Name = "BtnOutilQuestionnaire"
        Me.BtnOutilQuestionnaire.Size = New System.Drawing.Size(133, 38)
        Me.BtnOutilQuestionnaire.TabIndex = 45
        Me.BtnOutilQuestionnaire.Text = "Secondaire"
        Me.BtnOutilQuestionnaire.UseVisualStyleBackColor = False
        '
        'BtnQuestionnaire
        '
        Me.BtnQuestionnaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnQuestionnaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuestionnaire.ForeColor = System.Drawing.Color.White
        Me.BtnQuestionnaire.Location = New System.Drawing.Point(12, 68)
        Me.BtnQuestionnaire.Name = "BtnQuestionnaire"
        Me.BtnQuestionnaire.Size = New System.Drawing.Size(133, 38)
        Me.BtnQuestionnaire.TabIndex = 45
        Me.BtnQuestionnaire.Text = "Questionnaire"
        Me.BtnQuestionnaire.UseVisualStyleBackColor = False
        '
        'BtnDevoirQuestionnaire
        '
        Me.BtnDevoirQuestionnaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnDevoirQuestionnaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevoirQuestionnaire.ForeColor = System.Drawing.Color.White
        Me.BtnDevoirQuestionnaire.Location = New System.Drawing.Point(172, 67)
        Me.BtnDevoirQuestionnaire.Name = "BtnDevoirQuestionnaire"
        Me.BtnDevoirQuestionnaire.Size = New System.Drawing.Size(133, 38)
        Me.BtnDevoirQuestionnaire.TabIndex = 45
        Me.BtnDevoirQuestionnaire.Text = "Devoir"
        Me.BtnDevoirQuestionnaire.UseVisualStyleBackColor = False
        '
        'InterfaceQuestionnaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(334, 61)
        Me.Controls.Add(Me.BtnDevoirQuestionnaire)
        Me.Controls.Add(Me.BtnQuestionnaire)
        Me.Controls.Add(Me.BtnOutilQuestionnaire)
        Me.Controls.Add(Me.BtnQuestionnairePrimaire)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(350, 100)
        Me.MinimumSize = New System.Drawing.Size(350, 100)
        Me.Name = "InterfaceQuestionnaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface Questionnaire"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnQuestionnairePrimaire As System.Windows.Forms.Button
    Friend WithEvents BtnOutilQuestionnaire As System.Windows.Forms.Button
    Friend WithEvents BtnQuestionnaire As System.Windows.Forms.Button
    Friend WithEvents BtnDevoirQuestionnaire As System.Windows.Forms.Button
End Class
