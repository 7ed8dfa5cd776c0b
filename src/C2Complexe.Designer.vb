<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C2Complexe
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
        Me.BtnOperation1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.Enonce = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.reponse = New System.Windows.Forms.TextBox()
        Me.BtnReponse1 = New System.Windows.Forms.Button()
        Me.appreciation = New System.Windows.Forms.Label()
        Me.reponseOk = New System.Windows.Forms.TextBox()
        Me.TamponOk = New System.Windows.Forms.TextBox()
        Me.Solution = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'BtnOperation1
        '
        Me.BtnOperation1.BackColor = System.Drawing.Color.Teal
        Me.BtnOperation1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation1.Location = New System.Drawing.Point(12, 12)
        Me.BtnOperation1.Size = New System.Drawing.Size(140, 35)
        Me.BtnOperation1.Text = "Opération"
        Me.BtnOperation1.UseVisualStyleBackColor = False
        Me.BtnOperation1.Name = "BtnOperation1"
        Me.BtnOperation1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(480, 18)
        Me.Label2.Size = New System.Drawing.Size(100, 25)
        Me.Label2.Text = "Temps :"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 1
        '
        'Chrono
        '
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.Location = New System.Drawing.Point(580, 15)
        Me.Chrono.Size = New System.Drawing.Size(60, 26)
        Me.Chrono.ReadOnly = True
        Me.Chrono.BackColor = System.Drawing.Color.White
        Me.Chrono.Text = "180"
        Me.Chrono.Name = "Chrono"
        Me.Chrono.TabIndex = 2
        '
        'Enonce
        '
        Me.Enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.Location = New System.Drawing.Point(12, 60)
        Me.Enonce.Size = New System.Drawing.Size(670, 26)
        Me.Enonce.ReadOnly = True
        Me.Enonce.BackColor = System.Drawing.Color.White
        Me.Enonce.Name = "Enonce"
        Me.Enonce.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 100)
        Me.Label1.Size = New System.Drawing.Size(420, 25)
        Me.Label1.Text = "Résultat sous la forme a + bi (ex. : 3 - 2i) :"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 4
        '
        'reponse
        '
        Me.reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reponse.Location = New System.Drawing.Point(12, 130)
        Me.reponse.Size = New System.Drawing.Size(200, 26)
        Me.reponse.Name = "reponse"
        Me.reponse.TabIndex = 5
        '
        'BtnReponse1
        '
        Me.BtnReponse1.BackColor = System.Drawing.Color.Turquoise
        Me.BtnReponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse1.Location = New System.Drawing.Point(230, 126)
        Me.BtnReponse1.Size = New System.Drawing.Size(140, 35)
        Me.BtnReponse1.Text = "Réponse"
        Me.BtnReponse1.UseVisualStyleBackColor = False
        Me.BtnReponse1.Name = "BtnReponse1"
        Me.BtnReponse1.TabIndex = 6
        '
        'appreciation
        '
        Me.appreciation.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation.Location = New System.Drawing.Point(380, 120)
        Me.appreciation.Size = New System.Drawing.Size(50, 40)
        Me.appreciation.Text = "√"
        Me.appreciation.Name = "appreciation"
        Me.appreciation.TabIndex = 7
        '
        'reponseOk
        '
        Me.reponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reponseOk.Location = New System.Drawing.Point(440, 130)
        Me.reponseOk.Size = New System.Drawing.Size(200, 26)
        Me.reponseOk.ReadOnly = True
        Me.reponseOk.BackColor = System.Drawing.Color.White
        Me.reponseOk.Name = "reponseOk"
        Me.reponseOk.TabIndex = 8
        '
        'TamponOk
        '
        Me.TamponOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOk.Location = New System.Drawing.Point(440, 165)
        Me.TamponOk.Size = New System.Drawing.Size(200, 26)
        Me.TamponOk.Visible = False
        Me.TamponOk.Name = "TamponOk"
        Me.TamponOk.TabIndex = 9
        '
        'Solution
        '
        Me.Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Solution.Location = New System.Drawing.Point(12, 200)
        Me.Solution.Size = New System.Drawing.Size(670, 110)
        Me.Solution.Multiline = True
        Me.Solution.ReadOnly = True
        Me.Solution.BackColor = System.Drawing.Color.White
        Me.Solution.Name = "Solution"
        Me.Solution.TabIndex = 10
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'C2Complexe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(700, 330)
        Me.Controls.Add(Me.BtnOperation1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.reponse)
        Me.Controls.Add(Me.BtnReponse1)
        Me.Controls.Add(Me.appreciation)
        Me.Controls.Add(Me.reponseOk)
        Me.Controls.Add(Me.TamponOk)
        Me.Controls.Add(Me.Solution)
        Me.Name = "C2Complexe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nombres complexes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOperation1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents Enonce As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents reponse As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse1 As System.Windows.Forms.Button
    Friend WithEvents appreciation As System.Windows.Forms.Label
    Friend WithEvents reponseOk As System.Windows.Forms.TextBox
    Friend WithEvents TamponOk As System.Windows.Forms.TextBox
    Friend WithEvents Solution As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
