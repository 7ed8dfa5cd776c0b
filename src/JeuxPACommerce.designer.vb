<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JeuxPACommerce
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JeuxPACommerce))
        Me.Reponse1Ok = New System.Windows.Forms.TextBox()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.PR1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Enonce = New System.Windows.Forms.Label()
        Me.PR2 = New System.Windows.Forms.Label()
        Me.masquer1 = New System.Windows.Forms.TextBox()
        Me.OptionCommerce = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.PV1 = New System.Windows.Forms.Label()
        Me.PV2 = New System.Windows.Forms.Label()
        Me.Benefice1 = New System.Windows.Forms.Label()
        Me.Benefice2 = New System.Windows.Forms.Label()
        Me.PerteRealise = New System.Windows.Forms.Label()
        Me.beneficeRealise = New System.Windows.Forms.Label()
        Me.Tampon3Ok = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Reponse1Ok
        '
        Me.Reponse1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse1Ok.Enabled = False
        Me.Reponse1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse1Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse1Ok.Location = New System.Drawing.Point(369, 193)
        Me.Reponse1Ok.Name = "Reponse1Ok"
        Me.Reponse1Ok.ReadOnly = True
        Me.Reponse1Ok.Size = New System.Drawing.Size(510, 24)
        Me.Reponse1Ok.TabIndex = 4
        Me.Reponse1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(686, 410)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 5
        Me.BtnReponse.Text = "Answer"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'BtnOperation
        '
        Me.BtnOperation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnOperation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation.ForeColor = System.Drawing.Color.White
        Me.BtnOperation.Location = New System.Drawing.Point(106, 408)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(82, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Next"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'Reponse
        '
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(730, 79)
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(142, 22)
        Me.Reponse.TabIndex = 7
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PR1
        '
        Me.PR1.AutoSize = True
        Me.PR1.Font = New System.Drawing.Font("Script MT Bold", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PR1.ForeColor = System.Drawing.Color.Teal
        Me.PR1.Location = New System.Drawing.Point(410, 71)
        Me.PR1.Name = "PR1"
        Me.PR1.Size = New System.Drawing.Size(231, 29)
        Me.PR1.TabIndex = 8
        Me.PR1.Text = "Which is the cost price:"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Enonce
        '
        Me.Enonce.Font = New System.Drawing.Font("Times New Roman", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.Olive
        Me.Enonce.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Enonce.Location = New System.Drawing.Point(12, 59)
        Me.Enonce.Name = "Enonce"
        Me.Enonce.Size = New System.Drawing.Size(357, 346)
        Me.Enonce.TabIndex = 8
        Me.Enonce.Text = "Exercise"
        '
        'PR2
        '
        Me.PR2.AutoSize = True
        Me.PR2.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PR2.ForeColor = System.Drawing.Color.Magenta
        Me.PR2.Location = New System.Drawing.Point(475, 128)
        Me.PR2.Name = "PR2"
        Me.PR2.Size = New System.Drawing.Size(176, 22)
        Me.PR2.TabIndex = 8
        Me.PR2.Text = "CP = PP + sundries:"
        '
        'masquer1
        '
        Me.masquer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer1.Enabled = False
        Me.masquer1.Location = New System.Drawing.Point(12, 49)
        Me.masquer1.Multiline = True
        Me.masquer1.Name = "masquer1"
        Me.masquer1.Size = New System.Drawing.Size(865, 392)
        Me.masquer1.TabIndex = 13
        '
        'OptionCommerce
        '
        Me.OptionCommerce.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionCommerce.ForeColor = System.Drawing.Color.Fuchsia
        Me.OptionCommerce.FormattingEnabled = True
        Me.OptionCommerce.Location = New System.Drawing.Point(201, 10)
        Me.OptionCommerce.Name = "OptionCommerce"
        Me.OptionCommerce.Size = New System.Drawing.Size(279, 28)
        Me.OptionCommerce.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(23, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(155, 25)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Calculation of :"
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(443, 295)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(443, 295)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
        '
        'Tampon1Ok
        '
        Me.Tampon1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Ok.Enabled = False
        Me.Tampon1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1Ok.Location = New System.Drawing.Point(748, 134)
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.ReadOnly = True
        Me.Tampon1Ok.Size = New System.Drawing.Size(71, 23)
        Me.Tampon1Ok.TabIndex = 1
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(592, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 31)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Trade"
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(781, 22)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 1
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Enabled = False
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(806, 134)
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.ReadOnly = True
        Me.Tampon2Ok.Size = New System.Drawing.Size(71, 23)
        Me.Tampon2Ok.TabIndex = 1
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PV1
        '
        Me.PV1.AutoSize = True
        Me.PV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV1.ForeColor = System.Drawing.Color.Teal
        Me.PV1.Location = New System.Drawing.Point(415, 75)
        Me.PV1.Name = "PV1"
        Me.PV1.Size = New System.Drawing.Size(257, 25)
        Me.PV1.TabIndex = 8
        Me.PV1.Text = "Which is the selling price:"
        '
        'PV2
        '
        Me.PV2.AutoSize = True
        Me.PV2.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PV2.ForeColor = System.Drawing.Color.Magenta
        Me.PV2.Location = New System.Drawing.Point(475, 128)
        Me.PV2.Name = "PV2"
        Me.PV2.Size = New System.Drawing.Size(198, 22)
        Me.PV2.TabIndex = 8
        Me.PV2.Text = "SP = total of the sales:"
        '
        'Benefice1
        '
        Me.Benefice1.AutoSize = True
        Me.Benefice1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Benefice1.ForeColor = System.Drawing.Color.Teal
        Me.Benefice1.Location = New System.Drawing.Point(410, 76)
        Me.Benefice1.Name = "Benefice1"
        Me.Benefice1.Size = New System.Drawing.Size(313, 25)
        Me.Benefice1.TabIndex = 8
        Me.Benefice1.Text = "Which is the benefit or the loss:"
        '
        'Benefice2
        '
        Me.Benefice2.AutoSize = True
        Me.Benefice2.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Benefice2.ForeColor = System.Drawing.Color.Magenta
        Me.Benefice2.Location = New System.Drawing.Point(470, 128)
        Me.Benefice2.Name = "Benefice2"
        Me.Benefice2.Size = New System.Drawing.Size(254, 22)
        Me.Benefice2.TabIndex = 8
        Me.Benefice2.Text = "B = SP - CP    and    P = CP - SP"
        '
        'PerteRealise
        '
        Me.PerteRealise.AutoSize = True
        Me.PerteRealise.BackColor = System.Drawing.Color.Red
        Me.PerteRealise.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PerteRealise.ForeColor = System.Drawing.Color.White
        Me.PerteRealise.Location = New System.Drawing.Point(534, 166)
        Me.PerteRealise.Name = "PerteRealise"
        Me.PerteRealise.Size = New System.Drawing.Size(49, 24)
        Me.PerteRealise.TabIndex = 8
        Me.PerteRealise.Text = "Loss"
        '
        'beneficeRealise
        '
        Me.beneficeRealise.AutoSize = True
        Me.beneficeRealise.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.beneficeRealise.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.beneficeRealise.ForeColor = System.Drawing.Color.White
        Me.beneficeRealise.Location = New System.Drawing.Point(517, 166)
        Me.beneficeRealise.Name = "beneficeRealise"
        Me.beneficeRealise.Size = New System.Drawing.Size(67, 24)
        Me.beneficeRealise.TabIndex = 8
        Me.beneficeRealise.Text = "Benefit"
        '
        'Tampon3Ok
        '
        Me.Tampon3Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon3Ok.Enabled = False
        Me.Tampon3Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon3Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon3Ok.Location = New System.Drawing.Point(766, 163)
        Me.Tampon3Ok.Name = "Tampon3Ok"
        Me.Tampon3Ok.ReadOnly = True
        Me.Tampon3Ok.Size = New System.Drawing.Size(71, 23)
        Me.Tampon3Ok.TabIndex = 1
        Me.Tampon3Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer2
        '
        Me.Masquer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masquer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer2.Enabled = False
        Me.Masquer2.Location = New System.Drawing.Point(369, 123)
        Me.Masquer2.Multiline = True
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.Size = New System.Drawing.Size(512, 102)
        Me.Masquer2.TabIndex = 13
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(633, 336)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(204, 24)
        Me.TempsFini.TabIndex = 19
        Me.TempsFini.Text = "Oups, time is finished!!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(633, 336)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(178, 24)
        Me.TexteTrouver.TabIndex = 18
        Me.TexteTrouver.Text = "Bravoo, you found!!!"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(633, 336)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(213, 24)
        Me.TexteRater.TabIndex = 17
        Me.TexteRater.Text = "Nooo, make the efforts!!!"
        '
        'JeuxPACommerce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 446)
        Me.Controls.Add(Me.masquer1)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.OptionCommerce)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.Benefice2)
        Me.Controls.Add(Me.PV2)
        Me.Controls.Add(Me.PR2)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.beneficeRealise)
        Me.Controls.Add(Me.PerteRealise)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Benefice1)
        Me.Controls.Add(Me.PV1)
        Me.Controls.Add(Me.PR1)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.BtnOperation)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Reponse1Ok)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Tampon3Ok)
        Me.Controls.Add(Me.Tampon2Ok)
        Me.Controls.Add(Me.Tampon1Ok)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 485)
        Me.MinimumSize = New System.Drawing.Size(900, 485)
        Me.Name = "JeuxPACommerce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trade"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Reponse1Ok As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents PR1 As System.Windows.Forms.Label
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Enonce As System.Windows.Forms.Label
    Friend WithEvents PR2 As System.Windows.Forms.Label
    Friend WithEvents masquer1 As System.Windows.Forms.TextBox
    Friend WithEvents OptionCommerce As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents PV1 As System.Windows.Forms.Label
    Friend WithEvents PV2 As System.Windows.Forms.Label
    Friend WithEvents Benefice1 As System.Windows.Forms.Label
    Friend WithEvents Benefice2 As System.Windows.Forms.Label
    Friend WithEvents PerteRealise As System.Windows.Forms.Label
    Friend WithEvents beneficeRealise As System.Windows.Forms.Label
    Friend WithEvents Tampon3Ok As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents TexteRater As System.Windows.Forms.Label
End Class
