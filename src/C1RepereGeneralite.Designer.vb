<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C1RepereGeneralite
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
        Me.Cours = New System.Windows.Forms.Label()
        Me.Enonce = New System.Windows.Forms.Label()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.TamponOk = New System.Windows.Forms.TextBox()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.Solution = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Cours
        '
        Me.Cours.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Cours.Location = New System.Drawing.Point(12, 12)
        Me.Cours.Size = New System.Drawing.Size(730, 170)
        Me.Cours.Text = "Un repère du plan est formé de deux axes gradués qui se coupent en O, l'origine. L'axe horizontal est l'axe des abscisses, l'axe vertical celui des ordonnées." & vbCrLf & "Un point M a pour coordonnées M(x ; y) : x est son abscisse, lue sur l'axe horizontal, y son ordonnée, lue sur l'axe vertical." & vbCrLf & "Les axes partagent le plan en quatre quarts : n° 1 (x > 0 et y > 0), n° 2 (x < 0 et y > 0), n° 3 (x < 0 et y < 0), n° 4 (x > 0 et y < 0)."
        Me.Cours.Name = "Cours"
        Me.Cours.TabIndex = 0
        '
        'Enonce
        '
        Me.Enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.Location = New System.Drawing.Point(12, 195)
        Me.Enonce.Size = New System.Drawing.Size(730, 25)
        Me.Enonce.Text = ""
        Me.Enonce.Name = "Enonce"
        Me.Enonce.TabIndex = 1
        '
        'Reponse
        '
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.Location = New System.Drawing.Point(12, 230)
        Me.Reponse.Size = New System.Drawing.Size(80, 26)
        Me.Reponse.Name = "Reponse"
        Me.Reponse.TabIndex = 2
        '
        'TamponOk
        '
        Me.TamponOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOk.Location = New System.Drawing.Point(100, 230)
        Me.TamponOk.Size = New System.Drawing.Size(40, 26)
        Me.TamponOk.Visible = False
        Me.TamponOk.Name = "TamponOk"
        Me.TamponOk.TabIndex = 3
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Turquoise
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.Location = New System.Drawing.Point(160, 227)
        Me.BtnReponse.Size = New System.Drawing.Size(140, 35)
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.TabIndex = 4
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.Teal
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.Location = New System.Drawing.Point(310, 227)
        Me.BtnSuivant.Size = New System.Drawing.Size(140, 35)
        Me.BtnSuivant.Text = "Suivant"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.TabIndex = 5
        '
        'Solution
        '
        Me.Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Solution.Location = New System.Drawing.Point(12, 280)
        Me.Solution.Size = New System.Drawing.Size(730, 80)
        Me.Solution.Multiline = True
        Me.Solution.ReadOnly = True
        Me.Solution.BackColor = System.Drawing.Color.White
        Me.Solution.Name = "Solution"
        Me.Solution.TabIndex = 6
        '
        'C1RepereGeneralite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(760, 445)
        Me.Controls.Add(Me.Cours)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.TamponOk)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.Solution)
        Me.Name = "C1RepereGeneralite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Généralité sur les coordonnées"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cours As System.Windows.Forms.Label
    Friend WithEvents Enonce As System.Windows.Forms.Label
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents TamponOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents Solution As System.Windows.Forms.TextBox
End Class
