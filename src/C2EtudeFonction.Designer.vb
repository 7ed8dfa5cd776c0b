<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C2EtudeFonction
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C2EtudeFonction))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Question2 = New System.Windows.Forms.PictureBox()
        Me.Reponse2 = New System.Windows.Forms.PictureBox()
        Me.Reponse1 = New System.Windows.Forms.PictureBox()
        Me.Question1 = New System.Windows.Forms.PictureBox()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.BtnSuiteReponse = New System.Windows.Forms.Button()
        Me.BtnQuestionSuivante = New System.Windows.Forms.Button()
        Me.BtnOperation1 = New System.Windows.Forms.Button()
        Me.BtnReponse1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1.SuspendLayout()
        CType(Me.Question2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reponse1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Question1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.ListView4)
        Me.TabPage1.Controls.Add(Me.ListView2)
        Me.TabPage1.Controls.Add(Me.ListView3)
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.Controls.Add(Me.Question2)
        Me.TabPage1.Controls.Add(Me.Reponse2)
        Me.TabPage1.Controls.Add(Me.Reponse1)
        Me.TabPage1.Controls.Add(Me.Question1)
        Me.TabPage1.Controls.Add(Me.Chrono)
        Me.TabPage1.Controls.Add(Me.BtnSuiteReponse)
        Me.TabPage1.Controls.Add(Me.BtnQuestionSuivante)
        Me.TabPage1.Controls.Add(Me.BtnOperation1)
        Me.TabPage1.Controls.Add(Me.BtnReponse1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(870, 650)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Généralité"
        '
        'ListView4
        '
        Me.ListView4.Location = New System.Drawing.Point(1370, 592)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(33, 17)
        Me.ListView4.TabIndex = 25
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.Visible = False
        '
        'ListView2
        '
        Me.ListView2.Location = New System.Drawing.Point(941, 592)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(33, 17)
        Me.ListView2.TabIndex = 25
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.Visible = False
        '
        'ListView3
        '
        Me.ListView3.Location = New System.Drawing.Point(795, 615)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(33, 17)
        Me.ListView3.TabIndex = 25
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(795, 592)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(33, 17)
        Me.ListView1.TabIndex = 25
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'Question2
        '
        Me.Question2.Image = CType(resources.GetObject("Question2.Image"), System.Drawing.Image)
        Me.Question2.Location = New System.Drawing.Point(445, 15)
        Me.Question2.Name = "Question2"
        Me.Question2.Size = New System.Drawing.Size(418, 277)
        Me.Question2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question2.TabIndex = 24
        Me.Question2.TabStop = False
        '
        'Reponse2
        '
        Me.Reponse2.Image = CType(resources.GetObject("Reponse2.Image"), System.Drawing.Image)
        Me.Reponse2.Location = New System.Drawing.Point(445, 298)
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(418, 302)
        Me.Reponse2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse2.TabIndex = 24
        Me.Reponse2.TabStop = False
        Me.Reponse2.Visible = False
        '
        'Reponse1
        '
        Me.Reponse1.Image = CType(resources.GetObject("Reponse1.Image"), System.Drawing.Image)
        Me.Reponse1.Location = New System.Drawing.Point(16, 298)
        Me.Reponse1.Name = "Reponse1"
        Me.Reponse1.Size = New System.Drawing.Size(418, 302)
        Me.Reponse1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Reponse1.TabIndex = 24
        Me.Reponse1.TabStop = False
        Me.Reponse1.Visible = False
        '
        'Question1
        '
        Me.Question1.Image = CType(resources.GetObject("Question1.Image"), System.Drawing.Image)
        Me.Question1.Location = New System.Drawing.Point(16, 15)
        Me.Question1.Name = "Question1"
        Me.Question1.Size = New System.Drawing.Size(418, 277)
        Me.Question1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Question1.TabIndex = 24
        Me.Question1.TabStop = False
        '
        'Chrono
        '
        Me.Chrono.BackColor = System.Drawing.Color.White
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(380, 613)
        Me.Chrono.Multiline = True
        Me.Chrono.Name = "Chrono"
        Me.Chrono.Size = New System.Drawing.Size(89, 23)
        Me.Chrono.TabIndex = 23
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnSuiteReponse
        '
        Me.BtnSuiteReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnSuiteReponse.Enabled = False
        Me.BtnSuiteReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuiteReponse.ForeColor = System.Drawing.Color.White
        Me.BtnSuiteReponse.Location = New System.Drawing.Point(624, 606)
        Me.BtnSuiteReponse.Name = "BtnSuiteReponse"
        Me.BtnSuiteReponse.Size = New System.Drawing.Size(176, 33)
        Me.BtnSuiteReponse.TabIndex = 7
        Me.BtnSuiteReponse.Text = "Réponse Suite"
        Me.BtnSuiteReponse.UseVisualStyleBackColor = False
        '
        'BtnQuestionSuivante
        '
        Me.BtnQuestionSuivante.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnQuestionSuivante.Enabled = False
        Me.BtnQuestionSuivante.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuestionSuivante.ForeColor = System.Drawing.Color.White
        Me.BtnQuestionSuivante.Location = New System.Drawing.Point(144, 608)
        Me.BtnQuestionSuivante.Name = "BtnQuestionSuivante"
        Me.BtnQuestionSuivante.Size = New System.Drawing.Size(197, 33)
        Me.BtnQuestionSuivante.TabIndex = 8
        Me.BtnQuestionSuivante.Text = "Question Suivante"
        Me.BtnQuestionSuivante.UseVisualStyleBackColor = False
        '
        'BtnOperation1
        '
        Me.BtnOperation1.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation1.ForeColor = System.Drawing.Color.White
        Me.BtnOperation1.Location = New System.Drawing.Point(26, 606)
        Me.BtnOperation1.Name = "BtnOperation1"
        Me.BtnOperation1.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation1.TabIndex = 8
        Me.BtnOperation1.Text = "Question"
        Me.BtnOperation1.UseVisualStyleBackColor = False
        '
        'BtnReponse1
        '
        Me.BtnReponse1.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse1.Enabled = False
        Me.BtnReponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse1.ForeColor = System.Drawing.Color.White
        Me.BtnReponse1.Location = New System.Drawing.Point(506, 606)
        Me.BtnReponse1.Name = "BtnReponse1"
        Me.BtnReponse1.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse1.TabIndex = 7
        Me.BtnReponse1.Text = "Réponse"
        Me.BtnReponse1.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(3, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(878, 676)
        Me.TabControl1.TabIndex = 0
        '
        'C2EtudeFonction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 687)
        Me.Controls.Add(Me.TabControl1)
        Me.MaximumSize = New System.Drawing.Size(900, 726)
        Me.MinimumSize = New System.Drawing.Size(900, 726)
        Me.Name = "C2EtudeFonction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Etude de fonction"
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.Question2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reponse1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Question1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents BtnOperation1 As System.Windows.Forms.Button
    Friend WithEvents BtnReponse1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Reponse1 As System.Windows.Forms.PictureBox
    Friend WithEvents Question1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents BtnSuiteReponse As System.Windows.Forms.Button
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents BtnQuestionSuivante As System.Windows.Forms.Button
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Question2 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse2 As System.Windows.Forms.PictureBox
End Class
