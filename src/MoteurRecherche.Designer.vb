<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MoteurRecherche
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MoteurRecherche))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MotAChercher = New System.Windows.Forms.ComboBox()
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
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageRecherche = New System.Windows.Forms.PictureBox()
        Me.Masquer = New System.Windows.Forms.PictureBox()
        Me.DefFrancais = New System.Windows.Forms.TextBox()
        Me.MotFrancais = New System.Windows.Forms.TextBox()
        Me.DefAnglais = New System.Windows.Forms.TextBox()
        Me.MotAnglais = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageRecherche2 = New System.Windows.Forms.PictureBox()
        Me.ImageRecherche3 = New System.Windows.Forms.PictureBox()
        Me.ImageRecherche4 = New System.Windows.Forms.PictureBox()
        Me.ImageRecherche5 = New System.Windows.Forms.PictureBox()
        CType(Me.ImageRecherche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRecherche2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRecherche3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRecherche4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRecherche5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'MotAChercher
        '
        Me.MotAChercher.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.MotAChercher.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MotAChercher.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotAChercher.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MotAChercher.FormattingEnabled = True
        Me.MotAChercher.Location = New System.Drawing.Point(12, 11)
        Me.MotAChercher.Name = "MotAChercher"
        Me.MotAChercher.Size = New System.Drawing.Size(330, 28)
        Me.MotAChercher.TabIndex = 23
        Me.MotAChercher.Text = "Mot à rechercher"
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
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21})
        Me.ListView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(323, 591)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(59, 19)
        Me.ListView2.TabIndex = 29
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Date"
        Me.ColumnHeader11.Width = 70
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Matricule"
        Me.ColumnHeader12.Width = 70
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Prix Achat"
        Me.ColumnHeader13.Width = 70
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Quantité"
        Me.ColumnHeader14.Width = 70
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Total"
        Me.ColumnHeader15.Width = 85
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Prix Vente"
        Me.ColumnHeader16.Width = 70
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Quantité"
        Me.ColumnHeader17.Width = 70
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Total"
        Me.ColumnHeader18.Width = 85
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "En Stock"
        Me.ColumnHeader19.Width = 70
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Conditionnement"
        Me.ColumnHeader20.Width = 70
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Fournisseur"
        Me.ColumnHeader21.Width = 150
        '
        'ImageRecherche
        '
        Me.ImageRecherche.Image = CType(resources.GetObject("ImageRecherche.Image"), System.Drawing.Image)
        Me.ImageRecherche.Location = New System.Drawing.Point(12, 52)
        Me.ImageRecherche.Name = "ImageRecherche"
        Me.ImageRecherche.Size = New System.Drawing.Size(330, 320)
        Me.ImageRecherche.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRecherche.TabIndex = 46
        Me.ImageRecherche.TabStop = False
        '
        'Masquer
        '
        Me.Masquer.Location = New System.Drawing.Point(575, 580)
        Me.Masquer.Name = "Masquer"
        Me.Masquer.Size = New System.Drawing.Size(80, 69)
        Me.Masquer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Masquer.TabIndex = 22
        Me.Masquer.TabStop = False
        Me.Masquer.Visible = False
        '
        'DefFrancais
        '
        Me.DefFrancais.Enabled = False
        Me.DefFrancais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefFrancais.Location = New System.Drawing.Point(364, 132)
        Me.DefFrancais.Multiline = True
        Me.DefFrancais.Name = "DefFrancais"
        Me.DefFrancais.Size = New System.Drawing.Size(508, 74)
        Me.DefFrancais.TabIndex = 53
        '
        'MotFrancais
        '
        Me.MotFrancais.Enabled = False
        Me.MotFrancais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotFrancais.Location = New System.Drawing.Point(364, 53)
        Me.MotFrancais.Multiline = True
        Me.MotFrancais.Name = "MotFrancais"
        Me.MotFrancais.Size = New System.Drawing.Size(508, 49)
        Me.MotFrancais.TabIndex = 54
        '
        'DefAnglais
        '
        Me.DefAnglais.Enabled = False
        Me.DefAnglais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefAnglais.Location = New System.Drawing.Point(364, 302)
        Me.DefAnglais.Multiline = True
        Me.DefAnglais.Name = "DefAnglais"
        Me.DefAnglais.Size = New System.Drawing.Size(508, 70)
        Me.DefAnglais.TabIndex = 52
        '
        'MotAnglais
        '
        Me.MotAnglais.Enabled = False
        Me.MotAnglais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotAnglais.Location = New System.Drawing.Point(364, 229)
        Me.MotAnglais.Multiline = True
        Me.MotAnglais.Name = "MotAnglais"
        Me.MotAnglais.Size = New System.Drawing.Size(508, 49)
        Me.MotAnglais.TabIndex = 51
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Enabled = False
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(584, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 20)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Traduction"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(553, 280)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(147, 20)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "Autres informations"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(563, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 20)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Autres informations"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(563, 580)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Français"
        Me.Label1.Visible = False
        '
        'ImageRecherche2
        '
        Me.ImageRecherche2.Image = CType(resources.GetObject("ImageRecherche2.Image"), System.Drawing.Image)
        Me.ImageRecherche2.Location = New System.Drawing.Point(20, 382)
        Me.ImageRecherche2.Name = "ImageRecherche2"
        Me.ImageRecherche2.Size = New System.Drawing.Size(195, 188)
        Me.ImageRecherche2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRecherche2.TabIndex = 46
        Me.ImageRecherche2.TabStop = False
        '
        'ImageRecherche3
        '
        Me.ImageRecherche3.Image = CType(resources.GetObject("ImageRecherche3.Image"), System.Drawing.Image)
        Me.ImageRecherche3.Location = New System.Drawing.Point(237, 383)
        Me.ImageRecherche3.Name = "ImageRecherche3"
        Me.ImageRecherche3.Size = New System.Drawing.Size(195, 188)
        Me.ImageRecherche3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRecherche3.TabIndex = 46
        Me.ImageRecherche3.TabStop = False
        '
        'ImageRecherche4
        '
        Me.ImageRecherche4.Image = CType(resources.GetObject("ImageRecherche4.Image"), System.Drawing.Image)
        Me.ImageRecherche4.Location = New System.Drawing.Point(454, 382)
        Me.ImageRecherche4.Name = "ImageRecherche4"
        Me.ImageRecherche4.Size = New System.Drawing.Size(195, 188)
        Me.ImageRecherche4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRecherche4.TabIndex = 46
        Me.ImageRecherche4.TabStop = False
        '
        'ImageRecherche5
        '
        Me.ImageRecherche5.Image = CType(resources.GetObject("ImageRecherche5.Image"), System.Drawing.Image)
        Me.ImageRecherche5.Location = New System.Drawing.Point(673, 382)
        Me.ImageRecherche5.Name = "ImageRecherche5"
        Me.ImageRecherche5.Size = New System.Drawing.Size(195, 188)
        Me.ImageRecherche5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRecherche5.TabIndex = 46
        Me.ImageRecherche5.TabStop = False
        '
        'MoteurRecherche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(884, 581)
        Me.Controls.Add(Me.DefFrancais)
        Me.Controls.Add(Me.MotFrancais)
        Me.Controls.Add(Me.DefAnglais)
        Me.Controls.Add(Me.MotAnglais)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ImageRecherche5)
        Me.Controls.Add(Me.ImageRecherche4)
        Me.Controls.Add(Me.ImageRecherche3)
        Me.Controls.Add(Me.ImageRecherche2)
        Me.Controls.Add(Me.ImageRecherche)
        Me.Controls.Add(Me.MotAChercher)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Masquer)
        Me.Controls.Add(Me.ListView2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 620)
        Me.MinimumSize = New System.Drawing.Size(900, 620)
        Me.Name = "MoteurRecherche"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Moteur recherche"
        CType(Me.ImageRecherche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Masquer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRecherche2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRecherche3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRecherche4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRecherche5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MotAChercher As System.Windows.Forms.ComboBox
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
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageRecherche As PictureBox
    Friend WithEvents DefFrancais As TextBox
    Friend WithEvents MotFrancais As TextBox
    Friend WithEvents DefAnglais As TextBox
    Friend WithEvents MotAnglais As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ImageRecherche2 As PictureBox
    Friend WithEvents ImageRecherche3 As PictureBox
    Friend WithEvents ImageRecherche4 As PictureBox
    Friend WithEvents ImageRecherche5 As PictureBox
End Class
