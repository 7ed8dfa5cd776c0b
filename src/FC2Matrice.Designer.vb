<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FC2Matrice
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MatriceA = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MatriceB = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.R11 = New System.Windows.Forms.TextBox()
        Me.R12 = New System.Windows.Forms.TextBox()
        Me.R21 = New System.Windows.Forms.TextBox()
        Me.R22 = New System.Windows.Forms.TextBox()
        Me.Tampon11 = New System.Windows.Forms.TextBox()
        Me.Tampon12 = New System.Windows.Forms.TextBox()
        Me.Tampon21 = New System.Windows.Forms.TextBox()
        Me.Tampon22 = New System.Windows.Forms.TextBox()
        Me.BtnReponse1 = New System.Windows.Forms.Button()
        Me.appreciation = New System.Windows.Forms.Label()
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
        Me.BtnOperation1.Text = "Next"
        Me.BtnOperation1.UseVisualStyleBackColor = False
        Me.BtnOperation1.Name = "BtnOperation1"
        Me.BtnOperation1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(480, 18)
        Me.Label2.Size = New System.Drawing.Size(100, 25)
        Me.Label2.Text = "Time:"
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 60)
        Me.Label1.Size = New System.Drawing.Size(420, 25)
        Me.Label1.Text = "Calculate the product C = A × B:"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 110)
        Me.Label3.Size = New System.Drawing.Size(40, 25)
        Me.Label3.Text = "A ="
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        '
        'MatriceA
        '
        Me.MatriceA.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatriceA.Location = New System.Drawing.Point(55, 95)
        Me.MatriceA.Multiline = True
        Me.MatriceA.ReadOnly = True
        Me.MatriceA.Size = New System.Drawing.Size(150, 50)
        Me.MatriceA.Name = "MatriceA"
        Me.MatriceA.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(220, 110)
        Me.Label4.Size = New System.Drawing.Size(40, 25)
        Me.Label4.Text = "B ="
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        '
        'MatriceB
        '
        Me.MatriceB.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatriceB.Location = New System.Drawing.Point(263, 95)
        Me.MatriceB.Multiline = True
        Me.MatriceB.ReadOnly = True
        Me.MatriceB.Size = New System.Drawing.Size(150, 50)
        Me.MatriceB.Name = "MatriceB"
        Me.MatriceB.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 175)
        Me.Label5.Size = New System.Drawing.Size(40, 25)
        Me.Label5.Text = "C ="
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        '
        'R11
        '
        Me.R11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R11.Location = New System.Drawing.Point(55, 160)
        Me.R11.Size = New System.Drawing.Size(60, 26)
        Me.R11.Name = "R11"
        Me.R11.TabIndex = 9
        '
        'R12
        '
        Me.R12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R12.Location = New System.Drawing.Point(125, 160)
        Me.R12.Size = New System.Drawing.Size(60, 26)
        Me.R12.Name = "R12"
        Me.R12.TabIndex = 10
        '
        'R21
        '
        Me.R21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R21.Location = New System.Drawing.Point(55, 192)
        Me.R21.Size = New System.Drawing.Size(60, 26)
        Me.R21.Name = "R21"
        Me.R21.TabIndex = 11
        '
        'R22
        '
        Me.R22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R22.Location = New System.Drawing.Point(125, 192)
        Me.R22.Size = New System.Drawing.Size(60, 26)
        Me.R22.Name = "R22"
        Me.R22.TabIndex = 12
        '
        'Tampon11
        '
        Me.Tampon11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon11.Location = New System.Drawing.Point(440, 160)
        Me.Tampon11.Size = New System.Drawing.Size(40, 26)
        Me.Tampon11.Visible = False
        Me.Tampon11.Name = "Tampon11"
        Me.Tampon11.TabIndex = 13
        '
        'Tampon12
        '
        Me.Tampon12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon12.Location = New System.Drawing.Point(490, 160)
        Me.Tampon12.Size = New System.Drawing.Size(40, 26)
        Me.Tampon12.Visible = False
        Me.Tampon12.Name = "Tampon12"
        Me.Tampon12.TabIndex = 14
        '
        'Tampon21
        '
        Me.Tampon21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon21.Location = New System.Drawing.Point(440, 192)
        Me.Tampon21.Size = New System.Drawing.Size(40, 26)
        Me.Tampon21.Visible = False
        Me.Tampon21.Name = "Tampon21"
        Me.Tampon21.TabIndex = 15
        '
        'Tampon22
        '
        Me.Tampon22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon22.Location = New System.Drawing.Point(490, 192)
        Me.Tampon22.Size = New System.Drawing.Size(40, 26)
        Me.Tampon22.Visible = False
        Me.Tampon22.Name = "Tampon22"
        Me.Tampon22.TabIndex = 16
        '
        'BtnReponse1
        '
        Me.BtnReponse1.BackColor = System.Drawing.Color.Turquoise
        Me.BtnReponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse1.Location = New System.Drawing.Point(220, 170)
        Me.BtnReponse1.Size = New System.Drawing.Size(140, 35)
        Me.BtnReponse1.Text = "Answer"
        Me.BtnReponse1.UseVisualStyleBackColor = False
        Me.BtnReponse1.Name = "BtnReponse1"
        Me.BtnReponse1.TabIndex = 17
        '
        'appreciation
        '
        Me.appreciation.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation.Location = New System.Drawing.Point(370, 165)
        Me.appreciation.Size = New System.Drawing.Size(50, 40)
        Me.appreciation.Text = "√"
        Me.appreciation.Name = "appreciation"
        Me.appreciation.TabIndex = 18
        '
        'Solution
        '
        Me.Solution.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Solution.Location = New System.Drawing.Point(12, 235)
        Me.Solution.Size = New System.Drawing.Size(670, 130)
        Me.Solution.Multiline = True
        Me.Solution.ReadOnly = True
        Me.Solution.BackColor = System.Drawing.Color.White
        Me.Solution.Name = "Solution"
        Me.Solution.TabIndex = 19
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'FC2Matrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(700, 380)
        Me.Controls.Add(Me.BtnOperation1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MatriceA)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MatriceB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.R11)
        Me.Controls.Add(Me.R12)
        Me.Controls.Add(Me.R21)
        Me.Controls.Add(Me.R22)
        Me.Controls.Add(Me.Tampon11)
        Me.Controls.Add(Me.Tampon12)
        Me.Controls.Add(Me.Tampon21)
        Me.Controls.Add(Me.Tampon22)
        Me.Controls.Add(Me.BtnReponse1)
        Me.Controls.Add(Me.appreciation)
        Me.Controls.Add(Me.Solution)
        Me.Name = "FC2Matrice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Matrix calculation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOperation1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MatriceA As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MatriceB As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents R11 As System.Windows.Forms.TextBox
    Friend WithEvents R12 As System.Windows.Forms.TextBox
    Friend WithEvents R21 As System.Windows.Forms.TextBox
    Friend WithEvents R22 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon11 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon12 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon21 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon22 As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse1 As System.Windows.Forms.Button
    Friend WithEvents appreciation As System.Windows.Forms.Label
    Friend WithEvents Solution As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
