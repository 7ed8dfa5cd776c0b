<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bilinguisme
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bilinguisme))
        Me.BtnSuivant = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Enonce = New System.Windows.Forms.Label
        Me.Lecons = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Chrono = New System.Windows.Forms.TextBox
        Me.Reponse = New System.Windows.Forms.Label
        Me.BtnReponse = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(40, 208)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(134, 33)
        Me.BtnSuivant.TabIndex = 6
        Me.BtnSuivant.Text = "Suivant"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Enonce
        '
        Me.Enonce.BackColor = System.Drawing.Color.White
        Me.Enonce.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.Olive
        Me.Enonce.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Enonce.Location = New System.Drawing.Point(12, 65)
        Me.Enonce.Name = "Enonce"
        Me.Enonce.Size = New System.Drawing.Size(460, 63)
        Me.Enonce.TabIndex = 8
        Me.Enonce.Text = "Statement of the exercise"
        '
        'Lecons
        '
        Me.Lecons.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lecons.ForeColor = System.Drawing.Color.Fuchsia
        Me.Lecons.FormattingEnabled = True
        Me.Lecons.Location = New System.Drawing.Point(101, 10)
        Me.Lecons.Name = "Lecons"
        Me.Lecons.Size = New System.Drawing.Size(279, 28)
        Me.Lecons.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(4, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Lesson"
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(226, 216)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 1
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse
        '
        Me.Reponse.BackColor = System.Drawing.Color.White
        Me.Reponse.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Reponse.Location = New System.Drawing.Point(10, 134)
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(462, 62)
        Me.Reponse.TabIndex = 8
        Me.Reponse.Text = "Réponse de l'exercice"
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(322, 208)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 17
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(421, 34)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(63, 75)
        Me.ListView1.TabIndex = 18
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Anglais"
        Me.ColumnHeader1.Width = 58
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Français"
        Me.ColumnHeader2.Width = 78
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(432, 131)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(52, 78)
        Me.ListView2.TabIndex = 18
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Anglais"
        Me.ColumnHeader11.Width = 58
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Français"
        Me.ColumnHeader12.Width = 78
        '
        'Bilinguisme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(484, 246)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Lecons)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.Chrono)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(500, 285)
        Me.MinimumSize = New System.Drawing.Size(500, 285)
        Me.Name = "Bilinguisme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bilinguisme"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Enonce As System.Windows.Forms.Label
    Friend WithEvents Lecons As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents Reponse As System.Windows.Forms.Label
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
End Class
