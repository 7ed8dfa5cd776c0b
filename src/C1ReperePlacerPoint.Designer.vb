<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C1ReperePlacerPoint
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
        Me.components = New System.ComponentModel.Container()
        Me.Masque = New System.Windows.Forms.TextBox()
        Me.Solution = New System.Windows.Forms.TextBox()
        Me.Repere = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.xA = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.yA = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ReponseX = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ReponseY = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Repere, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Masque
        '
        Me.Masque.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Masque.Location = New System.Drawing.Point(450, 180)
        Me.Masque.Size = New System.Drawing.Size(290, 130)
        Me.Masque.Multiline = True
        Me.Masque.ReadOnly = True
        Me.Masque.BackColor = System.Drawing.Color.White
        Me.Masque.Name = "Masque"
        Me.Masque.TabIndex = 0
        '
        'Solution
        '
        Me.Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Solution.Location = New System.Drawing.Point(450, 180)
        Me.Solution.Size = New System.Drawing.Size(290, 130)
        Me.Solution.Multiline = True
        Me.Solution.ReadOnly = True
        Me.Solution.BackColor = System.Drawing.Color.White
        Me.Solution.Name = "Solution"
        Me.Solution.TabIndex = 1
        '
        'Repere
        '
        Me.Repere.BackColor = System.Drawing.Color.White
        Me.Repere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Repere.Location = New System.Drawing.Point(12, 12)
        Me.Repere.Size = New System.Drawing.Size(420, 420)
        Me.Repere.Name = "Repere"
        Me.Repere.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(450, 20)
        Me.Label1.Size = New System.Drawing.Size(290, 50)
        Me.Label1.Text = "Cliquer dans le repère pour placer le point :"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(450, 80)
        Me.Label3.Size = New System.Drawing.Size(30, 25)
        Me.Label3.Text = "A("
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        '
        'xA
        '
        Me.xA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xA.Location = New System.Drawing.Point(480, 77)
        Me.xA.Size = New System.Drawing.Size(50, 26)
        Me.xA.ReadOnly = True
        Me.xA.BackColor = System.Drawing.Color.White
        Me.xA.Name = "xA"
        Me.xA.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(535, 80)
        Me.Label4.Size = New System.Drawing.Size(15, 25)
        Me.Label4.Text = ";"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        '
        'yA
        '
        Me.yA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yA.Location = New System.Drawing.Point(550, 77)
        Me.yA.Size = New System.Drawing.Size(50, 26)
        Me.yA.ReadOnly = True
        Me.yA.BackColor = System.Drawing.Color.White
        Me.yA.Name = "yA"
        Me.yA.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(605, 80)
        Me.Label5.Size = New System.Drawing.Size(15, 25)
        Me.Label5.Text = ")"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(450, 130)
        Me.Label6.Size = New System.Drawing.Size(30, 25)
        Me.Label6.Text = "M("
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 9
        '
        'ReponseX
        '
        Me.ReponseX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseX.Location = New System.Drawing.Point(480, 127)
        Me.ReponseX.Size = New System.Drawing.Size(50, 26)
        Me.ReponseX.ReadOnly = True
        Me.ReponseX.BackColor = System.Drawing.Color.White
        Me.ReponseX.Name = "ReponseX"
        Me.ReponseX.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(535, 130)
        Me.Label7.Size = New System.Drawing.Size(15, 25)
        Me.Label7.Text = ";"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 11
        '
        'ReponseY
        '
        Me.ReponseY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseY.Location = New System.Drawing.Point(550, 127)
        Me.ReponseY.Size = New System.Drawing.Size(50, 26)
        Me.ReponseY.ReadOnly = True
        Me.ReponseY.BackColor = System.Drawing.Color.White
        Me.ReponseY.Name = "ReponseY"
        Me.ReponseY.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(605, 130)
        Me.Label8.Size = New System.Drawing.Size(15, 25)
        Me.Label8.Text = ")"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 13
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.Teal
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.Location = New System.Drawing.Point(450, 330)
        Me.BtnSuivant.Size = New System.Drawing.Size(140, 35)
        Me.BtnSuivant.Text = "Suivant"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.TabIndex = 14
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Turquoise
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.Location = New System.Drawing.Point(600, 330)
        Me.BtnReponse.Size = New System.Drawing.Size(140, 35)
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(450, 385)
        Me.Label2.Size = New System.Drawing.Size(100, 25)
        Me.Label2.Text = "Temps :"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 16
        '
        'Chrono
        '
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.Location = New System.Drawing.Point(550, 382)
        Me.Chrono.Size = New System.Drawing.Size(60, 26)
        Me.Chrono.ReadOnly = True
        Me.Chrono.BackColor = System.Drawing.Color.White
        Me.Chrono.Text = "180"
        Me.Chrono.Name = "Chrono"
        Me.Chrono.TabIndex = 17
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'C1ReperePlacerPoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(760, 445)
        Me.Controls.Add(Me.Masque)
        Me.Controls.Add(Me.Solution)
        Me.Controls.Add(Me.Repere)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.xA)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.yA)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ReponseX)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ReponseY)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.BtnSuivant)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Chrono)
        Me.Name = "C1ReperePlacerPoint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Placer un point dans un repère"
        CType(Me.Repere, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Masque As System.Windows.Forms.TextBox
    Friend WithEvents Solution As System.Windows.Forms.TextBox
    Friend WithEvents Repere As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents xA As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents yA As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ReponseX As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ReponseY As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
