<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxPFNbreImpair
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxPFNbreImpair))
        Me.gain = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TempsDuJeux = New System.Windows.Forms.TextBox()
        Me.gains = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Nombre3 = New System.Windows.Forms.Label()
        Me.Nombre2 = New System.Windows.Forms.Label()
        Me.Nombre1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(198, 407)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 55)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(276, 289)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 55)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label3.Location = New System.Drawing.Point(35, 419)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 55)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "3"
        '
        'Nombre3
        '
        Me.Nombre3.AutoSize = True
        Me.Nombre3.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre3.ForeColor = System.Drawing.Color.Red
        Me.Nombre3.Location = New System.Drawing.Point(303, 397)
        Me.Nombre3.Name = "Nombre3"
        Me.Nombre3.Size = New System.Drawing.Size(52, 55)
        Me.Nombre3.TabIndex = 53
        Me.Nombre3.Text = "1"
        '
        'Nombre2
        '
        Me.Nombre2.AutoSize = True
        Me.Nombre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Nombre2.Location = New System.Drawing.Point(147, 318)
        Me.Nombre2.Name = "Nombre2"
        Me.Nombre2.Size = New System.Drawing.Size(52, 55)
        Me.Nombre2.TabIndex = 54
        Me.Nombre2.Text = "1"
        '
        'Nombre1
        '
        Me.Nombre1.AutoSize = True
        Me.Nombre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre1.ForeColor = System.Drawing.Color.Fuchsia
        Me.Nombre1.Location = New System.Drawing.Point(35, 289)
        Me.Nombre1.Name = "Nombre1"
        Me.Nombre1.Size = New System.Drawing.Size(52, 55)
        Me.Nombre1.TabIndex = 55
        Me.Nombre1.Text = "1"
        '
        'JeuxPFNbreImpair
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(384, 511)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Nombre3)
        Me.Controls.Add(Me.Nombre2)
        Me.Controls.Add(Me.Nombre1)
        Me.Controls.Add(Me.gains)
        Me.Controls.Add(Me.TempsDuJeux)
        Me.Controls.Add(Me.gain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(400, 550)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 550)
        Me.Name = "JeuxPFNbreImpair"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les nombres impairs"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gain As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TempsDuJeux As System.Windows.Forms.TextBox
    Friend WithEvents gains As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Nombre3 As System.Windows.Forms.Label
    Friend WithEvents Nombre2 As System.Windows.Forms.Label
    Friend WithEvents Nombre1 As System.Windows.Forms.Label
End Class
