<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IdentificationPays
    Inherits System.Windows.Forms.Form

    'La méthode substituée Dispose de Form pour nettoyer la liste des composants.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IdentificationPays))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.Image4 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.ChoixPays = New System.Windows.Forms.ComboBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Texte1 = New System.Windows.Forms.TextBox
        Me.Texte2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Texte3 = New System.Windows.Forms.TextBox
        Me.Texte5 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Texte4 = New System.Windows.Forms.TextBox
        Me.Masquer = New System.Windows.Forms.PictureBox
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Image2
        '
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(458, 14)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(136, 69)
        Me.Image2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image2.TabIndex = 22
        Me.Image2.TabStop = False
        '
        'Image3
        '
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(458, 407)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(223, 190)
        Me.Image3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image3.TabIndex = 22
        Me.Image3.TabStop = False
        '
        'Image4
        '
        Me.Image4.Image = CType(resources.GetObject("Image4.Image"), System.Drawing.Image)
        Me.Image4.Location = New System.Drawing.Point(689, 407)
        Me.Image4.Name = "Image4"
        Me.Image4.Size = New System.Drawing.Size(223, 190)
        Me.Image4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image4.TabIndex = 22
        Me.Image4.TabStop = False
        '
        'Image1
        '
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(12, 52)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(429, 547)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 22
        Me.Image1.TabStop = False
        '
        'ChoixPays
        '
        Me.ChoixPays.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ChoixPays.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ChoixPays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixPays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChoixPays.FormattingEnabled = True
        Me.ChoixPays.Location = New System.Drawing.Point(12, 11)
        Me.ChoixPays.Name = "ChoixPays"
        Me.ChoixPays.Size = New System.Drawing.Size(419, 28)
        Me.ChoixPays.TabIndex = 23
        Me.ChoixPays.Text = "Choix du pays"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(849, 535)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(63, 75)
        Me.ListView1.TabIndex = 24
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Anglais"
        Me.ColumnHeader1.Width = 58
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Français"
        Me.ColumnHeader2.Width = 78
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Column3"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Column4"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Column5"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Column6"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Column7"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Column8"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Column9"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Column10"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Teal
        Me.Label1.Location = New System.Drawing.Point(710, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 31)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Capitale"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Teal
        Me.Label3.Location = New System.Drawing.Point(576, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(271, 31)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Continent et monnaie"
        '
        'Texte1
        '
        Me.Texte1.BackColor = System.Drawing.Color.White
        Me.Texte1.Enabled = False
        Me.Texte1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Texte1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Texte1.Location = New System.Drawing.Point(613, 45)
        Me.Texte1.Multiline = True
        Me.Texte1.Name = "Texte1"
        Me.Texte1.Size = New System.Drawing.Size(299, 38)
        Me.Texte1.TabIndex = 28
        Me.Texte1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Texte2
        '
        Me.Texte2.BackColor = System.Drawing.Color.White
        Me.Texte2.Enabled = False
        Me.Texte2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Texte2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Texte2.Location = New System.Drawing.Point(458, 136)
        Me.Texte2.Multiline = True
        Me.Texte2.Name = "Texte2"
        Me.Texte2.Size = New System.Drawing.Size(454, 38)
        Me.Texte2.TabIndex = 28
        Me.Texte2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Teal
        Me.Label4.Location = New System.Drawing.Point(607, 177)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(210, 31)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Langue officielle"
        '
        'Texte3
        '
        Me.Texte3.BackColor = System.Drawing.Color.White
        Me.Texte3.Enabled = False
        Me.Texte3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Texte3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Texte3.Location = New System.Drawing.Point(458, 210)
        Me.Texte3.Multiline = True
        Me.Texte3.Name = "Texte3"
        Me.Texte3.Size = New System.Drawing.Size(454, 37)
        Me.Texte3.TabIndex = 28
        Me.Texte3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Texte5
        '
        Me.Texte5.BackColor = System.Drawing.Color.White
        Me.Texte5.Enabled = False
        Me.Texte5.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Texte5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Texte5.Location = New System.Drawing.Point(458, 366)
        Me.Texte5.Multiline = True
        Me.Texte5.Name = "Texte5"
        Me.Texte5.Size = New System.Drawing.Size(454, 37)
        Me.Texte5.TabIndex = 28
        Me.Texte5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Teal
        Me.Label5.Location = New System.Drawing.Point(529, 334)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(350, 31)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Fuseau horaire et superficie"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Teal
        Me.Label6.Location = New System.Drawing.Point(472, 253)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(431, 29)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Code téléphonique et nom du domaine"
        '
        'Texte4
        '
        Me.Texte4.BackColor = System.Drawing.Color.White
        Me.Texte4.Enabled = False
        Me.Texte4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Texte4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Texte4.Location = New System.Drawing.Point(458, 285)
        Me.Texte4.Multiline = True
        Me.Texte4.Name = "Texte4"
        Me.Texte4.Size = New System.Drawing.Size(454, 37)
        Me.Texte4.TabIndex = 28
        Me.Texte4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer
        '
        Me.Masquer.Location = New System.Drawing.Point(1, 2)
        Me.Masquer.Name = "Masquer"
        Me.Masquer.Size = New System.Drawing.Size(921, 608)
        Me.Masquer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Masquer.TabIndex = 22
        Me.Masquer.TabStop = False
        '
        'IdentificationPays
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(924, 611)
        Me.Controls.Add(Me.ChoixPays)
        Me.Controls.Add(Me.Masquer)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Texte4)
        Me.Controls.Add(Me.Texte5)
        Me.Controls.Add(Me.Texte3)
        Me.Controls.Add(Me.Texte2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Texte1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Image4)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.Image2)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(940, 650)
        Me.MinimumSize = New System.Drawing.Size(940, 650)
        Me.Name = "IdentificationPays"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Identité des pays"
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Image2 As System.Windows.Forms.PictureBox
    Friend WithEvents Image3 As System.Windows.Forms.PictureBox
    Friend WithEvents Image4 As System.Windows.Forms.PictureBox
    Friend WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents ChoixPays As System.Windows.Forms.ComboBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Texte1 As System.Windows.Forms.TextBox
    Friend WithEvents Texte2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Texte3 As System.Windows.Forms.TextBox
    Friend WithEvents Texte5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Texte4 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer As System.Windows.Forms.PictureBox
End Class
