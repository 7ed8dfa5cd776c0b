<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MASyllabeVZ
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.van = New System.Windows.Forms.Label()
        Me.vote = New System.Windows.Forms.Label()
        Me.vet = New System.Windows.Forms.Label()
        Me.wall = New System.Windows.Forms.Label()
        Me.well = New System.Windows.Forms.Label()
        Me.who = New System.Windows.Forms.Label()
        Me.yell = New System.Windows.Forms.Label()
        Me.yet = New System.Windows.Forms.Label()
        Me.yen = New System.Windows.Forms.Label()
        Me.zap = New System.Windows.Forms.Label()
        Me.zoo = New System.Windows.Forms.Label()
        Me.zip = New System.Windows.Forms.Label()
        Me.BtnQuit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'van
        '
        Me.van.AutoSize = True
        Me.van.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.van.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.van.Location = New System.Drawing.Point(12, 3)
        Me.van.Name = "van"
        Me.van.Size = New System.Drawing.Size(144, 75)
        Me.van.TabIndex = 26
        Me.van.Text = "van"
        '
        'vote
        '
        Me.vote.AutoSize = True
        Me.vote.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.vote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.vote.Location = New System.Drawing.Point(355, 3)
        Me.vote.Name = "vote"
        Me.vote.Size = New System.Drawing.Size(167, 75)
        Me.vote.TabIndex = 26
        Me.vote.Text = "vote"
        Me.vote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'vet
        '
        Me.vet.AutoSize = True
        Me.vet.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vet.ForeColor = System.Drawing.Color.Magenta
        Me.vet.Location = New System.Drawing.Point(191, 3)
        Me.vet.Name = "vet"
        Me.vet.Size = New System.Drawing.Size(128, 75)
        Me.vet.TabIndex = 26
        Me.vet.Text = "vet"
        '
        'wall
        '
        Me.wall.AutoSize = True
        Me.wall.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wall.ForeColor = System.Drawing.Color.Teal
        Me.wall.Location = New System.Drawing.Point(12, 85)
        Me.wall.Name = "wall"
        Me.wall.Size = New System.Drawing.Size(156, 75)
        Me.wall.TabIndex = 26
        Me.wall.Text = "wall"
        '
        'well
        '
        Me.well.AutoSize = True
        Me.well.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.well.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.well.Location = New System.Drawing.Point(191, 85)
        Me.well.Name = "well"
        Me.well.Size = New System.Drawing.Size(156, 75)
        Me.well.TabIndex = 26
        Me.well.Text = "well"
        '
        'who
        '
        Me.who.AutoSize = True
        Me.who.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.who.ForeColor = System.Drawing.Color.Magenta
        Me.who.Location = New System.Drawing.Point(355, 85)
        Me.who.Name = "who"
        Me.who.Size = New System.Drawing.Size(162, 75)
        Me.who.TabIndex = 26
        Me.who.Text = "who"
        '
        'yell
        '
        Me.yell.AutoSize = True
        Me.yell.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yell.ForeColor = System.Drawing.Color.Blue
        Me.yell.Location = New System.Drawing.Point(12, 173)
        Me.yell.Name = "yell"
        Me.yell.Size = New System.Drawing.Size(139, 75)
        Me.yell.TabIndex = 26
        Me.yell.Text = "yell"
        '
        'yet
        '
        Me.yet.AutoSize = True
        Me.yet.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.yet.Location = New System.Drawing.Point(355, 160)
        Me.yet.Name = "yet"
        Me.yet.Size = New System.Drawing.Size(128, 75)
        Me.yet.TabIndex = 26
        Me.yet.Text = "yet"
        '
        'yen
        '
        Me.yen.AutoSize = True
        Me.yen.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.yen.ForeColor = System.Drawing.Color.Magenta
        Me.yen.Location = New System.Drawing.Point(191, 160)
        Me.yen.Name = "yen"
        Me.yen.Size = New System.Drawing.Size(144, 75)
        Me.yen.TabIndex = 26
        Me.yen.Text = "yen"
        '
        'zap
        '
        Me.zap.AutoSize = True
        Me.zap.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zap.ForeColor = System.Drawing.Color.Purple
        Me.zap.Location = New System.Drawing.Point(12, 257)
        Me.zap.Name = "zap"
        Me.zap.Size = New System.Drawing.Size(143, 75)
        Me.zap.TabIndex = 26
        Me.zap.Text = "zap"
        '
        'zoo
        '
        Me.zoo.AutoSize = True
        Me.zoo.BackColor = System.Drawing.Color.Transparent
        Me.zoo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zoo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.zoo.Location = New System.Drawing.Point(355, 257)
        Me.zoo.Name = "zoo"
        Me.zoo.Size = New System.Drawing.Size(143, 75)
        Me.zoo.TabIndex = 26
        Me.zoo.Text = "zoo"
        '
        'zip
        '
        Me.zip.AutoSize = True
        Me.zip.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zip.ForeColor = System.Drawing.Color.Magenta
        Me.zip.Location = New System.Drawing.Point(191, 257)
        Me.zip.Name = "zip"
        Me.zip.Size = New System.Drawing.Size(122, 75)
        Me.zip.TabIndex = 26
        Me.zip.Text = "zip"
        '
        'BtnQuit
        '
        Me.BtnQuit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnQuit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuit.ForeColor = System.Drawing.Color.White
        Me.BtnQuit.Location = New System.Drawing.Point(203, 352)
        Me.BtnQuit.Name = "BtnQuit"
        Me.BtnQuit.Size = New System.Drawing.Size(73, 33)
        Me.BtnQuit.TabIndex = 27
        Me.BtnQuit.Text = "Quit"
        Me.BtnQuit.UseVisualStyleBackColor = False
        '
        'MFSyllabeVZ
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(524, 391)
        Me.Controls.Add(Me.vote)
        Me.Controls.Add(Me.BtnQuit)
        Me.Controls.Add(Me.who)
        Me.Controls.Add(Me.yen)
        Me.Controls.Add(Me.vet)
        Me.Controls.Add(Me.well)
        Me.Controls.Add(Me.yet)
        Me.Controls.Add(Me.zoo)
        Me.Controls.Add(Me.wall)
        Me.Controls.Add(Me.yell)
        Me.Controls.Add(Me.zap)
        Me.Controls.Add(Me.van)
        Me.Controls.Add(Me.zip)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(540, 430)
        Me.MinimumSize = New System.Drawing.Size(540, 430)
        Me.Name = "MFSyllabeVZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les syllabes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents van As System.Windows.Forms.Label
    Friend WithEvents vote As System.Windows.Forms.Label
    Friend WithEvents vet As System.Windows.Forms.Label
    Friend WithEvents wall As System.Windows.Forms.Label
    Friend WithEvents well As System.Windows.Forms.Label
    Friend WithEvents who As System.Windows.Forms.Label
    Friend WithEvents yell As System.Windows.Forms.Label
    Friend WithEvents yet As System.Windows.Forms.Label
    Friend WithEvents yen As System.Windows.Forms.Label
    Friend WithEvents zap As System.Windows.Forms.Label
    Friend WithEvents zoo As System.Windows.Forms.Label
    Friend WithEvents zip As System.Windows.Forms.Label
    Friend WithEvents BtnQuit As System.Windows.Forms.Button
End Class
