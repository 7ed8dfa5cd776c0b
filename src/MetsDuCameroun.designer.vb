<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MetsDuCameroun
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MetsDuCameroun))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mets1 = New System.Windows.Forms.PictureBox()
        Me.Mets2 = New System.Windows.Forms.PictureBox()
        Me.Mets3 = New System.Windows.Forms.PictureBox()
        Me.Mets4 = New System.Windows.Forms.PictureBox()
        Me.Mets5 = New System.Windows.Forms.PictureBox()
        Me.Mets6 = New System.Windows.Forms.PictureBox()
        Me.Mets7 = New System.Windows.Forms.PictureBox()
        Me.Mets8 = New System.Windows.Forms.PictureBox()
        Me.Mets9 = New System.Windows.Forms.PictureBox()
        Me.ChoixMets = New System.Windows.Forms.ComboBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Preparer = New System.Windows.Forms.TextBox()
        Me.Plat = New System.Windows.Forms.TextBox()
        Me.Masquer = New System.Windows.Forms.PictureBox()
        CType(Me.Mets1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mets2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mets3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mets4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mets5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mets6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mets7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mets8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mets9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Mets1
        '
        Me.Mets1.Location = New System.Drawing.Point(22, 67)
        Me.Mets1.Name = "Mets1"
        Me.Mets1.Size = New System.Drawing.Size(223, 143)
        Me.Mets1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets1.TabIndex = 22
        Me.Mets1.TabStop = False
        '
        'Mets2
        '
        Me.Mets2.Image = CType(resources.GetObject("Mets2.Image"), System.Drawing.Image)
        Me.Mets2.Location = New System.Drawing.Point(273, 67)
        Me.Mets2.Name = "Mets2"
        Me.Mets2.Size = New System.Drawing.Size(223, 143)
        Me.Mets2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets2.TabIndex = 22
        Me.Mets2.TabStop = False
        '
        'Mets3
        '
        Me.Mets3.Image = CType(resources.GetObject("Mets3.Image"), System.Drawing.Image)
        Me.Mets3.Location = New System.Drawing.Point(524, 67)
        Me.Mets3.Name = "Mets3"
        Me.Mets3.Size = New System.Drawing.Size(223, 143)
        Me.Mets3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets3.TabIndex = 22
        Me.Mets3.TabStop = False
        '
        'Mets4
        '
        Me.Mets4.Image = CType(resources.GetObject("Mets4.Image"), System.Drawing.Image)
        Me.Mets4.Location = New System.Drawing.Point(22, 263)
        Me.Mets4.Name = "Mets4"
        Me.Mets4.Size = New System.Drawing.Size(223, 143)
        Me.Mets4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets4.TabIndex = 22
        Me.Mets4.TabStop = False
        '
        'Mets5
        '
        Me.Mets5.Image = CType(resources.GetObject("Mets5.Image"), System.Drawing.Image)
        Me.Mets5.Location = New System.Drawing.Point(273, 263)
        Me.Mets5.Name = "Mets5"
        Me.Mets5.Size = New System.Drawing.Size(223, 143)
        Me.Mets5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets5.TabIndex = 22
        Me.Mets5.TabStop = False
        '
        'Mets6
        '
        Me.Mets6.Image = CType(resources.GetObject("Mets6.Image"), System.Drawing.Image)
        Me.Mets6.Location = New System.Drawing.Point(524, 263)
        Me.Mets6.Name = "Mets6"
        Me.Mets6.Size = New System.Drawing.Size(223, 143)
        Me.Mets6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets6.TabIndex = 22
        Me.Mets6.TabStop = False
        '
        'Mets7
        '
        Me.Mets7.Image = CType(resources.GetObject("Mets7.Image"), System.Drawing.Image)
        Me.Mets7.Location = New System.Drawing.Point(22, 429)
        Me.Mets7.Name = "Mets7"
        Me.Mets7.Size = New System.Drawing.Size(223, 143)
        Me.Mets7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets7.TabIndex = 22
        Me.Mets7.TabStop = False
        '
        'Mets8
        '
        Me.Mets8.Image = CType(resources.GetObject("Mets8.Image"), System.Drawing.Image)
        Me.Mets8.Location = New System.Drawing.Point(273, 429)
        Me.Mets8.Name = "Mets8"
        Me.Mets8.Size = New System.Drawing.Size(223, 143)
        Me.Mets8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets8.TabIndex = 22
        Me.Mets8.TabStop = False
        '
        'Mets9
        '
        Me.Mets9.Image = CType(resources.GetObject("Mets9.Image"), System.Drawing.Image)
        Me.Mets9.Location = New System.Drawing.Point(524, 429)
        Me.Mets9.Name = "Mets9"
        Me.Mets9.Size = New System.Drawing.Size(223, 143)
        Me.Mets9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets9.TabIndex = 22
        Me.Mets9.TabStop = False
        '
        'ChoixMets
        '
        Me.ChoixMets.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ChoixMets.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ChoixMets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixMets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChoixMets.FormattingEnabled = True
        Me.ChoixMets.Location = New System.Drawing.Point(22, 7)
        Me.ChoixMets.Name = "ChoixMets"
        Me.ChoixMets.Size = New System.Drawing.Size(223, 28)
        Me.ChoixMets.TabIndex = 23
        Me.ChoixMets.Text = "Choix du mets"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(684, 494)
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
        'Preparer
        '
        Me.Preparer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Preparer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Preparer.Enabled = False
        Me.Preparer.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Preparer.Location = New System.Drawing.Point(22, 222)
        Me.Preparer.Multiline = True
        Me.Preparer.Name = "Preparer"
        Me.Preparer.Size = New System.Drawing.Size(725, 31)
        Me.Preparer.TabIndex = 25
        Me.Preparer.Text = "PREPARATION"
        Me.Preparer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Plat
        '
        Me.Plat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Plat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Plat.Enabled = False
        Me.Plat.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Plat.Location = New System.Drawing.Point(268, 7)
        Me.Plat.Multiline = True
        Me.Plat.Name = "Plat"
        Me.Plat.Size = New System.Drawing.Size(479, 28)
        Me.Plat.TabIndex = 25
        Me.Plat.Text = "PLATS CAMEROUNAIS"
        Me.Plat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Masquer
        '
        Me.Masquer.Location = New System.Drawing.Point(15, 45)
        Me.Masquer.Name = "Masquer"
        Me.Masquer.Size = New System.Drawing.Size(740, 529)
        Me.Masquer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Masquer.TabIndex = 22
        Me.Masquer.TabStop = False
        '
        'MetsDuCameroun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(764, 581)
        Me.Controls.Add(Me.Masquer)
        Me.Controls.Add(Me.Plat)
        Me.Controls.Add(Me.Preparer)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ChoixMets)
        Me.Controls.Add(Me.Mets9)
        Me.Controls.Add(Me.Mets6)
        Me.Controls.Add(Me.Mets3)
        Me.Controls.Add(Me.Mets8)
        Me.Controls.Add(Me.Mets5)
        Me.Controls.Add(Me.Mets2)
        Me.Controls.Add(Me.Mets7)
        Me.Controls.Add(Me.Mets4)
        Me.Controls.Add(Me.Mets1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(780, 620)
        Me.MinimumSize = New System.Drawing.Size(780, 620)
        Me.Name = "MetsDuCameroun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les mets du Cameroun"
        CType(Me.Mets1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mets2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mets3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mets4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mets5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mets6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mets7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mets8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mets9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mets1 As System.Windows.Forms.PictureBox
    Friend WithEvents Mets2 As System.Windows.Forms.PictureBox
    Friend WithEvents Mets3 As System.Windows.Forms.PictureBox
    Friend WithEvents Mets4 As System.Windows.Forms.PictureBox
    Friend WithEvents Mets5 As System.Windows.Forms.PictureBox
    Friend WithEvents Mets6 As System.Windows.Forms.PictureBox
    Friend WithEvents Mets7 As System.Windows.Forms.PictureBox
    Friend WithEvents Mets8 As System.Windows.Forms.PictureBox
    Friend WithEvents Mets9 As System.Windows.Forms.PictureBox
    Friend WithEvents ChoixMets As System.Windows.Forms.ComboBox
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
    Friend WithEvents Preparer As System.Windows.Forms.TextBox
    Friend WithEvents Plat As System.Windows.Forms.TextBox
    Friend WithEvents Masquer As System.Windows.Forms.PictureBox
End Class
