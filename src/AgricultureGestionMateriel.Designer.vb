<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AgricultureGestionMateriel
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnModifier = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader85 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader108 = New System.Windows.Forms.ColumnHeader()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Colonne3 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.StockReel = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Colonne2 = New System.Windows.Forms.TextBox()
        Me.Colonne1 = New System.Windows.Forms.TextBox()
        Me.Colonne4 = New System.Windows.Forms.TextBox()
        Me.Colonne5 = New System.Windows.Forms.TextBox()
        Me.Colonne6 = New System.Windows.Forms.TextBox()
        Me.Colonne10 = New System.Windows.Forms.TextBox()
        Me.Colonne11 = New System.Windows.Forms.TextBox()
        Me.Colonne12 = New System.Windows.Forms.TextBox()
        Me.Colonne7 = New System.Windows.Forms.TextBox()
        Me.Colonne8 = New System.Windows.Forms.TextBox()
        Me.Colonne9 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Colonne13 = New System.Windows.Forms.TextBox()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Colonne14 = New System.Windows.Forms.TextBox()
        Me.Colonne15 = New System.Windows.Forms.TextBox()
        Me.Colonne16 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.EnStock = New System.Windows.Forms.TextBox()
        Me.StockSorti = New System.Windows.Forms.TextBox()
        Me.StockEntre = New System.Windows.Forms.TextBox()
        Me.Alerte = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ListView6 = New System.Windows.Forms.ListView()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Colonne18 = New System.Windows.Forms.TextBox()
        Me.AlerteAbonne = New System.Windows.Forms.TextBox()
        Me.Colonne20 = New System.Windows.Forms.TextBox()
        Me.Colonne19 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Colonne21 = New System.Windows.Forms.ComboBox()
        Me.ListView7 = New System.Windows.Forms.ListView()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CreditRestant = New System.Windows.Forms.TextBox()
        Me.MontantTotal = New System.Windows.Forms.TextBox()
        Me.Avance = New System.Windows.Forms.TextBox()
        Me.Colonne22 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader77 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader78 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader81 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader82 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader83 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Colonne23 = New System.Windows.Forms.ComboBox()
        Me.ListView8 = New System.Windows.Forms.ListView()
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader87 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader89 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader90 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader91 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader92 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader93 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader94 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader95 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader96 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader97 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader98 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader99 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader100 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader101 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader102 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader103 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader104 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader105 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader106 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader107 = New System.Windows.Forms.ColumnHeader()
        Me.BtnFactureMagasin = New System.Windows.Forms.Button()
        Me.Colonne24 = New System.Windows.Forms.TextBox()
        Me.Colonne25 = New System.Windows.Forms.TextBox()
        Me.Colonne17 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'BtnAdd
        '
        Me.BtnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd.ForeColor = System.Drawing.Color.White
        Me.BtnAdd.Location = New System.Drawing.Point(51, 266)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(75, 23)
        Me.BtnAdd.TabIndex = 12
        Me.BtnAdd.Text = "Add"
        Me.BtnAdd.UseVisualStyleBackColor = False
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.ForeColor = System.Drawing.Color.White
        Me.BtnSave.Location = New System.Drawing.Point(128, 266)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(82, 23)
        Me.BtnSave.TabIndex = 13
        Me.BtnSave.Text = "Save"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'BtnDelete
        '
        Me.BtnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelete.ForeColor = System.Drawing.Color.White
        Me.BtnDelete.Location = New System.Drawing.Point(292, 266)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(82, 23)
        Me.BtnDelete.TabIndex = 15
        Me.BtnDelete.Text = "Remove"
        Me.BtnDelete.UseVisualStyleBackColor = False
        Me.BtnDelete.Visible = False
        '
        'BtnModifier
        '
        Me.BtnModifier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnModifier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifier.ForeColor = System.Drawing.Color.White
        Me.BtnModifier.Location = New System.Drawing.Point(213, 266)
        Me.BtnModifier.Name = "BtnModifier"
        Me.BtnModifier.Size = New System.Drawing.Size(75, 23)
        Me.BtnModifier.TabIndex = 14
        Me.BtnModifier.Text = "Modifier"
        Me.BtnModifier.UseVisualStyleBackColor = False
        Me.BtnModifier.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader23, Me.ColumnHeader34, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader58, Me.ColumnHeader69, Me.ColumnHeader70, Me.ColumnHeader71, Me.ColumnHeader72, Me.ColumnHeader85, Me.ColumnHeader108})
        Me.ListView1.Enabled = False
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(11, 306)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(911, 415)
        Me.ListView1.TabIndex = 19
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Id"
        Me.ColumnHeader22.Width = 50
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Date"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Matricule"
        Me.ColumnHeader2.Width = 50
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "PA"
        Me.ColumnHeader3.Width = 50
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Qté A"
        Me.ColumnHeader14.Width = 50
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Total"
        Me.ColumnHeader15.Width = 50
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "PV"
        Me.ColumnHeader16.Width = 0
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Qté"
        Me.ColumnHeader17.Width = 0
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Total"
        Me.ColumnHeader18.Width = 0
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Condition"
        Me.ColumnHeader19.Width = 0
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Fournisseur"
        Me.ColumnHeader20.Width = 0
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "S A"
        Me.ColumnHeader21.Width = 50
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Semaine du"
        Me.ColumnHeader23.Width = 0
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "PV Gros"
        Me.ColumnHeader34.Width = 0
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Qté"
        Me.ColumnHeader35.Width = 50
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Total"
        Me.ColumnHeader36.Width = 50
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Motifs"
        Me.ColumnHeader37.Width = 50
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "ID Abonné"
        Me.ColumnHeader58.Width = 0
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "Avance"
        Me.ColumnHeader69.Width = 0
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "Crédits"
        Me.ColumnHeader70.Width = 0
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "Demandeur"
        Me.ColumnHeader71.Width = 50
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "Observation"
        Me.ColumnHeader72.Width = 0
        '
        'ColumnHeader85
        '
        Me.ColumnHeader85.Text = "Boutique"
        Me.ColumnHeader85.Width = 0
        '
        'ColumnHeader108
        '
        Me.ColumnHeader108.Text = "N° Facture"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Prix Achat"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(204, 435)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Conditionnement"
        Me.Label5.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Désignation"
        '
        'Colonne3
        '
        Me.Colonne3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Colonne3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Colonne3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Colonne3.FormattingEnabled = True
        Me.Colonne3.Location = New System.Drawing.Point(162, 115)
        Me.Colonne3.Name = "Colonne3"
        Me.Colonne3.Size = New System.Drawing.Size(275, 28)
        Me.Colonne3.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 195)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Quantité"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(209, 464)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(93, 20)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Fournisseur"
        Me.Label9.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 20)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Date"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(17, 229)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 20)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Total"
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.ListView2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(805, 588)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(73, 26)
        Me.ListView2.TabIndex = 19
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.Visible = False
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Date"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Matricule"
        Me.ColumnHeader5.Width = 250
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Prix Achat"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Quantité"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Conditionnement"
        Me.ColumnHeader8.Width = 115
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Fournisseur"
        Me.ColumnHeader9.Width = 103
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = ""
        Me.ColumnHeader10.Width = 100
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = ""
        Me.ColumnHeader11.Width = 100
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = ""
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = ""
        Me.ColumnHeader13.Width = 100
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(179, 548)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 20)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Prix Vente"
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(179, 583)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 20)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Quantité"
        Me.Label8.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(184, 618)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 20)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Total"
        Me.Label10.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(504, 249)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 20)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Stock alerte"
        '
        'StockReel
        '
        Me.StockReel.Location = New System.Drawing.Point(21, 336)
        Me.StockReel.Multiline = True
        Me.StockReel.Name = "StockReel"
        Me.StockReel.Size = New System.Drawing.Size(94, 30)
        Me.StockReel.TabIndex = 27
        Me.StockReel.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(40, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(309, 25)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Approvisionnement du Matériel"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(266, 500)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(287, 25)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "Approvisionnement Boutique"
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(17, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 20)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Id"
        '
        'Colonne2
        '
        Me.Colonne2.Enabled = False
        Me.Colonne2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne2.Location = New System.Drawing.Point(162, 79)
        Me.Colonne2.Name = "Colonne2"
        Me.Colonne2.Size = New System.Drawing.Size(275, 26)
        Me.Colonne2.TabIndex = 39
        '
        'Colonne1
        '
        Me.Colonne1.Enabled = False
        Me.Colonne1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne1.Location = New System.Drawing.Point(162, 45)
        Me.Colonne1.Name = "Colonne1"
        Me.Colonne1.Size = New System.Drawing.Size(275, 26)
        Me.Colonne1.TabIndex = 38
        '
        'Colonne4
        '
        Me.Colonne4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne4.Location = New System.Drawing.Point(162, 149)
        Me.Colonne4.Name = "Colonne4"
        Me.Colonne4.Size = New System.Drawing.Size(275, 26)
        Me.Colonne4.TabIndex = 39
        '
        'Colonne5
        '
        Me.Colonne5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne5.Location = New System.Drawing.Point(162, 181)
        Me.Colonne5.Name = "Colonne5"
        Me.Colonne5.Size = New System.Drawing.Size(275, 26)
        Me.Colonne5.TabIndex = 39
        '
        'Colonne6
        '
        Me.Colonne6.Enabled = False
        Me.Colonne6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne6.Location = New System.Drawing.Point(162, 217)
        Me.Colonne6.Name = "Colonne6"
        Me.Colonne6.Size = New System.Drawing.Size(275, 26)
        Me.Colonne6.TabIndex = 39
        '
        'Colonne10
        '
        Me.Colonne10.Enabled = False
        Me.Colonne10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne10.Location = New System.Drawing.Point(349, 426)
        Me.Colonne10.Name = "Colonne10"
        Me.Colonne10.Size = New System.Drawing.Size(275, 26)
        Me.Colonne10.TabIndex = 39
        Me.Colonne10.Visible = False
        '
        'Colonne11
        '
        Me.Colonne11.Enabled = False
        Me.Colonne11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne11.Location = New System.Drawing.Point(349, 458)
        Me.Colonne11.Name = "Colonne11"
        Me.Colonne11.Size = New System.Drawing.Size(275, 26)
        Me.Colonne11.TabIndex = 39
        Me.Colonne11.Visible = False
        '
        'Colonne12
        '
        Me.Colonne12.Enabled = False
        Me.Colonne12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne12.Location = New System.Drawing.Point(615, 247)
        Me.Colonne12.Name = "Colonne12"
        Me.Colonne12.Size = New System.Drawing.Size(269, 26)
        Me.Colonne12.TabIndex = 39
        '
        'Colonne7
        '
        Me.Colonne7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne7.Location = New System.Drawing.Point(292, 536)
        Me.Colonne7.Name = "Colonne7"
        Me.Colonne7.Size = New System.Drawing.Size(269, 26)
        Me.Colonne7.TabIndex = 38
        Me.Colonne7.Visible = False
        '
        'Colonne8
        '
        Me.Colonne8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne8.Location = New System.Drawing.Point(292, 574)
        Me.Colonne8.Name = "Colonne8"
        Me.Colonne8.Size = New System.Drawing.Size(269, 26)
        Me.Colonne8.TabIndex = 38
        Me.Colonne8.Visible = False
        '
        'Colonne9
        '
        Me.Colonne9.Enabled = False
        Me.Colonne9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne9.Location = New System.Drawing.Point(297, 609)
        Me.Colonne9.Name = "Colonne9"
        Me.Colonne9.Size = New System.Drawing.Size(269, 26)
        Me.Colonne9.TabIndex = 38
        Me.Colonne9.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(516, 405)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 20)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Semaine du :"
        Me.Label15.Visible = False
        '
        'Colonne13
        '
        Me.Colonne13.Enabled = False
        Me.Colonne13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne13.Location = New System.Drawing.Point(627, 403)
        Me.Colonne13.Name = "Colonne13"
        Me.Colonne13.Size = New System.Drawing.Size(269, 26)
        Me.Colonne13.TabIndex = 38
        Me.Colonne13.Visible = False
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33})
        Me.ListView3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(837, 588)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(73, 26)
        Me.ListView3.TabIndex = 19
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        Me.ListView3.Visible = False
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Date"
        Me.ColumnHeader24.Width = 100
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Matricule"
        Me.ColumnHeader25.Width = 250
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Prix Achat"
        Me.ColumnHeader26.Width = 100
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Quantité"
        Me.ColumnHeader27.Width = 100
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Conditionnement"
        Me.ColumnHeader28.Width = 115
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Fournisseur"
        Me.ColumnHeader29.Width = 103
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = ""
        Me.ColumnHeader30.Width = 100
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = ""
        Me.ColumnHeader31.Width = 100
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = ""
        Me.ColumnHeader32.Width = 100
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = ""
        Me.ColumnHeader33.Width = 100
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(622, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(232, 25)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Les Sorties du matériel"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(255, 586)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(81, 20)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Prix Vente"
        Me.Label17.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(504, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 20)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Quantité"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(504, 81)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 20)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "Total"
        '
        'Colonne14
        '
        Me.Colonne14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne14.Location = New System.Drawing.Point(349, 580)
        Me.Colonne14.Name = "Colonne14"
        Me.Colonne14.Size = New System.Drawing.Size(269, 26)
        Me.Colonne14.TabIndex = 38
        Me.Colonne14.Visible = False
        '
        'Colonne15
        '
        Me.Colonne15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne15.Location = New System.Drawing.Point(615, 46)
        Me.Colonne15.Name = "Colonne15"
        Me.Colonne15.Size = New System.Drawing.Size(269, 26)
        Me.Colonne15.TabIndex = 38
        '
        'Colonne16
        '
        Me.Colonne16.Enabled = False
        Me.Colonne16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne16.Location = New System.Drawing.Point(615, 78)
        Me.Colonne16.Name = "Colonne16"
        Me.Colonne16.Size = New System.Drawing.Size(269, 26)
        Me.Colonne16.TabIndex = 38
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(504, 190)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 20)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "En Stock"
        '
        'EnStock
        '
        Me.EnStock.Enabled = False
        Me.EnStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnStock.Location = New System.Drawing.Point(615, 185)
        Me.EnStock.Name = "EnStock"
        Me.EnStock.Size = New System.Drawing.Size(269, 26)
        Me.EnStock.TabIndex = 63
        '
        'StockSorti
        '
        Me.StockSorti.Enabled = False
        Me.StockSorti.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockSorti.Location = New System.Drawing.Point(128, 503)
        Me.StockSorti.Name = "StockSorti"
        Me.StockSorti.Size = New System.Drawing.Size(98, 26)
        Me.StockSorti.TabIndex = 62
        Me.StockSorti.Visible = False
        '
        'StockEntre
        '
        Me.StockEntre.Enabled = False
        Me.StockEntre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StockEntre.Location = New System.Drawing.Point(13, 503)
        Me.StockEntre.Name = "StockEntre"
        Me.StockEntre.Size = New System.Drawing.Size(98, 26)
        Me.StockEntre.TabIndex = 61
        Me.StockEntre.Visible = False
        '
        'Alerte
        '
        Me.Alerte.BackColor = System.Drawing.Color.White
        Me.Alerte.Enabled = False
        Me.Alerte.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alerte.ForeColor = System.Drawing.Color.White
        Me.Alerte.Location = New System.Drawing.Point(615, 217)
        Me.Alerte.Multiline = True
        Me.Alerte.Name = "Alerte"
        Me.Alerte.Size = New System.Drawing.Size(269, 24)
        Me.Alerte.TabIndex = 60
        Me.Alerte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Teal
        Me.Label21.Location = New System.Drawing.Point(504, 220)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(51, 20)
        Me.Label21.TabIndex = 59
        Me.Label21.Text = "Alerte"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(504, 118)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 20)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "Motif"
        '
        'ListView6
        '
        Me.ListView6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader48, Me.ColumnHeader49, Me.ColumnHeader50, Me.ColumnHeader51, Me.ColumnHeader52, Me.ColumnHeader53, Me.ColumnHeader54, Me.ColumnHeader55, Me.ColumnHeader56, Me.ColumnHeader57})
        Me.ListView6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView6.GridLines = True
        Me.ListView6.Location = New System.Drawing.Point(726, 588)
        Me.ListView6.Name = "ListView6"
        Me.ListView6.Size = New System.Drawing.Size(73, 26)
        Me.ListView6.TabIndex = 19
        Me.ListView6.UseCompatibleStateImageBehavior = False
        Me.ListView6.View = System.Windows.Forms.View.Details
        Me.ListView6.Visible = False
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "Date"
        Me.ColumnHeader48.Width = 100
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Matricule"
        Me.ColumnHeader49.Width = 250
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Prix Achat"
        Me.ColumnHeader50.Width = 100
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "Quantité"
        Me.ColumnHeader51.Width = 100
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "Conditionnement"
        Me.ColumnHeader52.Width = 115
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "Fournisseur"
        Me.ColumnHeader53.Width = 103
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = ""
        Me.ColumnHeader54.Width = 100
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = ""
        Me.ColumnHeader55.Width = 100
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = ""
        Me.ColumnHeader56.Width = 100
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = ""
        Me.ColumnHeader57.Width = 100
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(504, 514)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 20)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "ID Abonné :"
        Me.Label23.Visible = False
        '
        'Colonne18
        '
        Me.Colonne18.Enabled = False
        Me.Colonne18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne18.Location = New System.Drawing.Point(624, 508)
        Me.Colonne18.Name = "Colonne18"
        Me.Colonne18.Size = New System.Drawing.Size(269, 26)
        Me.Colonne18.TabIndex = 38
        Me.Colonne18.Visible = False
        '
        'AlerteAbonne
        '
        Me.AlerteAbonne.BackColor = System.Drawing.Color.White
        Me.AlerteAbonne.Enabled = False
        Me.AlerteAbonne.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlerteAbonne.ForeColor = System.Drawing.Color.Red
        Me.AlerteAbonne.Location = New System.Drawing.Point(624, 537)
        Me.AlerteAbonne.Multiline = True
        Me.AlerteAbonne.Name = "AlerteAbonne"
        Me.AlerteAbonne.Size = New System.Drawing.Size(269, 24)
        Me.AlerteAbonne.TabIndex = 60
        Me.AlerteAbonne.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AlerteAbonne.Visible = False
        '
        'Colonne20
        '
        Me.Colonne20.Enabled = False
        Me.Colonne20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne20.Location = New System.Drawing.Point(530, 540)
        Me.Colonne20.Name = "Colonne20"
        Me.Colonne20.Size = New System.Drawing.Size(269, 26)
        Me.Colonne20.TabIndex = 67
        Me.Colonne20.Visible = False
        '
        'Colonne19
        '
        Me.Colonne19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne19.Location = New System.Drawing.Point(651, 646)
        Me.Colonne19.Name = "Colonne19"
        Me.Colonne19.Size = New System.Drawing.Size(269, 26)
        Me.Colonne19.TabIndex = 68
        Me.Colonne19.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(429, 537)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 20)
        Me.Label24.TabIndex = 65
        Me.Label24.Text = "Crédits :"
        Me.Label24.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(550, 643)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 20)
        Me.Label25.TabIndex = 66
        Me.Label25.Text = "Avance :"
        Me.Label25.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(504, 151)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(101, 20)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "Demandeur :"
        '
        'Colonne21
        '
        Me.Colonne21.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Colonne21.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Colonne21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Colonne21.FormattingEnabled = True
        Me.Colonne21.Location = New System.Drawing.Point(615, 148)
        Me.Colonne21.Name = "Colonne21"
        Me.Colonne21.Size = New System.Drawing.Size(269, 28)
        Me.Colonne21.TabIndex = 2
        '
        'ListView7
        '
        Me.ListView7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader59, Me.ColumnHeader60, Me.ColumnHeader61, Me.ColumnHeader62, Me.ColumnHeader63, Me.ColumnHeader64, Me.ColumnHeader65, Me.ColumnHeader66, Me.ColumnHeader67, Me.ColumnHeader68})
        Me.ListView7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView7.GridLines = True
        Me.ListView7.Location = New System.Drawing.Point(786, 588)
        Me.ListView7.Name = "ListView7"
        Me.ListView7.Size = New System.Drawing.Size(73, 26)
        Me.ListView7.TabIndex = 19
        Me.ListView7.UseCompatibleStateImageBehavior = False
        Me.ListView7.View = System.Windows.Forms.View.Details
        Me.ListView7.Visible = False
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "Date"
        Me.ColumnHeader59.Width = 100
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "Matricule"
        Me.ColumnHeader60.Width = 250
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "Prix Achat"
        Me.ColumnHeader61.Width = 100
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "Quantité"
        Me.ColumnHeader62.Width = 100
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "Conditionnement"
        Me.ColumnHeader63.Width = 115
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "Fournisseur"
        Me.ColumnHeader64.Width = 103
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = ""
        Me.ColumnHeader65.Width = 100
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = ""
        Me.ColumnHeader66.Width = 100
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = ""
        Me.ColumnHeader67.Width = 100
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = ""
        Me.ColumnHeader68.Width = 100
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(429, 569)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 20)
        Me.Label27.TabIndex = 65
        Me.Label27.Text = "Reste :"
        Me.Label27.Visible = False
        '
        'CreditRestant
        '
        Me.CreditRestant.Enabled = False
        Me.CreditRestant.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditRestant.Location = New System.Drawing.Point(530, 572)
        Me.CreditRestant.Name = "CreditRestant"
        Me.CreditRestant.Size = New System.Drawing.Size(269, 26)
        Me.CreditRestant.TabIndex = 67
        Me.CreditRestant.Visible = False
        '
        'MontantTotal
        '
        Me.MontantTotal.Enabled = False
        Me.MontantTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MontantTotal.Location = New System.Drawing.Point(260, 503)
        Me.MontantTotal.Name = "MontantTotal"
        Me.MontantTotal.Size = New System.Drawing.Size(98, 26)
        Me.MontantTotal.TabIndex = 62
        Me.MontantTotal.Visible = False
        '
        'Avance
        '
        Me.Avance.Enabled = False
        Me.Avance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Avance.Location = New System.Drawing.Point(374, 503)
        Me.Avance.Name = "Avance"
        Me.Avance.Size = New System.Drawing.Size(98, 26)
        Me.Avance.TabIndex = 62
        Me.Avance.Visible = False
        '
        'Colonne22
        '
        Me.Colonne22.Enabled = False
        Me.Colonne22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne22.Location = New System.Drawing.Point(624, 567)
        Me.Colonne22.Name = "Colonne22"
        Me.Colonne22.Size = New System.Drawing.Size(269, 26)
        Me.Colonne22.TabIndex = 38
        Me.Colonne22.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(511, 573)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(102, 20)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "Observation :"
        Me.Label28.Visible = False
        '
        'ListView5
        '
        Me.ListView5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader73, Me.ColumnHeader74, Me.ColumnHeader75, Me.ColumnHeader76, Me.ColumnHeader77, Me.ColumnHeader78, Me.ColumnHeader79, Me.ColumnHeader80, Me.ColumnHeader81, Me.ColumnHeader82, Me.ColumnHeader83, Me.ColumnHeader84})
        Me.ListView5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView5.GridLines = True
        Me.ListView5.Location = New System.Drawing.Point(651, 588)
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(43, 26)
        Me.ListView5.TabIndex = 19
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.Details
        Me.ListView5.Visible = False
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Id"
        Me.ColumnHeader38.Width = 50
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Date"
        Me.ColumnHeader39.Width = 50
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Matricule"
        Me.ColumnHeader40.Width = 50
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "PA"
        Me.ColumnHeader41.Width = 50
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Qté A"
        Me.ColumnHeader42.Width = 50
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Total"
        Me.ColumnHeader43.Width = 50
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "PV"
        Me.ColumnHeader44.Width = 50
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Qté"
        Me.ColumnHeader45.Width = 50
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Total"
        Me.ColumnHeader46.Width = 50
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Condition"
        Me.ColumnHeader47.Width = 50
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "Fournisseur"
        Me.ColumnHeader73.Width = 50
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "S A"
        Me.ColumnHeader74.Width = 50
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "Semaine du"
        Me.ColumnHeader75.Width = 50
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "PV Gros"
        Me.ColumnHeader76.Width = 50
        '
        'ColumnHeader77
        '
        Me.ColumnHeader77.Text = "Qté Gros"
        Me.ColumnHeader77.Width = 50
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = "Total Gros"
        Me.ColumnHeader78.Width = 50
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "Gros"
        Me.ColumnHeader79.Width = 50
        '
        'ColumnHeader80
        '
        Me.ColumnHeader80.Text = "ID Abonné"
        Me.ColumnHeader80.Width = 50
        '
        'ColumnHeader81
        '
        Me.ColumnHeader81.Text = "Avance"
        Me.ColumnHeader81.Width = 50
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Text = "Crédits"
        Me.ColumnHeader82.Width = 50
        '
        'ColumnHeader83
        '
        Me.ColumnHeader83.Text = "Clients"
        Me.ColumnHeader83.Width = 50
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = "Observation"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(179, 649)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(73, 20)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "Boutique"
        Me.Label29.Visible = False
        '
        'Colonne23
        '
        Me.Colonne23.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Colonne23.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Colonne23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Colonne23.FormattingEnabled = True
        Me.Colonne23.Location = New System.Drawing.Point(292, 640)
        Me.Colonne23.Name = "Colonne23"
        Me.Colonne23.Size = New System.Drawing.Size(275, 28)
        Me.Colonne23.TabIndex = 2
        Me.Colonne23.Visible = False
        '
        'ListView8
        '
        Me.ListView8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader86, Me.ColumnHeader87, Me.ColumnHeader88, Me.ColumnHeader89, Me.ColumnHeader90, Me.ColumnHeader91, Me.ColumnHeader92, Me.ColumnHeader93, Me.ColumnHeader94, Me.ColumnHeader95, Me.ColumnHeader96, Me.ColumnHeader97, Me.ColumnHeader98, Me.ColumnHeader99, Me.ColumnHeader100, Me.ColumnHeader101, Me.ColumnHeader102, Me.ColumnHeader103, Me.ColumnHeader104, Me.ColumnHeader105, Me.ColumnHeader106, Me.ColumnHeader107})
        Me.ListView8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView8.GridLines = True
        Me.ListView8.Location = New System.Drawing.Point(593, 599)
        Me.ListView8.Name = "ListView8"
        Me.ListView8.Size = New System.Drawing.Size(43, 26)
        Me.ListView8.TabIndex = 19
        Me.ListView8.UseCompatibleStateImageBehavior = False
        Me.ListView8.View = System.Windows.Forms.View.Details
        Me.ListView8.Visible = False
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = "Id"
        Me.ColumnHeader86.Width = 50
        '
        'ColumnHeader87
        '
        Me.ColumnHeader87.Text = "Date"
        Me.ColumnHeader87.Width = 50
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "Matricule"
        Me.ColumnHeader88.Width = 50
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = "PA"
        Me.ColumnHeader89.Width = 50
        '
        'ColumnHeader90
        '
        Me.ColumnHeader90.Text = "Qté A"
        Me.ColumnHeader90.Width = 50
        '
        'ColumnHeader91
        '
        Me.ColumnHeader91.Text = "Total"
        Me.ColumnHeader91.Width = 50
        '
        'ColumnHeader92
        '
        Me.ColumnHeader92.Text = "PV"
        Me.ColumnHeader92.Width = 50
        '
        'ColumnHeader93
        '
        Me.ColumnHeader93.Text = "Qté"
        Me.ColumnHeader93.Width = 50
        '
        'ColumnHeader94
        '
        Me.ColumnHeader94.Text = "Total"
        Me.ColumnHeader94.Width = 50
        '
        'ColumnHeader95
        '
        Me.ColumnHeader95.Text = "Condition"
        Me.ColumnHeader95.Width = 50
        '
        'ColumnHeader96
        '
        Me.ColumnHeader96.Text = "Fournisseur"
        Me.ColumnHeader96.Width = 50
        '
        'ColumnHeader97
        '
        Me.ColumnHeader97.Text = "S A"
        Me.ColumnHeader97.Width = 50
        '
        'ColumnHeader98
        '
        Me.ColumnHeader98.Text = "Semaine du"
        Me.ColumnHeader98.Width = 50
        '
        'ColumnHeader99
        '
        Me.ColumnHeader99.Text = "PV Gros"
        Me.ColumnHeader99.Width = 50
        '
        'ColumnHeader100
        '
        Me.ColumnHeader100.Text = "Qté Gros"
        Me.ColumnHeader100.Width = 50
        '
        'ColumnHeader101
        '
        Me.ColumnHeader101.Text = "Total Gros"
        Me.ColumnHeader101.Width = 50
        '
        'ColumnHeader102
        '
        Me.ColumnHeader102.Text = "Gros"
        Me.ColumnHeader102.Width = 50
        '
        'ColumnHeader103
        '
        Me.ColumnHeader103.Text = "ID Abonné"
        Me.ColumnHeader103.Width = 50
        '
        'ColumnHeader104
        '
        Me.ColumnHeader104.Text = "Avance"
        Me.ColumnHeader104.Width = 50
        '
        'ColumnHeader105
        '
        Me.ColumnHeader105.Text = "Crédits"
        Me.ColumnHeader105.Width = 50
        '
        'ColumnHeader106
        '
        Me.ColumnHeader106.Text = "Clients"
        Me.ColumnHeader106.Width = 50
        '
        'ColumnHeader107
        '
        Me.ColumnHeader107.Text = "Observation"
        '
        'BtnFactureMagasin
        '
        Me.BtnFactureMagasin.BackColor = System.Drawing.Color.Olive
        Me.BtnFactureMagasin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFactureMagasin.ForeColor = System.Drawing.Color.White
        Me.BtnFactureMagasin.Location = New System.Drawing.Point(409, 266)
        Me.BtnFactureMagasin.Name = "BtnFactureMagasin"
        Me.BtnFactureMagasin.Size = New System.Drawing.Size(82, 23)
        Me.BtnFactureMagasin.TabIndex = 69
        Me.BtnFactureMagasin.Text = "Facture"
        Me.BtnFactureMagasin.UseVisualStyleBackColor = False
        Me.BtnFactureMagasin.Visible = False
        '
        'Colonne24
        '
        Me.Colonne24.BackColor = System.Drawing.Color.White
        Me.Colonne24.Enabled = False
        Me.Colonne24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne24.ForeColor = System.Drawing.Color.Red
        Me.Colonne24.Location = New System.Drawing.Point(260, 546)
        Me.Colonne24.Multiline = True
        Me.Colonne24.Name = "Colonne24"
        Me.Colonne24.Size = New System.Drawing.Size(128, 24)
        Me.Colonne24.TabIndex = 60
        Me.Colonne24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Colonne24.Visible = False
        '
        'Colonne25
        '
        Me.Colonne25.BackColor = System.Drawing.Color.White
        Me.Colonne25.Enabled = False
        Me.Colonne25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne25.ForeColor = System.Drawing.Color.Red
        Me.Colonne25.Location = New System.Drawing.Point(394, 546)
        Me.Colonne25.Multiline = True
        Me.Colonne25.Name = "Colonne25"
        Me.Colonne25.Size = New System.Drawing.Size(128, 24)
        Me.Colonne25.TabIndex = 60
        Me.Colonne25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Colonne25.Visible = False
        '
        'Colonne17
        '
        Me.Colonne17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne17.Location = New System.Drawing.Point(615, 113)
        Me.Colonne17.Name = "Colonne17"
        Me.Colonne17.Size = New System.Drawing.Size(269, 26)
        Me.Colonne17.TabIndex = 38
        '
        'AgricultureGestionMateriel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 733)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.BtnFactureMagasin)
        Me.Controls.Add(Me.CreditRestant)
        Me.Controls.Add(Me.Colonne20)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Colonne19)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.EnStock)
        Me.Controls.Add(Me.Avance)
        Me.Controls.Add(Me.MontantTotal)
        Me.Controls.Add(Me.StockSorti)
        Me.Controls.Add(Me.StockEntre)
        Me.Controls.Add(Me.Colonne25)
        Me.Controls.Add(Me.Colonne24)
        Me.Controls.Add(Me.AlerteAbonne)
        Me.Controls.Add(Me.Alerte)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Colonne12)
        Me.Controls.Add(Me.Colonne6)
        Me.Controls.Add(Me.Colonne5)
        Me.Controls.Add(Me.Colonne4)
        Me.Controls.Add(Me.Colonne2)
        Me.Controls.Add(Me.Colonne22)
        Me.Controls.Add(Me.Colonne18)
        Me.Controls.Add(Me.Colonne17)
        Me.Controls.Add(Me.Colonne16)
        Me.Controls.Add(Me.Colonne15)
        Me.Controls.Add(Me.Colonne9)
        Me.Controls.Add(Me.Colonne14)
        Me.Controls.Add(Me.Colonne8)
        Me.Controls.Add(Me.Colonne7)
        Me.Controls.Add(Me.Colonne1)
        Me.Controls.Add(Me.StockReel)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Colonne21)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Colonne23)
        Me.Controls.Add(Me.Colonne3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.BtnModifier)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.BtnDelete)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.BtnAdd)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListView6)
        Me.Controls.Add(Me.ListView7)
        Me.Controls.Add(Me.ListView3)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView8)
        Me.Controls.Add(Me.ListView5)
        Me.Controls.Add(Me.Colonne11)
        Me.Controls.Add(Me.Colonne10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Colonne13)
        Me.Controls.Add(Me.Label15)
        Me.MaximumSize = New System.Drawing.Size(950, 800)
        Me.MinimumSize = New System.Drawing.Size(950, 726)
        Me.Name = "AgricultureGestionMateriel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion du matériel agricole"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader58 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader69 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader70 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader71 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader72 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader85 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader108 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader48 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader49 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader52 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader53 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader54 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader55 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader56 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader57 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents AlerteAbonne As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader59 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader60 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader61 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader62 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader63 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader64 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader65 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader66 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader67 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader68 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents CreditRestant As System.Windows.Forms.TextBox
    Friend WithEvents MontantTotal As System.Windows.Forms.TextBox
    Friend WithEvents Avance As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader73 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader74 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader75 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader76 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader77 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader78 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader79 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader80 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader81 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader82 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader83 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader84 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader86 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader87 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader88 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader89 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader90 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader91 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader92 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader93 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader94 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader95 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader96 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader97 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader98 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader99 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader100 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader101 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader102 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader103 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader104 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader105 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader106 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader107 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnFactureMagasin As System.Windows.Forms.Button
    Friend WithEvents Colonne25 As System.Windows.Forms.TextBox
End Class
