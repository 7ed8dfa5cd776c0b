<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfacePrimary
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
        Me.MatieresPrimary = New System.Windows.Forms.TabPage()
        Me.EnglishPA = New System.Windows.Forms.ComboBox()
        Me.MathsPrimary = New System.Windows.Forms.ComboBox()
        Me.CulturePA = New System.Windows.Forms.ComboBox()
        Me.BtnDevoirPrimary = New System.Windows.Forms.Button()
        Me.TabMatiere.SuspendLayout()
        Me.MatieresPrimary.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.MatieresPrimary)
        Me.TabMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMatiere.Location = New System.Drawing.Point(12, 0)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(566, 134)
        Me.TabMatiere.TabIndex = 0
        '
        'MatieresPrimary
        '
        Me.MatieresPrimary.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MatieresPrimary.Controls.Add(Me.EnglishPA)
        Me.MatieresPrimary.Controls.Add(Me.MathsPrimary)
        Me.MatieresPrimary.Controls.Add(Me.CulturePA)
        Me.MatieresPrimary.Controls.Add(Me.BtnDevoirPrimary)
        Me.MatieresPrimary.Location = New System.Drawing.Point(4, 27)
        Me.MatieresPrimary.Name = "MatieresPrimary"
        Me.MatieresPrimary.Padding = New System.Windows.Forms.Padding(3)
        Me.MatieresPrimary.Size = New System.Drawing.Size(558, 103)
        Me.MatieresPrimary.TabIndex = 0
        Me.MatieresPrimary.Text = "Subjects"
        '
        'EnglishPA
        '
        Me.EnglishPA.BackColor = System.Drawing.Color.Blue
        Me.EnglishPA.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnglishPA.ForeColor = System.Drawing.Color.White
        Me.EnglishPA.FormattingEnabled = True
        Me.EnglishPA.Location = New System.Drawing.Point(6, 6)
        Me.EnglishPA.Name = "EnglishPA"
        Me.EnglishPA.Size = New System.Drawing.Size(182, 27)
        Me.EnglishPA.TabIndex = 0
        Me.EnglishPA.Text = "English"
        '
        'MathsPrimary
        '
        Me.MathsPrimary.BackColor = System.Drawing.Color.Red
        Me.MathsPrimary.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MathsPrimary.ForeColor = System.Drawing.Color.White
        Me.MathsPrimary.FormattingEnabled = True
        Me.MathsPrimary.Location = New System.Drawing.Point(192, 6)
        Me.MathsPrimary.Name = "MathsPrimary"
        Me.MathsPrimary.Size = New System.Drawing.Size(182, 27)
        Me.MathsPrimary.TabIndex = 1
        Me.MathsPrimary.Text = "Mathematics"
        '
        'CulturePA
        '
        Me.CulturePA.BackColor = System.Drawing.Color.Teal
        Me.CulturePA.Font = New System.Drawing.Font("Cambria", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CulturePA.ForeColor = System.Drawing.Color.White
        Me.CulturePA.FormattingEnabled = True
        Me.CulturePA.Location = New System.Drawing.Point(378, 6)
        Me.CulturePA.Name = "CulturePA"
        Me.CulturePA.Size = New System.Drawing.Size(182, 27)
        Me.CulturePA.TabIndex = 2
        Me.CulturePA.Text = "General knowledge"
        '
        'BtnDevoirPrimary
        '
        Me.BtnDevoirPrimary.BackColor = System.Drawing.Color.Blue
        Me.BtnDevoirPrimary.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDevoirPrimary.ForeColor = System.Drawing.Color.White
        Me.BtnDevoirPrimary.Location = New System.Drawing.Point(6, 40)
        Me.BtnDevoirPrimary.Name = "BtnDevoirPrimary"
        Me.BtnDevoirPrimary.Size = New System.Drawing.Size(182, 32)
        Me.BtnDevoirPrimary.TabIndex = 3
        Me.BtnDevoirPrimary.Text = "Homework"
        Me.BtnDevoirPrimary.UseVisualStyleBackColor = False
        '
        'InterfacePrimary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 140)
        Me.Controls.Add(Me.TabMatiere)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(606, 179)
        Me.MinimumSize = New System.Drawing.Size(606, 179)
        Me.Name = "InterfacePrimary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Subjects of the Primary school"
        Me.TabMatiere.ResumeLayout(False)
        Me.MatieresPrimary.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents MatieresPrimary As System.Windows.Forms.TabPage
    Friend WithEvents EnglishPA As System.Windows.Forms.ComboBox
    Friend WithEvents MathsPrimary As System.Windows.Forms.ComboBox
    Friend WithEvents CulturePA As System.Windows.Forms.ComboBox
    Friend WithEvents BtnDevoirPrimary As System.Windows.Forms.Button
End Class
