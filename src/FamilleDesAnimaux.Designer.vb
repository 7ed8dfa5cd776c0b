<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FamilleDesAnimaux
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FamilleDesAnimaux))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mets1 = New System.Windows.Forms.PictureBox()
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
        Me.Masquer = New System.Windows.Forms.PictureBox()
        CType(Me.Mets1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Mets1
        '
        Me.Mets1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Mets1.Image = CType(resources.GetObject("Mets1.Image"), System.Drawing.Image)
        Me.Mets1.Location = New System.Drawing.Point(10, 56)
        Me.Mets1.Name = "Mets1"
        Me.Mets1.Size = New System.Drawing.Size(584, 428)
        Me.Mets1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Mets1.TabIndex = 22
        Me.Mets1.TabStop = False
        '
        'ChoixMets
        '
        Me.ChoixMets.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ChoixMets.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ChoixMets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixMets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChoixMets.FormattingEnabled = True
        Me.ChoixMets.Location = New System.Drawing.Point(206, 12)
        Me.ChoixMets.Name = "ChoixMets"
        Me.ChoixMets.Size = New System.Drawing.Size(223, 28)
        Me.ChoixMets.TabIndex = 23
        Me.ChoixMets.Text = "Choix d'une famille"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10})
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(529, 409)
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
        'Masquer
        '
        Me.Masquer.Location = New System.Drawing.Point(10, 56)
        Me.Masquer.Name = "Masquer"
        Me.Masquer.Size = New System.Drawing.Size(584, 439)
        Me.Masquer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Masquer.TabIndex = 25
        Me.Masquer.TabStop = False
        '
        'FamilleDesAnimaux
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(604, 501)
        Me.Controls.Add(Me.Masquer)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ChoixMets)
        Me.Controls.Add(Me.Mets1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(620, 540)
        Me.MinimumSize = New System.Drawing.Size(620, 540)
        Me.Name = "FamilleDesAnimaux"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "La famille des animaux"
        CType(Me.Mets1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mets1 As System.Windows.Forms.PictureBox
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
    Friend WithEvents Masquer As System.Windows.Forms.PictureBox
End Class
