<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASyllabeGL
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BtnQuit = New System.Windows.Forms.Button()
        Me.look = New System.Windows.Forms.Label()
        Me.home = New System.Windows.Forms.Label()
        Me.ice = New System.Windows.Forms.Label()
        Me.leaf = New System.Windows.Forms.Label()
        Me.ill = New System.Windows.Forms.Label()
        Me.jot = New System.Windows.Forms.Label()
        Me.god = New System.Windows.Forms.Label()
        Me.gift = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.hen = New System.Windows.Forms.Label()
        Me.kite = New System.Windows.Forms.Label()
        Me.hat = New System.Windows.Forms.Label()
        Me.iss = New System.Windows.Forms.Label()
        Me.lad = New System.Windows.Forms.Label()
        Me.kill = New System.Windows.Forms.Label()
        Me.jet = New System.Windows.Forms.Label()
        Me.kiss = New System.Windows.Forms.Label()
        Me.game = New System.Windows.Forms.Label()
        Me.jill = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnQuit
        '
        Me.BtnQuit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnQuit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuit.ForeColor = System.Drawing.Color.White
        Me.BtnQuit.Location = New System.Drawing.Point(266, 523)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(68, 33)
        Me.BtnQuit.TabIndex = 46
        Me.BtnQuit.Text = "Quit"
        Me.BtnQuit.UseVisualStyleBackColor = False
        '
        'look
        '
        Me.look.AutoSize = True
        Me.look.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.look.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.look.Location = New System.Drawing.Point(412, 433)
        Me.look.Name = "look"
        Me.look.Size = New System.Drawing.Size(164, 75)
        Me.look.TabIndex = 39
        Me.look.Text = "look"
        '
        'home
        '
        Me.home.AutoSize = True
        Me.home.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.home.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.home.Location = New System.Drawing.Point(412, 90)
        Me.home.Name = "home"
        Me.home.Size = New System.Drawing.Size(205, 75)
        Me.home.TabIndex = 40
        Me.home.Text = "home"
        '
        'ice
        '
        Me.ice.AutoSize = True
        Me.ice.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ice.ForeColor = System.Drawing.Color.Magenta
        Me.ice.Location = New System.Drawing.Point(224, 179)
        Me.ice.Name = "ice"
        Me.ice.Size = New System.Drawing.Size(125, 75)
        Me.ice.TabIndex = 37
        Me.ice.Text = "ice"
        '
        'leaf
        '
        Me.leaf.AutoSize = True
        Me.leaf.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.leaf.ForeColor = System.Drawing.Color.Magenta
        Me.leaf.Location = New System.Drawing.Point(224, 433)
        Me.leaf.Name = "leaf"
        Me.leaf.Size = New System.Drawing.Size(146, 75)
        Me.leaf.TabIndex = 38
        Me.leaf.Text = "leaf"
        '
        'ill
        '
        Me.ill.AutoSize = True
        Me.ill.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ill.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ill.Location = New System.Drawing.Point(412, 179)
        Me.ill.Name = "ill"
        Me.ill.Size = New System.Drawing.Size(83, 75)
        Me.ill.TabIndex = 41
        Me.ill.Text = "ill"
        '
        'jot
        '
        Me.jot.AutoSize = True
        Me.jot.BackColor = System.Drawing.Color.Transparent
        Me.jot.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.jot.Location = New System.Drawing.Point(412, 263)
        Me.jot.Name = "jot"
        Me.jot.Size = New System.Drawing.Size(111, 75)
        Me.jot.TabIndex = 44
        Me.jot.Text = "jot"
        '
        'god
        '
        Me.god.AutoSize = True
        Me.god.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.god.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.god.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.god.Location = New System.Drawing.Point(412, 15)
        Me.god.Name = "god"
        Me.god.Size = New System.Drawing.Size(162, 75)
        Me.god.TabIndex = 45
        Me.god.Text = "God"
        Me.god.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gift
        '
        Me.gift.AutoSize = True
        Me.gift.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gift.ForeColor = System.Drawing.Color.Magenta
        Me.gift.Location = New System.Drawing.Point(224, 9)
        Me.gift.Name = "gift"
        Me.gift.Size = New System.Drawing.Size(133, 75)
        Me.gift.TabIndex = 42
        Me.gift.Text = "gift"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'hen
        '
        Me.hen.AutoSize = True
        Me.hen.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hen.ForeColor = System.Drawing.Color.Magenta
        Me.hen.Location = New System.Drawing.Point(224, 91)
        Me.hen.Name = "hen"
        Me.hen.Size = New System.Drawing.Size(148, 75)
        Me.hen.TabIndex = 30
        Me.hen.Text = "hen"
        '
        'kite
        '
        Me.kite.AutoSize = True
        Me.kite.BackColor = System.Drawing.Color.Transparent
        Me.kite.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.kite.Location = New System.Drawing.Point(412, 350)
        Me.kite.Name = "kite"
        Me.kite.Size = New System.Drawing.Size(147, 75)
        Me.kite.TabIndex = 31
        Me.kite.Text = "kite"
        '
        'hat
        '
        Me.hat.AutoSize = True
        Me.hat.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hat.ForeColor = System.Drawing.Color.Teal
        Me.hat.Location = New System.Drawing.Point(12, 91)
        Me.hat.Name = "hat"
        Me.hat.Size = New System.Drawing.Size(132, 75)
        Me.hat.TabIndex = 28
        Me.hat.Text = "hat"
        '
        'iss
        '
        Me.iss.AutoSize = True
        Me.iss.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iss.ForeColor = System.Drawing.Color.Blue
        Me.iss.Location = New System.Drawing.Point(12, 179)
        Me.iss.Name = "iss"
        Me.iss.Size = New System.Drawing.Size(84, 75)
        Me.iss.TabIndex = 29
        Me.iss.Text = "is"
        '
        'lad
        '
        Me.lad.AutoSize = True
        Me.lad.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lad.ForeColor = System.Drawing.Color.Red
        Me.lad.Location = New System.Drawing.Point(12, 433)
        Me.lad.Name = "lad"
        Me.lad.Size = New System.Drawing.Size(127, 75)
        Me.lad.TabIndex = 32
        Me.lad.Text = "lad"
        '
        'kill
        '
        Me.kill.AutoSize = True
        Me.kill.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kill.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.kill.Location = New System.Drawing.Point(12, 350)
        Me.kill.Name = "kill"
        Me.kill.Size = New System.Drawing.Size(120, 75)
        Me.kill.TabIndex = 35
        Me.kill.Text = "kill"
        '
        'jet
        '
        Me.jet.AutoSize = True
        Me.jet.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jet.ForeColor = System.Drawing.Color.Purple
        Me.jet.Location = New System.Drawing.Point(12, 263)
        Me.jet.Name = "jet"
        Me.jet.Size = New System.Drawing.Size(110, 75)
        Me.jet.TabIndex = 36
        Me.jet.Text = "jet"
        '
        'kiss
        '
        Me.kiss.AutoSize = True
        Me.kiss.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kiss.ForeColor = System.Drawing.Color.Magenta
        Me.kiss.Location = New System.Drawing.Point(224, 350)
        Me.kiss.Name = "kiss"
        Me.kiss.Size = New System.Drawing.Size(156, 75)
        Me.kiss.TabIndex = 33
        Me.kiss.Text = "kiss"
        '
        'game
        '
        Me.game.AutoSize = True
        Me.game.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.game.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.game.Location = New System.Drawing.Point(12, 9)
        Me.game.Name = "game"
        Me.game.Size = New System.Drawing.Size(205, 75)
        Me.game.TabIndex = 34
        Me.game.Text = "game"
        '
        'jill
        '
        Me.jill.AutoSize = True
        Me.jill.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.jill.ForeColor = System.Drawing.Color.Magenta
        Me.jill.Location = New System.Drawing.Point(224, 263)
        Me.jill.Name = "jill"
        Me.jill.Size = New System.Drawing.Size(100, 75)
        Me.jill.TabIndex = 43
        Me.jill.Text = "jill"
        '
        'MFSyllabeGL
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(604, 561)
        Me.Controls.Add(Me.BtnQuit)
        Me.Controls.Add(Me.look)
        Me.Controls.Add(Me.home)
        Me.Controls.Add(Me.ice)
        Me.Controls.Add(Me.leaf)
        Me.Controls.Add(Me.ill)
        Me.Controls.Add(Me.jot)
        Me.Controls.Add(Me.god)
        Me.Controls.Add(Me.gift)
        Me.Controls.Add(Me.hen)
        Me.Controls.Add(Me.kite)
        Me.Controls.Add(Me.hat)
        Me.Controls.Add(Me.iss)
        Me.Controls.Add(Me.lad)
        Me.Controls.Add(Me.kill)
        Me.Controls.Add(Me.jet)
        Me.Controls.Add(Me.kiss)
        Me.Controls.Add(Me.game)
        Me.Controls.Add(Me.jill)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(620, 600)
        Me.MinimumSize = New System.Drawing.Size(620, 600)
        Me.Name = "MFSyllabeGL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les syllabes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnQuit As System.Windows.Forms.Button
    Friend WithEvents look As System.Windows.Forms.Label
    Friend WithEvents home As System.Windows.Forms.Label
    Friend WithEvents ice As System.Windows.Forms.Label
    Friend WithEvents leaf As System.Windows.Forms.Label
    Friend WithEvents ill As System.Windows.Forms.Label
    Friend WithEvents jot As System.Windows.Forms.Label
    Friend WithEvents god As System.Windows.Forms.Label
    Friend WithEvents gift As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents hen As System.Windows.Forms.Label
    Friend WithEvents kite As System.Windows.Forms.Label
    Friend WithEvents hat As System.Windows.Forms.Label
    Friend WithEvents iss As System.Windows.Forms.Label
    Friend WithEvents lad As System.Windows.Forms.Label
    Friend WithEvents kill As System.Windows.Forms.Label
    Friend WithEvents jet As System.Windows.Forms.Label
    Friend WithEvents kiss As System.Windows.Forms.Label
    Friend WithEvents game As System.Windows.Forms.Label
    Friend WithEvents jill As System.Windows.Forms.Label
End Class
