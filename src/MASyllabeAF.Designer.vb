<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASyllabeAF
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.am = New System.Windows.Forms.Label()
        Me.an = New System.Windows.Forms.Label()
        Me.at = New System.Windows.Forms.Label()
        Me.ball = New System.Windows.Forms.Label()
        Me.bet = New System.Windows.Forms.Label()
        Me.bill = New System.Windows.Forms.Label()
        Me.calll = New System.Windows.Forms.Label()
        Me.cat = New System.Windows.Forms.Label()
        Me.cell = New System.Windows.Forms.Label()
        Me.dan = New System.Windows.Forms.Label()
        Me.dot = New System.Windows.Forms.Label()
        Me.die = New System.Windows.Forms.Label()
        Me.elect = New System.Windows.Forms.Label()
        Me.ear = New System.Windows.Forms.Label()
        Me.eleven = New System.Windows.Forms.Label()
        Me.fall = New System.Windows.Forms.Label()
        Me.fill = New System.Windows.Forms.Label()
        Me.food = New System.Windows.Forms.Label()
        Me.BtnAfficher = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'am
        '
        Me.am.AutoSize = True
        Me.am.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.am.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.am.Location = New System.Drawing.Point(12, 3)
        Me.am.Name = "am"
        Me.am.Size = New System.Drawing.Size(127, 75)
        Me.am.TabIndex = 26
        Me.am.Text = "am"
        '
        'an
        '
        Me.an.AutoSize = True
        Me.an.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.an.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.an.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.an.Location = New System.Drawing.Point(400, 3)
        Me.an.Name = "an"
        Me.an.Size = New System.Drawing.Size(109, 75)
        Me.an.TabIndex = 26
        Me.an.Text = "an"
        Me.an.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'at
        '
        Me.at.AutoSize = True
        Me.at.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.at.ForeColor = System.Drawing.Color.Magenta
        Me.at.Location = New System.Drawing.Point(191, 3)
        Me.at.Name = "at"
        Me.at.Size = New System.Drawing.Size(93, 75)
        Me.at.TabIndex = 26
        Me.at.Text = "at"
        '
        'ball
        '
        Me.ball.AutoSize = True
        Me.ball.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ball.ForeColor = System.Drawing.Color.Teal
        Me.ball.Location = New System.Drawing.Point(12, 85)
        Me.ball.Name = "ball"
        Me.ball.Size = New System.Drawing.Size(144, 75)
        Me.ball.TabIndex = 26
        Me.ball.Text = "ball"
        '
        'bet
        '
        Me.bet.AutoSize = True
        Me.bet.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bet.Location = New System.Drawing.Point(191, 85)
        Me.bet.Name = "bet"
        Me.bet.Size = New System.Drawing.Size(133, 75)
        Me.bet.TabIndex = 26
        Me.bet.Text = "bet"
        '
        'bill
        '
        Me.bill.AutoSize = True
        Me.bill.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bill.ForeColor = System.Drawing.Color.Magenta
        Me.bill.Location = New System.Drawing.Point(400, 85)
        Me.bill.Name = "bill"
        Me.bill.Size = New System.Drawing.Size(123, 75)
        Me.bill.TabIndex = 26
        Me.bill.Text = "bill"
        '
        'calll
        '
        Me.calll.AutoSize = True
        Me.calll.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calll.ForeColor = System.Drawing.Color.Blue
        Me.calll.Location = New System.Drawing.Point(12, 173)
        Me.calll.Name = "calll"
        Me.calll.Size = New System.Drawing.Size(142, 75)
        Me.calll.TabIndex = 26
        Me.calll.Text = "call"
        '
        'cat
        '
        Me.cat.AutoSize = True
        Me.cat.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cat.Location = New System.Drawing.Point(400, 173)
        Me.cat.Name = "cat"
        Me.cat.Size = New System.Drawing.Size(131, 75)
        Me.cat.TabIndex = 26
        Me.cat.Text = "cat"
        '
        'cell
        '
        Me.cell.AutoSize = True
        Me.cell.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cell.ForeColor = System.Drawing.Color.Magenta
        Me.cell.Location = New System.Drawing.Point(191, 173)
        Me.cell.Name = "cell"
        Me.cell.Size = New System.Drawing.Size(142, 75)
        Me.cell.TabIndex = 26
        Me.cell.Text = "cell"
        '
        'dan
        '
        Me.dan.AutoSize = True
        Me.dan.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dan.ForeColor = System.Drawing.Color.Purple
        Me.dan.Location = New System.Drawing.Point(12, 257)
        Me.dan.Name = "dan"
        Me.dan.Size = New System.Drawing.Size(149, 75)
        Me.dan.TabIndex = 26
        Me.dan.Text = "dan"
        '
        'dot
        '
        Me.dot.AutoSize = True
        Me.dot.BackColor = System.Drawing.Color.Transparent
        Me.dot.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dot.Location = New System.Drawing.Point(400, 257)
        Me.dot.Name = "dot"
        Me.dot.Size = New System.Drawing.Size(134, 75)
        Me.dot.TabIndex = 26
        Me.dot.Text = "dot"
        '
        'die
        '
        Me.die.AutoSize = True
        Me.die.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.die.ForeColor = System.Drawing.Color.Magenta
        Me.die.Location = New System.Drawing.Point(191, 257)
        Me.die.Name = "die"
        Me.die.Size = New System.Drawing.Size(127, 75)
        Me.die.TabIndex = 26
        Me.die.Text = "die"
        '
        'elect
        '
        Me.elect.AutoSize = True
        Me.elect.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.elect.ForeColor = System.Drawing.Color.Magenta
        Me.elect.Location = New System.Drawing.Point(191, 344)
        Me.elect.Name = "elect"
        Me.elect.Size = New System.Drawing.Size(186, 75)
        Me.elect.TabIndex = 26
        Me.elect.Text = "elect"
        '
        'ear
        '
        Me.ear.AutoSize = True
        Me.ear.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ear.Location = New System.Drawing.Point(12, 344)
        Me.ear.Name = "ear"
        Me.ear.Size = New System.Drawing.Size(136, 75)
        Me.ear.TabIndex = 26
        Me.ear.Text = "ear"
        '
        'eleven
        '
        Me.eleven.AutoSize = True
        Me.eleven.BackColor = System.Drawing.Color.Transparent
        Me.eleven.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eleven.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.eleven.Location = New System.Drawing.Point(400, 344)
        Me.eleven.Name = "eleven"
        Me.eleven.Size = New System.Drawing.Size(237, 75)
        Me.eleven.TabIndex = 26
        Me.eleven.Text = "eleven"
        '
        'fall
        '
        Me.fall.AutoSize = True
        Me.fall.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fall.ForeColor = System.Drawing.Color.Red
        Me.fall.Location = New System.Drawing.Point(12, 427)
        Me.fall.Name = "fall"
        Me.fall.Size = New System.Drawing.Size(125, 75)
        Me.fall.TabIndex = 26
        Me.fall.Text = "fall"
        '
        'fill
        '
        Me.fill.AutoSize = True
        Me.fill.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fill.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fill.Location = New System.Drawing.Point(191, 427)
        Me.fill.Name = "fill"
        Me.fill.Size = New System.Drawing.Size(104, 75)
        Me.fill.TabIndex = 26
        Me.fill.Text = "fill"
        '
        'food
        '
        Me.food.AutoSize = True
        Me.food.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.food.ForeColor = System.Drawing.Color.Magenta
        Me.food.Location = New System.Drawing.Point(400, 419)
        Me.food.Name = "food"
        Me.food.Size = New System.Drawing.Size(171, 75)
        Me.food.TabIndex = 26
        Me.food.Text = "food"
        '
        'BtnAfficher
        '
        Me.BtnAfficher.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAfficher.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAfficher.ForeColor = System.Drawing.Color.White
        Me.BtnAfficher.Location = New System.Drawing.Point(266, 523)
        Me.BtnAfficher.Name = "BtnAfficher"
        Me.BtnAfficher.Size = New System.Drawing.Size(67, 33)
        Me.BtnAfficher.TabIndex = 27
        Me.BtnAfficher.Text = "Quit"
        Me.BtnAfficher.UseVisualStyleBackColor = False
        '
        'MFSyllabeAF
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(634, 561)
        Me.Controls.Add(Me.BtnAfficher)
        Me.Controls.Add(Me.food)
        Me.Controls.Add(Me.bill)
        Me.Controls.Add(Me.cell)
        Me.Controls.Add(Me.at)
        Me.Controls.Add(Me.fill)
        Me.Controls.Add(Me.bet)
        Me.Controls.Add(Me.cat)
        Me.Controls.Add(Me.eleven)
        Me.Controls.Add(Me.dot)
        Me.Controls.Add(Me.an)
        Me.Controls.Add(Me.ball)
        Me.Controls.Add(Me.calll)
        Me.Controls.Add(Me.fall)
        Me.Controls.Add(Me.ear)
        Me.Controls.Add(Me.dan)
        Me.Controls.Add(Me.elect)
        Me.Controls.Add(Me.am)
        Me.Controls.Add(Me.die)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(650, 600)
        Me.MinimumSize = New System.Drawing.Size(650, 600)
        Me.Name = "MFSyllabeAF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Words"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents am As Label
    Friend WithEvents an As Label
    Friend WithEvents at As Label
    Friend WithEvents ball As Label
    Friend WithEvents bet As Label
    Friend WithEvents bill As Label
    Friend WithEvents calll As Label
    Friend WithEvents cat As Label
    Friend WithEvents cell As Label
    Friend WithEvents dan As Label
    Friend WithEvents dot As Label
    Friend WithEvents die As Label
    Friend WithEvents elect As Label
    Friend WithEvents ear As Label
    Friend WithEvents eleven As Label
    Friend WithEvents fall As Label
    Friend WithEvents fill As Label
    Friend WithEvents food As Label
    Friend WithEvents BtnAfficher As Button
End Class
