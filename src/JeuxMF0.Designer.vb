<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxMF0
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxMF0))
        Me.zero1 = New System.Windows.Forms.Label()
        Me.zero2 = New System.Windows.Forms.Label()
        Me.zero3 = New System.Windows.Forms.Label()
        Me.gain = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TempsDuJeux = New System.Windows.Forms.TextBox()
        Me.gains = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'zero1
        '
        Me.zero1.AutoSize = True
        Me.zero1.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zero1.ForeColor = System.Drawing.Color.Fuchsia
        Me.zero1.Location = New System.Drawing.Point(46, 166)
        Me.zero1.Name = "zero1"
        Me.zero1.Size = New System.Drawing.Size(52, 55)
        Me.zero1.TabIndex = 41
        Me.zero1.Text = "0"
        '
        'zero2
        '
        Me.zero2.AutoSize = True
        Me.zero2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zero2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.zero2.Location = New System.Drawing.Point(147, 298)
        Me.zero2.Name = "zero2"
        Me.zero2.Size = New System.Drawing.Size(52, 55)
        Me.zero2.TabIndex = 41
        Me.zero2.Text = "0"
        '
        'zero3
        '
        Me.zero3.AutoSize = True
        Me.zero3.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zero3.ForeColor = System.Drawing.Color.Red
        Me.zero3.Location = New System.Drawing.Point(282, 416)
        Me.zero3.Name = "zero3"
        Me.zero3.Size = New System.Drawing.Size(52, 55)
        Me.zero3.TabIndex = 41
        Me.zero3.Text = "0"
        '
        'gain
        '
        Me.gain.AutoSize = True
        Me.gain.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gain.Enabled = False
        Me.gain.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gain.ForeColor = System.Drawing.Color.White
        Me.gain.Location = New System.Drawing.Point(274, 9)
        Me.gain.Name = "gain"
        Me.gain.Size = New System.Drawing.Size(0, 31)
        Me.gain.TabIndex = 42
        Me.gain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1
        '
        'TempsDuJeux
        '
        Me.TempsDuJeux.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TempsDuJeux.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TempsDuJeux.Enabled = False
        Me.TempsDuJeux.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsDuJeux.ForeColor = System.Drawing.Color.Yellow
        Me.TempsDuJeux.Location = New System.Drawing.Point(12, 9)
        Me.TempsDuJeux.Multiline = True
        Me.TempsDuJeux.Name = "TempsDuJeux"
        Me.TempsDuJeux.ReadOnly = True
        Me.TempsDuJeux.Size = New System.Drawing.Size(86, 23)
        Me.TempsDuJeux.TabIndex = 48
        Me.TempsDuJeux.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TempsDuJeux.WordWrap = False
        '
        'gains
        '
        Me.gains.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gains.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gains.Enabled = False
        Me.gains.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gains.Location = New System.Drawing.Point(292, 11)
        Me.gains.Multiline = True
        Me.gains.Name = "gains"
        Me.gains.ReadOnly = True
        Me.gains.Size = New System.Drawing.Size(70, 25)
        Me.gains.TabIndex = 49
        Me.gains.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'JeuxMF0
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(384, 511)
        Me.Controls.Add(Me.gains)
        Me.Controls.Add(Me.TempsDuJeux)
        Me.Controls.Add(Me.gain)
        Me.Controls.Add(Me.zero3)
        Me.Controls.Add(Me.zero2)
        Me.Controls.Add(Me.zero1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(400, 550)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 550)
        Me.Name = "JeuxMF0"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Le nombre zéro - 0"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents zero1 As System.Windows.Forms.Label
    Friend WithEvents zero2 As System.Windows.Forms.Label
    Friend WithEvents zero3 As System.Windows.Forms.Label
    Friend WithEvents gain As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TempsDuJeux As System.Windows.Forms.TextBox
    Friend WithEvents gains As System.Windows.Forms.TextBox
End Class
