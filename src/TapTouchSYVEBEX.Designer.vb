<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TapTouchSYVEBEX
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
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Colonne1 = New System.Windows.Forms.TextBox()
        Me.EspaceSaisir1 = New System.Windows.Forms.RichTextBox()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnModifier = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Niveau = New System.Windows.Forms.ComboBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnSuivant = New System.Windows.Forms.Button()
        Me.BtnCouleur = New System.Windows.Forms.Button()
        Me.BtnPolice = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.Tampon = New System.Windows.Forms.TextBox()
        Me.Score = New System.Windows.Forms.TextBox()
        Me.Afficher = New System.Windows.Forms.RichTextBox()
        Me.MotASaisir = New System.Windows.Forms.RichTextBox()
        Me.ScoreTotal = New System.Windows.Forms.TextBox()
        Me.ScoreRealise = New System.Windows.Forms.TextBox()
        Me.Observation = New System.Windows.Forms.TextBox()
        Me.Enonce = New System.Windows.Forms.RichTextBox()
        Me.Lettre1 = New System.Windows.Forms.RichTextBox()
        Me.Lettre2 = New System.Windows.Forms.RichTextBox()
        Me.Lettre3 = New System.Windows.Forms.RichTextBox()
        Me.Lettre4 = New System.Windows.Forms.RichTextBox()
        Me.Lettre5 = New System.Windows.Forms.RichTextBox()
        Me.TamponLettre1 = New System.Windows.Forms.RichTextBox()
        Me.TamponLettre2 = New System.Windows.Forms.RichTextBox()
        Me.TamponLettre3 = New System.Windows.Forms.RichTextBox()
        Me.TamponLettre4 = New System.Windows.Forms.RichTextBox()
        Me.TamponLettre5 = New System.Windows.Forms.RichTextBox()
        Me.Lettre = New System.Windows.Forms.RichTextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono2 = New System.Windows.Forms.TextBox()
        Me.MiseEnForme = New System.Windows.Forms.RichTextBox()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader12})
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(16, 575)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(656, 74)
        Me.ListView1.TabIndex = 19
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Id"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Date"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Urgence"
        Me.ColumnHeader3.Width = 350
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Responsable"
        Me.ColumnHeader12.Width = 150
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 558)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 20)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Id"
        Me.Label5.Visible = False
        '
        'Colonne1
        '
        Me.Colonne1.Enabled = False
        Me.Colonne1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne1.Location = New System.Drawing.Point(121, 552)
        Me.Colonne1.Name = "Colonne1"
        Me.Colonne1.Size = New System.Drawing.Size(551, 26)
        Me.Colonne1.TabIndex = 37
        Me.Colonne1.Visible = False
        '
        'EspaceSaisir1
        '
        Me.EspaceSaisir1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EspaceSaisir1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EspaceSaisir1.Location = New System.Drawing.Point(178, 415)
        Me.EspaceSaisir1.Name = "EspaceSaisir1"
        Me.EspaceSaisir1.Size = New System.Drawing.Size(107, 21)
        Me.EspaceSaisir1.TabIndex = 0
        Me.EspaceSaisir1.Text = ""
        '
        'BtnAdd
        '
        Me.BtnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.ForeColor = System.Drawing.Color.White
        Me.BtnAdd.Location = New System.Drawing.Point(241, 523)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(75, 23)
        Me.BtnAdd.TabIndex = 5
        Me.BtnAdd.Text = "Add"
        Me.BtnAdd.UseVisualStyleBackColor = False
        Me.BtnAdd.Visible = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.White
        Me.BtnSave.Location = New System.Drawing.Point(324, 523)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(82, 23)
        Me.BtnSave.TabIndex = 6
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        Me.BtnSave.Visible = False
        '
        'BtnDelete
        '
        Me.BtnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelete.ForeColor = System.Drawing.Color.White
        Me.BtnDelete.Location = New System.Drawing.Point(503, 523)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(82, 23)
        Me.BtnDelete.TabIndex = 8
        Me.BtnDelete.Text = "Remove"
        Me.BtnDelete.UseVisualStyleBackColor = False
        Me.BtnDelete.Visible = False
        '
        'BtnModifier
        '
        Me.BtnModifier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnModifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifier.ForeColor = System.Drawing.Color.White
        Me.BtnModifier.Location = New System.Drawing.Point(416, 523)
        Me.BtnModifier.Name = "BtnModifier"
        Me.BtnModifier.Size = New System.Drawing.Size(75, 23)
        Me.BtnModifier.TabIndex = 7
        Me.BtnModifier.Text = "Modifier"
        Me.BtnModifier.UseVisualStyleBackColor = False
        Me.BtnModifier.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(179, 24)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Niveau de dificulté : "
        '
        'Niveau
        '
        Me.Niveau.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Niveau.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Niveau.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Niveau.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Niveau.FormattingEnabled = True
        Me.Niveau.Location = New System.Drawing.Point(178, 14)
        Me.Niveau.Name = "Niveau"
        Me.Niveau.Size = New System.Drawing.Size(256, 33)
        Me.Niveau.TabIndex = 41
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11})
        Me.ListView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(67, 528)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(93, 38)
        Me.ListView2.TabIndex = 19
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.Visible = False
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Id"
        Me.ColumnHeader6.Width = 50
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Date"
        Me.ColumnHeader7.Width = 175
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Urgence"
        Me.ColumnHeader8.Width = 175
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Semaine"
        Me.ColumnHeader9.Width = 175
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Divers"
        Me.ColumnHeader10.Width = 175
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Responsable"
        Me.ColumnHeader11.Width = 175
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSuivant)
        Me.Panel1.Controls.Add(Me.BtnCouleur)
        Me.Panel1.Controls.Add(Me.BtnPolice)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(240, 353)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(332, 40)
        Me.Panel1.TabIndex = 42
        '
        'BtnSuivant
        '
        Me.BtnSuivant.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnSuivant.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSuivant.ForeColor = System.Drawing.Color.White
        Me.BtnSuivant.Location = New System.Drawing.Point(225, 2)
        Me.BtnSuivant.Name = "BtnSuivant"
        Me.BtnSuivant.Size = New System.Drawing.Size(96, 35)
        Me.BtnSuivant.TabIndex = 43
        Me.BtnSuivant.Text = "Suivant"
        Me.BtnSuivant.UseVisualStyleBackColor = False
        Me.BtnSuivant.Visible = False
        '
        'BtnCouleur
        '
        Me.BtnCouleur.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnCouleur.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCouleur.ForeColor = System.Drawing.Color.White
        Me.BtnCouleur.Location = New System.Drawing.Point(117, 2)
        Me.BtnCouleur.Name = "BtnCouleur"
        Me.BtnCouleur.Size = New System.Drawing.Size(96, 35)
        Me.BtnCouleur.TabIndex = 43
        Me.BtnCouleur.Text = "Couleurs"
        Me.BtnCouleur.UseVisualStyleBackColor = False
        Me.BtnCouleur.Visible = False
        '
        'BtnPolice
        '
        Me.BtnPolice.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnPolice.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPolice.ForeColor = System.Drawing.Color.White
        Me.BtnPolice.Location = New System.Drawing.Point(8, 1)
        Me.BtnPolice.Name = "BtnPolice"
        Me.BtnPolice.Size = New System.Drawing.Size(96, 35)
        Me.BtnPolice.TabIndex = 43
        Me.BtnPolice.Text = "Police"
        Me.BtnPolice.UseVisualStyleBackColor = False
        Me.BtnPolice.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Chrono
        '
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.Location = New System.Drawing.Point(442, 14)
        Me.Chrono.Multiline = True
        Me.Chrono.Name = "Chrono"
        Me.Chrono.Size = New System.Drawing.Size(113, 33)
        Me.Chrono.TabIndex = 43
        Me.Chrono.Text = "0"
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon
        '
        Me.Tampon.Location = New System.Drawing.Point(103, 442)
        Me.Tampon.Multiline = True
        Me.Tampon.Name = "Tampon"
        Me.Tampon.Size = New System.Drawing.Size(35, 24)
        Me.Tampon.TabIndex = 43
        Me.Tampon.Text = "0"
        '
        'Score
        '
        Me.Score.Enabled = False
        Me.Score.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score.Location = New System.Drawing.Point(559, 14)
        Me.Score.Multiline = True
        Me.Score.Name = "Score"
        Me.Score.Size = New System.Drawing.Size(113, 33)
        Me.Score.TabIndex = 43
        Me.Score.Text = "0"
        Me.Score.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Afficher
        '
        Me.Afficher.BackColor = System.Drawing.Color.White
        Me.Afficher.Enabled = False
        Me.Afficher.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Afficher.ForeColor = System.Drawing.Color.Black
        Me.Afficher.Location = New System.Drawing.Point(171, 158)
        Me.Afficher.Name = "Afficher"
        Me.Afficher.ReadOnly = True
        Me.Afficher.Size = New System.Drawing.Size(501, 90)
        Me.Afficher.TabIndex = 0
        Me.Afficher.Text = ""
        '
        'MotASaisir
        '
        Me.MotASaisir.BackColor = System.Drawing.Color.White
        Me.MotASaisir.Enabled = False
        Me.MotASaisir.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MotASaisir.ForeColor = System.Drawing.Color.Black
        Me.MotASaisir.Location = New System.Drawing.Point(171, 65)
        Me.MotASaisir.Name = "MotASaisir"
        Me.MotASaisir.ReadOnly = True
        Me.MotASaisir.Size = New System.Drawing.Size(501, 90)
        Me.MotASaisir.TabIndex = 0
        Me.MotASaisir.Text = ""
        '
        'ScoreTotal
        '
        Me.ScoreTotal.Location = New System.Drawing.Point(176, 442)
        Me.ScoreTotal.Multiline = True
        Me.ScoreTotal.Name = "ScoreTotal"
        Me.ScoreTotal.Size = New System.Drawing.Size(39, 28)
        Me.ScoreTotal.TabIndex = 43
        Me.ScoreTotal.Text = "0"
        '
        'ScoreRealise
        '
        Me.ScoreRealise.Location = New System.Drawing.Point(30, 442)
        Me.ScoreRealise.Multiline = True
        Me.ScoreRealise.Name = "ScoreRealise"
        Me.ScoreRealise.Size = New System.Drawing.Size(49, 25)
        Me.ScoreRealise.TabIndex = 43
        Me.ScoreRealise.Text = "0"
        '
        'Observation
        '
        Me.Observation.Enabled = False
        Me.Observation.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Observation.Location = New System.Drawing.Point(6, 65)
        Me.Observation.Multiline = True
        Me.Observation.Name = "Observation"
        Me.Observation.Size = New System.Drawing.Size(151, 278)
        Me.Observation.TabIndex = 43
        Me.Observation.Text = "0"
        Me.Observation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Enonce
        '
        Me.Enonce.BackColor = System.Drawing.Color.Green
        Me.Enonce.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enonce.ForeColor = System.Drawing.Color.White
        Me.Enonce.Location = New System.Drawing.Point(600, 480)
        Me.Enonce.Name = "Enonce"
        Me.Enonce.ReadOnly = True
        Me.Enonce.Size = New System.Drawing.Size(57, 32)
        Me.Enonce.TabIndex = 0
        Me.Enonce.Text = ""
        '
        'Lettre1
        '
        Me.Lettre1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lettre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lettre1.Location = New System.Drawing.Point(261, 469)
        Me.Lettre1.Name = "Lettre1"
        Me.Lettre1.Size = New System.Drawing.Size(45, 21)
        Me.Lettre1.TabIndex = 0
        Me.Lettre1.Text = ""
        '
        'Lettre2
        '
        Me.Lettre2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lettre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lettre2.Location = New System.Drawing.Point(312, 469)
        Me.Lettre2.Name = "Lettre2"
        Me.Lettre2.Size = New System.Drawing.Size(45, 21)
        Me.Lettre2.TabIndex = 0
        Me.Lettre2.Text = ""
        '
        'Lettre3
        '
        Me.Lettre3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lettre3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lettre3.Location = New System.Drawing.Point(363, 469)
        Me.Lettre3.Name = "Lettre3"
        Me.Lettre3.Size = New System.Drawing.Size(45, 21)
        Me.Lettre3.TabIndex = 0
        Me.Lettre3.Text = ""
        '
        'Lettre4
        '
        Me.Lettre4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lettre4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lettre4.Location = New System.Drawing.Point(414, 469)
        Me.Lettre4.Name = "Lettre4"
        Me.Lettre4.Size = New System.Drawing.Size(45, 21)
        Me.Lettre4.TabIndex = 0
        Me.Lettre4.Text = ""
        '
        'Lettre5
        '
        Me.Lettre5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lettre5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lettre5.Location = New System.Drawing.Point(463, 469)
        Me.Lettre5.Name = "Lettre5"
        Me.Lettre5.Size = New System.Drawing.Size(45, 21)
        Me.Lettre5.TabIndex = 0
        Me.Lettre5.Text = ""
        '
        'TamponLettre1
        '
        Me.TamponLettre1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TamponLettre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponLettre1.Location = New System.Drawing.Point(261, 442)
        Me.TamponLettre1.Name = "TamponLettre1"
        Me.TamponLettre1.Size = New System.Drawing.Size(45, 21)
        Me.TamponLettre1.TabIndex = 0
        Me.TamponLettre1.Text = ""
        '
        'TamponLettre2
        '
        Me.TamponLettre2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TamponLettre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponLettre2.Location = New System.Drawing.Point(312, 442)
        Me.TamponLettre2.Name = "TamponLettre2"
        Me.TamponLettre2.Size = New System.Drawing.Size(45, 21)
        Me.TamponLettre2.TabIndex = 0
        Me.TamponLettre2.Text = ""
        '
        'TamponLettre3
        '
        Me.TamponLettre3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TamponLettre3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponLettre3.Location = New System.Drawing.Point(363, 442)
        Me.TamponLettre3.Name = "TamponLettre3"
        Me.TamponLettre3.Size = New System.Drawing.Size(45, 21)
        Me.TamponLettre3.TabIndex = 0
        Me.TamponLettre3.Text = ""
        '
        'TamponLettre4
        '
        Me.TamponLettre4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TamponLettre4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponLettre4.Location = New System.Drawing.Point(414, 442)
        Me.TamponLettre4.Name = "TamponLettre4"
        Me.TamponLettre4.Size = New System.Drawing.Size(45, 21)
        Me.TamponLettre4.TabIndex = 0
        Me.TamponLettre4.Text = ""
        '
        'TamponLettre5
        '
        Me.TamponLettre5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TamponLettre5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponLettre5.Location = New System.Drawing.Point(463, 442)
        Me.TamponLettre5.Name = "TamponLettre5"
        Me.TamponLettre5.Size = New System.Drawing.Size(45, 21)
        Me.TamponLettre5.TabIndex = 0
        Me.TamponLettre5.Text = ""
        '
        'Lettre
        '
        Me.Lettre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lettre.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lettre.Location = New System.Drawing.Point(553, 453)
        Me.Lettre.Name = "Lettre"
        Me.Lettre.Size = New System.Drawing.Size(45, 21)
        Me.Lettre.TabIndex = 0
        Me.Lettre.Text = ""
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Chrono2
        '
        Me.Chrono2.Enabled = False
        Me.Chrono2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono2.Location = New System.Drawing.Point(628, 443)
        Me.Chrono2.Multiline = True
        Me.Chrono2.Name = "Chrono2"
        Me.Chrono2.Size = New System.Drawing.Size(29, 31)
        Me.Chrono2.TabIndex = 43
        Me.Chrono2.Text = "0"
        Me.Chrono2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MiseEnForme
        '
        Me.MiseEnForme.BackColor = System.Drawing.Color.White
        Me.MiseEnForme.Enabled = False
        Me.MiseEnForme.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MiseEnForme.ForeColor = System.Drawing.Color.Black
        Me.MiseEnForme.Location = New System.Drawing.Point(171, 254)
        Me.MiseEnForme.Name = "MiseEnForme"
        Me.MiseEnForme.ReadOnly = True
        Me.MiseEnForme.Size = New System.Drawing.Size(501, 90)
        Me.MiseEnForme.TabIndex = 0
        Me.MiseEnForme.Text = ""
        '
        'ListView3
        '
        Me.ListView3.Location = New System.Drawing.Point(625, 358)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(46, 31)
        Me.ListView3.TabIndex = 44
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.Visible = False
        '
        'TapTouchSYVEBEX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(684, 401)
        Me.Controls.Add(Me.ListView3)
        Me.Controls.Add(Me.ScoreRealise)
        Me.Controls.Add(Me.ScoreTotal)
        Me.Controls.Add(Me.Tampon)
        Me.Controls.Add(Me.Observation)
        Me.Controls.Add(Me.Score)
        Me.Controls.Add(Me.Chrono2)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Niveau)
        Me.Controls.Add(Me.Enonce)
        Me.Controls.Add(Me.MotASaisir)
        Me.Controls.Add(Me.MiseEnForme)
        Me.Controls.Add(Me.Afficher)
        Me.Controls.Add(Me.TamponLettre5)
        Me.Controls.Add(Me.Lettre)
        Me.Controls.Add(Me.Lettre5)
        Me.Controls.Add(Me.TamponLettre4)
        Me.Controls.Add(Me.Lettre4)
        Me.Controls.Add(Me.TamponLettre3)
        Me.Controls.Add(Me.Lettre3)
        Me.Controls.Add(Me.TamponLettre2)
        Me.Controls.Add(Me.Lettre2)
        Me.Controls.Add(Me.TamponLettre1)
        Me.Controls.Add(Me.Lettre1)
        Me.Controls.Add(Me.EspaceSaisir1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnModifier)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnAdd)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Colonne1)
        Me.Controls.Add(Me.Label5)
        Me.MaximumSize = New System.Drawing.Size(700, 440)
        Me.MinimumSize = New System.Drawing.Size(700, 440)
        Me.Name = "TapTouchSYVEBEX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TapTouchSYVEBEX"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Colonne1 As System.Windows.Forms.TextBox
    Friend WithEvents EspaceSaisir1 As System.Windows.Forms.RichTextBox
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnModifier As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Niveau As System.Windows.Forms.ComboBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnCouleur As System.Windows.Forms.Button
    Friend WithEvents BtnPolice As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents BtnSuivant As System.Windows.Forms.Button
    Friend WithEvents Tampon As System.Windows.Forms.TextBox
    Friend WithEvents Score As System.Windows.Forms.TextBox
    Friend WithEvents Afficher As System.Windows.Forms.RichTextBox
    Friend WithEvents MotASaisir As System.Windows.Forms.RichTextBox
    Friend WithEvents ScoreTotal As System.Windows.Forms.TextBox
    Friend WithEvents ScoreRealise As System.Windows.Forms.TextBox
    Friend WithEvents Observation As System.Windows.Forms.TextBox
    Friend WithEvents Enonce As System.Windows.Forms.RichTextBox
    Friend WithEvents Lettre1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Lettre2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Lettre3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Lettre4 As System.Windows.Forms.RichTextBox
    Friend WithEvents Lettre5 As System.Windows.Forms.RichTextBox
    Friend WithEvents TamponLettre1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TamponLettre2 As System.Windows.Forms.RichTextBox
    Friend WithEvents TamponLettre3 As System.Windows.Forms.RichTextBox
    Friend WithEvents TamponLettre4 As System.Windows.Forms.RichTextBox
    Friend WithEvents TamponLettre5 As System.Windows.Forms.RichTextBox
    Friend WithEvents Lettre As System.Windows.Forms.RichTextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Chrono2 As System.Windows.Forms.TextBox
    Friend WithEvents MiseEnForme As System.Windows.Forms.RichTextBox
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
End Class
