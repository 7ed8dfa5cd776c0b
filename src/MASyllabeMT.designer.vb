<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASyllabeMT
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
        Me.BtnQuit = New System.Windows.Forms.Button()
        Me.thin = New System.Windows.Forms.Label()
        Me.nott = New System.Windows.Forms.Label()
        Me.pen = New System.Windows.Forms.Label()
        Me.ten = New System.Windows.Forms.Label()
        Me.pig = New System.Windows.Forms.Label()
        Me.robot = New System.Windows.Forms.Label()
        Me.mother = New System.Windows.Forms.Label()
        Me.men = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.net = New System.Windows.Forms.Label()
        Me.shot = New System.Windows.Forms.Label()
        Me.nap = New System.Windows.Forms.Label()
        Me.pan = New System.Windows.Forms.Label()
        Me.tall = New System.Windows.Forms.Label()
        Me.sat = New System.Windows.Forms.Label()
        Me.rat = New System.Windows.Forms.Label()
        Me.sett = New System.Windows.Forms.Label()
        Me.map = New System.Windows.Forms.Label()
        Me.red = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnQuit
        '
        Me.BtnQuit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnQuit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuit.ForeColor = System.Drawing.Color.White
        Me.BtnQuit.Location = New System.Drawing.Point(239, 522)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(77, 33)
        Me.BtnQuit.TabIndex = 46
        Me.BtnQuit.Text = "Quit"
        Me.BtnQuit.UseVisualStyleBackColor = False
        '
        'thin
        '
        Me.thin.AutoSize = True
        Me.thin.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.thin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.thin.Location = New System.Drawing.Point(391, 433)
        Me.thin.Name = "thin"
        Me.thin.Size = New System.Drawing.Size(150, 75)
        Me.thin.TabIndex = 39
        Me.thin.Text = "thin"
        '
        'nott
        '
        Me.nott.AutoSize = True
        Me.nott.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nott.ForeColor = System.Drawing.Color.Magenta
        Me.nott.Location = New System.Drawing.Point(398, 91)
        Me.nott.Name = "nott"
        Me.nott.Size = New System.Drawing.Size(133, 75)
        Me.nott.TabIndex = 40
        Me.nott.Text = "not"
        '
        'pen
        '
        Me.pen.AutoSize = True
        Me.pen.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pen.ForeColor = System.Drawing.Color.Magenta
        Me.pen.Location = New System.Drawing.Point(200, 179)
        Me.pen.Name = "pen"
        Me.pen.Size = New System.Drawing.Size(149, 75)
        Me.pen.TabIndex = 37
        Me.pen.Text = "pen"
        '
        'ten
        '
        Me.ten.AutoSize = True
        Me.ten.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ten.ForeColor = System.Drawing.Color.Magenta
        Me.ten.Location = New System.Drawing.Point(200, 433)
        Me.ten.Name = "ten"
        Me.ten.Size = New System.Drawing.Size(132, 75)
        Me.ten.TabIndex = 38
        Me.ten.Text = "ten"
        '
        'pig
        '
        Me.pig.AutoSize = True
        Me.pig.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pig.Location = New System.Drawing.Point(391, 179)
        Me.pig.Name = "pig"
        Me.pig.Size = New System.Drawing.Size(129, 75)
        Me.pig.TabIndex = 41
        Me.pig.Text = "pig"
        '
        'robot
        '
        Me.robot.AutoSize = True
        Me.robot.BackColor = System.Drawing.Color.Transparent
        Me.robot.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.robot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.robot.Location = New System.Drawing.Point(391, 263)
        Me.robot.Name = "robot"
        Me.robot.Size = New System.Drawing.Size(201, 75)
        Me.robot.TabIndex = 44
        Me.robot.Text = "robot"
        '
        'mother
        '
        Me.mother.AutoSize = True
        Me.mother.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mother.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mother.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mother.Location = New System.Drawing.Point(375, 9)
        Me.mother.Name = "mother"
        Me.mother.Size = New System.Drawing.Size(256, 75)
        Me.mother.TabIndex = 45
        Me.mother.Text = "mother"
        Me.mother.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'men
        '
        Me.men.AutoSize = True
        Me.men.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.men.ForeColor = System.Drawing.Color.Magenta
        Me.men.Location = New System.Drawing.Point(200, 9)
        Me.men.Name = "men"
        Me.men.Size = New System.Drawing.Size(166, 75)
        Me.men.TabIndex = 42
        Me.men.Text = "men"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'net
        '
        Me.net.AutoSize = True
        Me.net.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.net.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.net.Location = New System.Drawing.Point(200, 91)
        Me.net.Name = "net"
        Me.net.Size = New System.Drawing.Size(132, 75)
        Me.net.TabIndex = 30
        Me.net.Text = "net"
        '
        'shot
        '
        Me.shot.AutoSize = True
        Me.shot.BackColor = System.Drawing.Color.Transparent
        Me.shot.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.shot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.shot.Location = New System.Drawing.Point(391, 350)
        Me.shot.Name = "shot"
        Me.shot.Size = New System.Drawing.Size(168, 75)
        Me.shot.TabIndex = 31
        Me.shot.Text = "shot"
        '
        'nap
        '
        Me.nap.AutoSize = True
        Me.nap.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nap.ForeColor = System.Drawing.Color.Teal
        Me.nap.Location = New System.Drawing.Point(12, 91)
        Me.nap.Name = "nap"
        Me.nap.Size = New System.Drawing.Size(149, 75)
        Me.nap.TabIndex = 28
        Me.nap.Text = "nap"
        '
        'pan
        '
        Me.pan.AutoSize = True
        Me.pan.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pan.ForeColor = System.Drawing.Color.Blue
        Me.pan.Location = New System.Drawing.Point(12, 179)
        Me.pan.Name = "pan"
        Me.pan.Size = New System.Drawing.Size(149, 75)
        Me.pan.TabIndex = 29
        Me.pan.Text = "pan"
        '
        'tall
        '
        Me.tall.AutoSize = True
        Me.tall.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tall.ForeColor = System.Drawing.Color.Red
        Me.tall.Location = New System.Drawing.Point(12, 433)
        Me.tall.Name = "tall"
        Me.tall.Size = New System.Drawing.Size(127, 75)
        Me.tall.TabIndex = 32
        Me.tall.Text = "tall"
        '
        'sat
        '
        Me.sat.AutoSize = True
        Me.sat.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sat.Location = New System.Drawing.Point(12, 350)
        Me.sat.Name = "sat"
        Me.sat.Size = New System.Drawing.Size(128, 75)
        Me.sat.TabIndex = 35
        Me.sat.Text = "sat"
        '
        'rat
        '
        Me.rat.AutoSize = True
        Me.rat.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rat.ForeColor = System.Drawing.Color.Purple
        Me.rat.Location = New System.Drawing.Point(12, 263)
        Me.rat.Name = "rat"
        Me.rat.Size = New System.Drawing.Size(121, 75)
        Me.rat.TabIndex = 36
        Me.rat.Text = "rat"
        '
        'sett
        '
        Me.sett.AutoSize = True
        Me.sett.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sett.ForeColor = System.Drawing.Color.Magenta
        Me.sett.Location = New System.Drawing.Point(200, 350)
        Me.sett.Name = "sett"
        Me.sett.Size = New System.Drawing.Size(128, 75)
        Me.sett.TabIndex = 33
        Me.sett.Text = "set"
        '
        'map
        '
        Me.map.AutoSize = True
        Me.map.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.map.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.map.Location = New System.Drawing.Point(12, 9)
        Me.map.Name = "map"
        Me.map.Size = New System.Drawing.Size(167, 75)
        Me.map.TabIndex = 34
        Me.map.Text = "map"
        '
        'red
        '
        Me.red.AutoSize = True
        Me.red.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.red.ForeColor = System.Drawing.Color.Magenta
        Me.red.Location = New System.Drawing.Point(200, 263)
        Me.red.Name = "red"
        Me.red.Size = New System.Drawing.Size(138, 75)
        Me.red.TabIndex = 43
        Me.red.Text = "red"
        '
        'MASyllabeMT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(624, 561)
        Me.Controls.Add(Me.BtnQuit)
        Me.Controls.Add(Me.thin)
        Me.Controls.Add(Me.nott)
        Me.Controls.Add(Me.pen)
        Me.Controls.Add(Me.ten)
        Me.Controls.Add(Me.pig)
        Me.Controls.Add(Me.robot)
        Me.Controls.Add(Me.mother)
        Me.Controls.Add(Me.men)
        Me.Controls.Add(Me.net)
        Me.Controls.Add(Me.shot)
        Me.Controls.Add(Me.nap)
        Me.Controls.Add(Me.pan)
        Me.Controls.Add(Me.tall)
        Me.Controls.Add(Me.sat)
        Me.Controls.Add(Me.rat)
        Me.Controls.Add(Me.sett)
        Me.Controls.Add(Me.map)
        Me.Controls.Add(Me.red)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(640, 600)
        Me.MinimumSize = New System.Drawing.Size(640, 600)
        Me.Name = "MFSyllabeMT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les syllabes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnQuit As System.Windows.Forms.Button
    Friend WithEvents thin As System.Windows.Forms.Label
    Friend WithEvents nott As System.Windows.Forms.Label
    Friend WithEvents pen As System.Windows.Forms.Label
    Friend WithEvents ten As System.Windows.Forms.Label
    Friend WithEvents pig As System.Windows.Forms.Label
    Friend WithEvents robot As System.Windows.Forms.Label
    Friend WithEvents mother As System.Windows.Forms.Label
    Friend WithEvents men As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents net As System.Windows.Forms.Label
    Friend WithEvents shot As System.Windows.Forms.Label
    Friend WithEvents nap As System.Windows.Forms.Label
    Friend WithEvents pan As System.Windows.Forms.Label
    Friend WithEvents tall As System.Windows.Forms.Label
    Friend WithEvents sat As System.Windows.Forms.Label
    Friend WithEvents rat As System.Windows.Forms.Label
    Friend WithEvents sett As System.Windows.Forms.Label
    Friend WithEvents map As System.Windows.Forms.Label
    Friend WithEvents red As System.Windows.Forms.Label
End Class
