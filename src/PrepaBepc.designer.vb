<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrepaBepc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrepaBepc))
        Me.ListViewPhysique = New System.Windows.Forms.ListView()
        Me.ListViewLitterature = New System.Windows.Forms.ListView()
        Me.ListViewChimie = New System.Windows.Forms.ListView()
        Me.ListViewLangue = New System.Windows.Forms.ListView()
        Me.ListViewPhilo = New System.Windows.Forms.ListView()
        Me.ListViewTm = New System.Windows.Forms.ListView()
        Me.ListViewSport = New System.Windows.Forms.ListView()
        Me.ListViewLcn = New System.Windows.Forms.ListView()
        Me.EtudeTexteMenu = New System.Windows.Forms.ComboBox()
        Me.AnglaisMenu = New System.Windows.Forms.ComboBox()
        Me.ListViewGeographie = New System.Windows.Forms.ListView()
        Me.DicteeMenu = New System.Windows.Forms.ComboBox()
        Me.RedactionMenu = New System.Windows.Forms.ComboBox()
        Me.ListViewEcm = New System.Windows.Forms.ListView()
        Me.ListViewHistoire = New System.Windows.Forms.ListView()
        Me.ListViewChinois = New System.Windows.Forms.ListView()
        Me.ListViewLatin = New System.Windows.Forms.ListView()
        Me.ListViewEspagnol = New System.Windows.Forms.ListView()
        Me.ListViewAllemand = New System.Windows.Forms.ListView()
        Me.ListViewAnglais = New System.Windows.Forms.ListView()
        Me.ListViewDictee = New System.Windows.Forms.ListView()
        Me.ListViewRedaction = New System.Windows.Forms.ListView()
        Me.ListViewEtudeTexte = New System.Windows.Forms.ListView()
        Me.HistoireMenu = New System.Windows.Forms.ComboBox()
        Me.ListViewInfo = New System.Windows.Forms.ListView()
        Me.ListViewSvt = New System.Windows.Forms.ListView()
        Me.ListViewPct = New System.Windows.Forms.ListView()
        Me.ListViewMaths = New System.Windows.Forms.ListView()
        Me.InfoMenu = New System.Windows.Forms.ComboBox()
        Me.MatiereScientifique = New System.Windows.Forms.TabPage()
        Me.AxAcroPDF1 = New AxAcroPDFLib.AxAcroPDF()
        Me.SvtMenu = New System.Windows.Forms.ComboBox()
        Me.PctMenu = New System.Windows.Forms.ComboBox()
        Me.MathsMenu = New System.Windows.Forms.ComboBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.TabMatiere = New System.Windows.Forms.TabControl()
        Me.MatiereLitteraire = New System.Windows.Forms.TabPage()
        Me.AxAcroPDF2 = New AxAcroPDFLib.AxAcroPDF()
        Me.EspagnolMenu = New System.Windows.Forms.ComboBox()
        Me.AllemandMenu = New System.Windows.Forms.ComboBox()
        Me.EcmMenu = New System.Windows.Forms.ComboBox()
        Me.GeographieMenu = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.BtnSvt = New System.Windows.Forms.Button()
        Me.BtnPct = New System.Windows.Forms.Button()
        Me.BtnBepcMaths1 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.MatiereScientifique.SuspendLayout()
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMatiere.SuspendLayout()
        Me.MatiereLitteraire.SuspendLayout()
        CType(Me.AxAcroPDF2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewPhysique
        '
        Me.ListViewPhysique.Location = New System.Drawing.Point(102, 518)
        Me.ListViewPhysique.Name = "ListViewPhysique"
        Me.ListViewPhysique.Size = New System.Drawing.Size(26, 26)
        Me.ListViewPhysique.TabIndex = 107
        Me.ListViewPhysique.UseCompatibleStateImageBehavior = False
        Me.ListViewPhysique.Visible = False
        '
        'ListViewLitterature
        '
        Me.ListViewLitterature.Location = New System.Drawing.Point(102, 486)
        Me.ListViewLitterature.Name = "ListViewLitterature"
        Me.ListViewLitterature.Size = New System.Drawing.Size(26, 26)
        Me.ListViewLitterature.TabIndex = 106
        Me.ListViewLitterature.UseCompatibleStateImageBehavior = False
        Me.ListViewLitterature.Visible = False
        '
        'ListViewChimie
        '
        Me.ListViewChimie.Location = New System.Drawing.Point(102, 550)
        Me.ListViewChimie.Name = "ListViewChimie"
        Me.ListViewChimie.Size = New System.Drawing.Size(26, 26)
        Me.ListViewChimie.TabIndex = 108
        Me.ListViewChimie.UseCompatibleStateImageBehavior = False
        Me.ListViewChimie.Visible = False
        '
        'ListViewLangue
        '
        Me.ListViewLangue.Location = New System.Drawing.Point(102, 454)
        Me.ListViewLangue.Name = "ListViewLangue"
        Me.ListViewLangue.Size = New System.Drawing.Size(26, 26)
        Me.ListViewLangue.TabIndex = 105
        Me.ListViewLangue.UseCompatibleStateImageBehavior = False
        Me.ListViewLangue.Visible = False
        '
        'ListViewPhilo
        '
        Me.ListViewPhilo.Location = New System.Drawing.Point(102, 422)
        Me.ListViewPhilo.Name = "ListViewPhilo"
        Me.ListViewPhilo.Size = New System.Drawing.Size(26, 26)
        Me.ListViewPhilo.TabIndex = 104
        Me.ListViewPhilo.UseCompatibleStateImageBehavior = False
        Me.ListViewPhilo.Visible = False
        '
        'ListViewTm
        '
        Me.ListViewTm.Location = New System.Drawing.Point(102, 390)
        Me.ListViewTm.Name = "ListViewTm"
        Me.ListViewTm.Size = New System.Drawing.Size(26, 26)
        Me.ListViewTm.TabIndex = 103
        Me.ListViewTm.UseCompatibleStateImageBehavior = False
        Me.ListViewTm.Visible = False
        '
        'ListViewSport
        '
        Me.ListViewSport.Location = New System.Drawing.Point(102, 358)
        Me.ListViewSport.Name = "ListViewSport"
        Me.ListViewSport.Size = New System.Drawing.Size(26, 26)
        Me.ListViewSport.TabIndex = 102
        Me.ListViewSport.UseCompatibleStateImageBehavior = False
        Me.ListViewSport.Visible = False
        '
        'ListViewLcn
        '
        Me.ListViewLcn.Location = New System.Drawing.Point(57, 587)
        Me.ListViewLcn.Name = "ListViewLcn"
        Me.ListViewLcn.Size = New System.Drawing.Size(26, 26)
        Me.ListViewLcn.TabIndex = 101
        Me.ListViewLcn.UseCompatibleStateImageBehavior = False
        Me.ListViewLcn.Visible = False
        '
        'EtudeTexteMenu
        '
        Me.EtudeTexteMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.EtudeTexteMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.EtudeTexteMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EtudeTexteMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtudeTexteMenu.ForeColor = System.Drawing.Color.White
        Me.EtudeTexteMenu.FormattingEnabled = True
        Me.EtudeTexteMenu.Location = New System.Drawing.Point(6, 13)
        Me.EtudeTexteMenu.Name = "EtudeTexteMenu"
        Me.EtudeTexteMenu.Size = New System.Drawing.Size(288, 30)
        Me.EtudeTexteMenu.TabIndex = 87
        Me.EtudeTexteMenu.Text = "Etude Texte"
        '
        'AnglaisMenu
        '
        Me.AnglaisMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.AnglaisMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.AnglaisMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AnglaisMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnglaisMenu.ForeColor = System.Drawing.Color.White
        Me.AnglaisMenu.FormattingEnabled = True
        Me.AnglaisMenu.Location = New System.Drawing.Point(6, 121)
        Me.AnglaisMenu.Name = "AnglaisMenu"
        Me.AnglaisMenu.Size = New System.Drawing.Size(288, 30)
        Me.AnglaisMenu.TabIndex = 90
        Me.AnglaisMenu.Text = "Anglais"
        '
        'ListViewGeographie
        '
        Me.ListViewGeographie.Location = New System.Drawing.Point(57, 550)
        Me.ListViewGeographie.Name = "ListViewGeographie"
        Me.ListViewGeographie.Size = New System.Drawing.Size(26, 26)
        Me.ListViewGeographie.TabIndex = 100
        Me.ListViewGeographie.UseCompatibleStateImageBehavior = False
        Me.ListViewGeographie.Visible = False
        '
        'DicteeMenu
        '
        Me.DicteeMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.DicteeMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.DicteeMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DicteeMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DicteeMenu.ForeColor = System.Drawing.Color.White
        Me.DicteeMenu.FormattingEnabled = True
        Me.DicteeMenu.Location = New System.Drawing.Point(6, 85)
        Me.DicteeMenu.Name = "DicteeMenu"
        Me.DicteeMenu.Size = New System.Drawing.Size(288, 30)
        Me.DicteeMenu.TabIndex = 89
        Me.DicteeMenu.Text = "Orthographe"
        '
        'RedactionMenu
        '
        Me.RedactionMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.RedactionMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.RedactionMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RedactionMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RedactionMenu.ForeColor = System.Drawing.Color.White
        Me.RedactionMenu.FormattingEnabled = True
        Me.RedactionMenu.Location = New System.Drawing.Point(6, 49)
        Me.RedactionMenu.Name = "RedactionMenu"
        Me.RedactionMenu.Size = New System.Drawing.Size(288, 30)
        Me.RedactionMenu.TabIndex = 88
        Me.RedactionMenu.Text = "Expression Ecrite"
        '
        'ListViewEcm
        '
        Me.ListViewEcm.Location = New System.Drawing.Point(57, 518)
        Me.ListViewEcm.Name = "ListViewEcm"
        Me.ListViewEcm.Size = New System.Drawing.Size(26, 26)
        Me.ListViewEcm.TabIndex = 99
        Me.ListViewEcm.UseCompatibleStateImageBehavior = False
        Me.ListViewEcm.Visible = False
        '
        'ListViewHistoire
        '
        Me.ListViewHistoire.Location = New System.Drawing.Point(55, 486)
        Me.ListViewHistoire.Name = "ListViewHistoire"
        Me.ListViewHistoire.Size = New System.Drawing.Size(26, 26)
        Me.ListViewHistoire.TabIndex = 98
        Me.ListViewHistoire.UseCompatibleStateImageBehavior = False
        Me.ListViewHistoire.Visible = False
        '
        'ListViewChinois
        '
        Me.ListViewChinois.Location = New System.Drawing.Point(55, 454)
        Me.ListViewChinois.Name = "ListViewChinois"
        Me.ListViewChinois.Size = New System.Drawing.Size(26, 26)
        Me.ListViewChinois.TabIndex = 97
        Me.ListViewChinois.UseCompatibleStateImageBehavior = False
        Me.ListViewChinois.Visible = False
        '
        'ListViewLatin
        '
        Me.ListViewLatin.Location = New System.Drawing.Point(54, 422)
        Me.ListViewLatin.Name = "ListViewLatin"
        Me.ListViewLatin.Size = New System.Drawing.Size(26, 26)
        Me.ListViewLatin.TabIndex = 96
        Me.ListViewLatin.UseCompatibleStateImageBehavior = False
        Me.ListViewLatin.Visible = False
        '
        'ListViewEspagnol
        '
        Me.ListViewEspagnol.Location = New System.Drawing.Point(57, 390)
        Me.ListViewEspagnol.Name = "ListViewEspagnol"
        Me.ListViewEspagnol.Size = New System.Drawing.Size(26, 26)
        Me.ListViewEspagnol.TabIndex = 95
        Me.ListViewEspagnol.UseCompatibleStateImageBehavior = False
        Me.ListViewEspagnol.Visible = False
        '
        'ListViewAllemand
        '
        Me.ListViewAllemand.Location = New System.Drawing.Point(57, 358)
        Me.ListViewAllemand.Name = "ListViewAllemand"
        Me.ListViewAllemand.Size = New System.Drawing.Size(26, 26)
        Me.ListViewAllemand.TabIndex = 94
        Me.ListViewAllemand.UseCompatibleStateImageBehavior = False
        Me.ListViewAllemand.Visible = False
        '
        'ListViewAnglais
        '
        Me.ListViewAnglais.Location = New System.Drawing.Point(6, 587)
        Me.ListViewAnglais.Name = "ListViewAnglais"
        Me.ListViewAnglais.Size = New System.Drawing.Size(26, 26)
        Me.ListViewAnglais.TabIndex = 93
        Me.ListViewAnglais.UseCompatibleStateImageBehavior = False
        Me.ListViewAnglais.Visible = False
        '
        'ListViewDictee
        '
        Me.ListViewDictee.Location = New System.Drawing.Point(6, 550)
        Me.ListViewDictee.Name = "ListViewDictee"
        Me.ListViewDictee.Size = New System.Drawing.Size(26, 26)
        Me.ListViewDictee.TabIndex = 92
        Me.ListViewDictee.UseCompatibleStateImageBehavior = False
        Me.ListViewDictee.Visible = False
        '
        'ListViewRedaction
        '
        Me.ListViewRedaction.Location = New System.Drawing.Point(6, 518)
        Me.ListViewRedaction.Name = "ListViewRedaction"
        Me.ListViewRedaction.Size = New System.Drawing.Size(26, 26)
        Me.ListViewRedaction.TabIndex = 91
        Me.ListViewRedaction.UseCompatibleStateImageBehavior = False
        Me.ListViewRedaction.Visible = False
        '
        'ListViewEtudeTexte
        '
        Me.ListViewEtudeTexte.Location = New System.Drawing.Point(4, 486)
        Me.ListViewEtudeTexte.Name = "ListViewEtudeTexte"
        Me.ListViewEtudeTexte.Size = New System.Drawing.Size(26, 26)
        Me.ListViewEtudeTexte.TabIndex = 90
        Me.ListViewEtudeTexte.UseCompatibleStateImageBehavior = False
        Me.ListViewEtudeTexte.Visible = False
        '
        'HistoireMenu
        '
        Me.HistoireMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.HistoireMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.HistoireMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HistoireMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HistoireMenu.ForeColor = System.Drawing.Color.White
        Me.HistoireMenu.FormattingEnabled = True
        Me.HistoireMenu.Location = New System.Drawing.Point(6, 157)
        Me.HistoireMenu.Name = "HistoireMenu"
        Me.HistoireMenu.Size = New System.Drawing.Size(288, 30)
        Me.HistoireMenu.TabIndex = 91
        Me.HistoireMenu.Text = "Histoire"
        '
        'ListViewInfo
        '
        Me.ListViewInfo.Location = New System.Drawing.Point(4, 454)
        Me.ListViewInfo.Name = "ListViewInfo"
        Me.ListViewInfo.Size = New System.Drawing.Size(26, 26)
        Me.ListViewInfo.TabIndex = 89
        Me.ListViewInfo.UseCompatibleStateImageBehavior = False
        Me.ListViewInfo.Visible = False
        '
        'ListViewSvt
        '
        Me.ListViewSvt.Location = New System.Drawing.Point(3, 422)
        Me.ListViewSvt.Name = "ListViewSvt"
        Me.ListViewSvt.Size = New System.Drawing.Size(26, 26)
        Me.ListViewSvt.TabIndex = 88
        Me.ListViewSvt.UseCompatibleStateImageBehavior = False
        Me.ListViewSvt.Visible = False
        '
        'ListViewPct
        '
        Me.ListViewPct.Location = New System.Drawing.Point(6, 390)
        Me.ListViewPct.Name = "ListViewPct"
        Me.ListViewPct.Size = New System.Drawing.Size(26, 26)
        Me.ListViewPct.TabIndex = 87
        Me.ListViewPct.UseCompatibleStateImageBehavior = False
        Me.ListViewPct.Visible = False
        '
        'ListViewMaths
        '
        Me.ListViewMaths.Location = New System.Drawing.Point(6, 358)
        Me.ListViewMaths.Name = "ListViewMaths"
        Me.ListViewMaths.Size = New System.Drawing.Size(26, 26)
        Me.ListViewMaths.TabIndex = 86
        Me.ListViewMaths.UseCompatibleStateImageBehavior = False
        Me.ListViewMaths.Visible = False
        '
        'InfoMenu
        '
        Me.InfoMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.InfoMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.InfoMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InfoMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoMenu.ForeColor = System.Drawing.Color.White
        Me.InfoMenu.FormattingEnabled = True
        Me.InfoMenu.Location = New System.Drawing.Point(3, 114)
        Me.InfoMenu.Name = "InfoMenu"
        Me.InfoMenu.Size = New System.Drawing.Size(286, 30)
        Me.InfoMenu.TabIndex = 84
        Me.InfoMenu.Text = "Informatique"
        '
        'MatiereScientifique
        '
        Me.MatiereScientifique.AutoScroll = True
        Me.MatiereScientifique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MatiereScientifique.Controls.Add(Me.AxAcroPDF1)
        Me.MatiereScientifique.Controls.Add(Me.ListViewChimie)
        Me.MatiereScientifique.Controls.Add(Me.ListViewPhysique)
        Me.MatiereScientifique.Controls.Add(Me.ListViewLitterature)
        Me.MatiereScientifique.Controls.Add(Me.ListViewLangue)
        Me.MatiereScientifique.Controls.Add(Me.ListViewPhilo)
        Me.MatiereScientifique.Controls.Add(Me.ListViewTm)
        Me.MatiereScientifique.Controls.Add(Me.ListViewSport)
        Me.MatiereScientifique.Controls.Add(Me.ListViewLcn)
        Me.MatiereScientifique.Controls.Add(Me.ListViewGeographie)
        Me.MatiereScientifique.Controls.Add(Me.ListViewEcm)
        Me.MatiereScientifique.Controls.Add(Me.ListViewHistoire)
        Me.MatiereScientifique.Controls.Add(Me.ListViewChinois)
        Me.MatiereScientifique.Controls.Add(Me.ListViewLatin)
        Me.MatiereScientifique.Controls.Add(Me.ListViewEspagnol)
        Me.MatiereScientifique.Controls.Add(Me.ListViewAllemand)
        Me.MatiereScientifique.Controls.Add(Me.ListViewAnglais)
        Me.MatiereScientifique.Controls.Add(Me.ListViewDictee)
        Me.MatiereScientifique.Controls.Add(Me.ListViewRedaction)
        Me.MatiereScientifique.Controls.Add(Me.ListViewEtudeTexte)
        Me.MatiereScientifique.Controls.Add(Me.ListViewInfo)
        Me.MatiereScientifique.Controls.Add(Me.ListViewSvt)
        Me.MatiereScientifique.Controls.Add(Me.ListViewPct)
        Me.MatiereScientifique.Controls.Add(Me.ListViewMaths)
        Me.MatiereScientifique.Controls.Add(Me.InfoMenu)
        Me.MatiereScientifique.Controls.Add(Me.SvtMenu)
        Me.MatiereScientifique.Controls.Add(Me.PctMenu)
        Me.MatiereScientifique.Controls.Add(Me.MathsMenu)
        Me.MatiereScientifique.Controls.Add(Me.ListView1)
        Me.MatiereScientifique.Location = New System.Drawing.Point(4, 27)
        Me.MatiereScientifique.Name = "MatiereScientifique"
        Me.MatiereScientifique.Padding = New System.Windows.Forms.Padding(3)
        Me.MatiereScientifique.Size = New System.Drawing.Size(1171, 627)
        Me.MatiereScientifique.TabIndex = 0
        Me.MatiereScientifique.Text = "Matières Scientifiques"
        '
        'AxAcroPDF1
        '
        Me.AxAcroPDF1.Enabled = True
        Me.AxAcroPDF1.Location = New System.Drawing.Point(337, 6)
        Me.AxAcroPDF1.Name = "AxAcroPDF1"
        Me.AxAcroPDF1.OcxState = CType(resources.GetObject("AxAcroPDF1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAcroPDF1.Size = New System.Drawing.Size(831, 615)
        Me.AxAcroPDF1.TabIndex = 109
        '
        'SvtMenu
        '
        Me.SvtMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.SvtMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.SvtMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SvtMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SvtMenu.ForeColor = System.Drawing.Color.White
        Me.SvtMenu.FormattingEnabled = True
        Me.SvtMenu.Location = New System.Drawing.Point(3, 78)
        Me.SvtMenu.Name = "SvtMenu"
        Me.SvtMenu.Size = New System.Drawing.Size(286, 30)
        Me.SvtMenu.TabIndex = 83
        Me.SvtMenu.Text = "SVT"
        '
        'PctMenu
        '
        Me.PctMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PctMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PctMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PctMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PctMenu.ForeColor = System.Drawing.Color.White
        Me.PctMenu.FormattingEnabled = True
        Me.PctMenu.Location = New System.Drawing.Point(3, 42)
        Me.PctMenu.Name = "PctMenu"
        Me.PctMenu.Size = New System.Drawing.Size(286, 30)
        Me.PctMenu.TabIndex = 82
        Me.PctMenu.Text = "PCT"
        '
        'MathsMenu
        '
        Me.MathsMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.MathsMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.MathsMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MathsMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MathsMenu.ForeColor = System.Drawing.Color.White
        Me.MathsMenu.FormattingEnabled = True
        Me.MathsMenu.Location = New System.Drawing.Point(3, 6)
        Me.MathsMenu.Name = "MathsMenu"
        Me.MathsMenu.Size = New System.Drawing.Size(286, 30)
        Me.MathsMenu.TabIndex = 1
        Me.MathsMenu.Text = "Mathématiques"
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(570, 582)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(50, 31)
        Me.ListView1.TabIndex = 81
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.MatiereScientifique)
        Me.TabMatiere.Controls.Add(Me.MatiereLitteraire)
        Me.TabMatiere.Controls.Add(Me.TabPage1)
        Me.TabMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMatiere.Location = New System.Drawing.Point(3, 2)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(1179, 658)
        Me.TabMatiere.TabIndex = 5
        '
        'MatiereLitteraire
        '
        Me.MatiereLitteraire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MatiereLitteraire.Controls.Add(Me.AxAcroPDF2)
        Me.MatiereLitteraire.Controls.Add(Me.EspagnolMenu)
        Me.MatiereLitteraire.Controls.Add(Me.AllemandMenu)
        Me.MatiereLitteraire.Controls.Add(Me.EcmMenu)
        Me.MatiereLitteraire.Controls.Add(Me.GeographieMenu)
        Me.MatiereLitteraire.Controls.Add(Me.HistoireMenu)
        Me.MatiereLitteraire.Controls.Add(Me.AnglaisMenu)
        Me.MatiereLitteraire.Controls.Add(Me.DicteeMenu)
        Me.MatiereLitteraire.Controls.Add(Me.RedactionMenu)
        Me.MatiereLitteraire.Controls.Add(Me.EtudeTexteMenu)
        Me.MatiereLitteraire.Location = New System.Drawing.Point(4, 27)
        Me.MatiereLitteraire.Name = "MatiereLitteraire"
        Me.MatiereLitteraire.Padding = New System.Windows.Forms.Padding(3)
        Me.MatiereLitteraire.Size = New System.Drawing.Size(1171, 627)
        Me.MatiereLitteraire.TabIndex = 2
        Me.MatiereLitteraire.Text = "Matières Littéraires"
        '
        'AxAcroPDF2
        '
        Me.AxAcroPDF2.Enabled = True
        Me.AxAcroPDF2.Location = New System.Drawing.Point(327, 13)
        Me.AxAcroPDF2.Name = "AxAcroPDF2"
        Me.AxAcroPDF2.OcxState = CType(resources.GetObject("AxAcroPDF2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAcroPDF2.Size = New System.Drawing.Size(838, 608)
        Me.AxAcroPDF2.TabIndex = 96
        '
        'EspagnolMenu
        '
        Me.EspagnolMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.EspagnolMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.EspagnolMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EspagnolMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EspagnolMenu.ForeColor = System.Drawing.Color.White
        Me.EspagnolMenu.FormattingEnabled = True
        Me.EspagnolMenu.Location = New System.Drawing.Point(6, 301)
        Me.EspagnolMenu.Name = "EspagnolMenu"
        Me.EspagnolMenu.Size = New System.Drawing.Size(288, 30)
        Me.EspagnolMenu.TabIndex = 95
        Me.EspagnolMenu.Text = "Espagnol"
        '
        'AllemandMenu
        '
        Me.AllemandMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.AllemandMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.AllemandMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AllemandMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllemandMenu.ForeColor = System.Drawing.Color.White
        Me.AllemandMenu.FormattingEnabled = True
        Me.AllemandMenu.Location = New System.Drawing.Point(6, 265)
        Me.AllemandMenu.Name = "AllemandMenu"
        Me.AllemandMenu.Size = New System.Drawing.Size(288, 30)
        Me.AllemandMenu.TabIndex = 94
        Me.AllemandMenu.Text = "Allemand"
        '
        'EcmMenu
        '
        Me.EcmMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.EcmMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.EcmMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EcmMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EcmMenu.ForeColor = System.Drawing.Color.White
        Me.EcmMenu.FormattingEnabled = True
        Me.EcmMenu.Location = New System.Drawing.Point(6, 229)
        Me.EcmMenu.Name = "EcmMenu"
        Me.EcmMenu.Size = New System.Drawing.Size(288, 30)
        Me.EcmMenu.TabIndex = 93
        Me.EcmMenu.Text = "ECM"
        '
        'GeographieMenu
        '
        Me.GeographieMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.GeographieMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.GeographieMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GeographieMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GeographieMenu.ForeColor = System.Drawing.Color.White
        Me.GeographieMenu.FormattingEnabled = True
        Me.GeographieMenu.Location = New System.Drawing.Point(6, 193)
        Me.GeographieMenu.Name = "GeographieMenu"
        Me.GeographieMenu.Size = New System.Drawing.Size(288, 30)
        Me.GeographieMenu.TabIndex = 92
        Me.GeographieMenu.Text = "Géographie"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.PictureBox11)
        Me.TabPage1.Controls.Add(Me.PictureBox15)
        Me.TabPage1.Controls.Add(Me.PictureBox14)
        Me.TabPage1.Controls.Add(Me.PictureBox13)
        Me.TabPage1.Controls.Add(Me.PictureBox12)
        Me.TabPage1.Controls.Add(Me.PictureBox10)
        Me.TabPage1.Controls.Add(Me.PictureBox9)
        Me.TabPage1.Controls.Add(Me.PictureBox8)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Controls.Add(Me.PictureBox7)
        Me.TabPage1.Controls.Add(Me.BtnSvt)
        Me.TabPage1.Controls.Add(Me.BtnPct)
        Me.TabPage1.Controls.Add(Me.BtnBepcMaths1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1171, 627)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "Exercices types examens"
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(927, 248)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(203, 170)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 82
        Me.PictureBox11.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(869, 429)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(217, 187)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 81
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(644, 245)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(198, 173)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 83
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(441, 429)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(230, 187)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 85
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(54, 429)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(208, 187)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 84
        Me.PictureBox12.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(54, 53)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(208, 187)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 77
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(54, 248)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(208, 170)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 76
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(895, 53)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(217, 176)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 78
        Me.PictureBox8.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(441, 56)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(230, 173)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 80
        Me.PictureBox4.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(318, 248)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(197, 170)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 79
        Me.PictureBox7.TabStop = False
        '
        'BtnSvt
        '
        Me.BtnSvt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnSvt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSvt.ForeColor = System.Drawing.Color.White
        Me.BtnSvt.Location = New System.Drawing.Point(677, 11)
        Me.BtnSvt.Name = "BtnSvt"
        Me.BtnSvt.Size = New System.Drawing.Size(217, 33)
        Me.BtnSvt.TabIndex = 24
        Me.BtnSvt.Text = "BEPC SVT"
        Me.BtnSvt.UseVisualStyleBackColor = False
        '
        'BtnPct
        '
        Me.BtnPct.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnPct.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPct.ForeColor = System.Drawing.Color.White
        Me.BtnPct.Location = New System.Drawing.Point(373, 14)
        Me.BtnPct.Name = "BtnPct"
        Me.BtnPct.Size = New System.Drawing.Size(230, 33)
        Me.BtnPct.TabIndex = 23
        Me.BtnPct.Text = "BEPC PCT"
        Me.BtnPct.UseVisualStyleBackColor = False
        '
        'BtnBepcMaths1
        '
        Me.BtnBepcMaths1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BtnBepcMaths1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBepcMaths1.ForeColor = System.Drawing.Color.White
        Me.BtnBepcMaths1.Location = New System.Drawing.Point(96, 11)
        Me.BtnBepcMaths1.Name = "BtnBepcMaths1"
        Me.BtnBepcMaths1.Size = New System.Drawing.Size(209, 33)
        Me.BtnBepcMaths1.TabIndex = 22
        Me.BtnBepcMaths1.Text = "BEPC Mathématiques"
        Me.BtnBepcMaths1.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(6, 31)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(139, 30)
        Me.Button22.TabIndex = 4
        Me.Button22.Text = "Problèmes"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'PrepaBepc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 662)
        Me.Controls.Add(Me.TabMatiere)
        Me.Controls.Add(Me.Button22)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1200, 700)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1200, 700)
        Me.Name = "PrepaBepc"
        Me.Text = "PrepaBepc"
        Me.MatiereScientifique.ResumeLayout(False)
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMatiere.ResumeLayout(False)
        Me.MatiereLitteraire.ResumeLayout(False)
        CType(Me.AxAcroPDF2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewPhysique As System.Windows.Forms.ListView
    Friend WithEvents ListViewLitterature As System.Windows.Forms.ListView
    Friend WithEvents ListViewChimie As System.Windows.Forms.ListView
    Friend WithEvents ListViewLangue As System.Windows.Forms.ListView
    Friend WithEvents ListViewPhilo As System.Windows.Forms.ListView
    Friend WithEvents ListViewTm As System.Windows.Forms.ListView
    Friend WithEvents ListViewSport As System.Windows.Forms.ListView
    Friend WithEvents ListViewLcn As System.Windows.Forms.ListView
    Friend WithEvents EtudeTexteMenu As System.Windows.Forms.ComboBox
    Friend WithEvents AnglaisMenu As System.Windows.Forms.ComboBox
    Friend WithEvents ListViewGeographie As System.Windows.Forms.ListView
    Friend WithEvents DicteeMenu As System.Windows.Forms.ComboBox
    Friend WithEvents RedactionMenu As System.Windows.Forms.ComboBox
    Friend WithEvents ListViewEcm As System.Windows.Forms.ListView
    Friend WithEvents ListViewHistoire As System.Windows.Forms.ListView
    Friend WithEvents ListViewChinois As System.Windows.Forms.ListView
    Friend WithEvents ListViewLatin As System.Windows.Forms.ListView
    Friend WithEvents ListViewEspagnol As System.Windows.Forms.ListView
    Friend WithEvents ListViewAllemand As System.Windows.Forms.ListView
    Friend WithEvents ListViewAnglais As System.Windows.Forms.ListView
    Friend WithEvents ListViewDictee As System.Windows.Forms.ListView
    Friend WithEvents ListViewRedaction As System.Windows.Forms.ListView
    Friend WithEvents ListViewEtudeTexte As System.Windows.Forms.ListView
    Friend WithEvents HistoireMenu As System.Windows.Forms.ComboBox
    Friend WithEvents ListViewInfo As System.Windows.Forms.ListView
    Friend WithEvents ListViewSvt As System.Windows.Forms.ListView
    Friend WithEvents ListViewPct As System.Windows.Forms.ListView
    Friend WithEvents ListViewMaths As System.Windows.Forms.ListView
    Friend WithEvents InfoMenu As System.Windows.Forms.ComboBox
    Friend WithEvents MatiereScientifique As System.Windows.Forms.TabPage
    Friend WithEvents AxAcroPDF1 As AxAcroPDFLib.AxAcroPDF
    Friend WithEvents SvtMenu As System.Windows.Forms.ComboBox
    Friend WithEvents PctMenu As System.Windows.Forms.ComboBox
    Friend WithEvents MathsMenu As System.Windows.Forms.ComboBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents MatiereLitteraire As System.Windows.Forms.TabPage
    Friend WithEvents AxAcroPDF2 As AxAcroPDFLib.AxAcroPDF
    Friend WithEvents EspagnolMenu As System.Windows.Forms.ComboBox
    Friend WithEvents AllemandMenu As System.Windows.Forms.ComboBox
    Friend WithEvents EcmMenu As System.Windows.Forms.ComboBox
    Friend WithEvents GeographieMenu As System.Windows.Forms.ComboBox
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents BtnSvt As System.Windows.Forms.Button
    Friend WithEvents BtnPct As System.Windows.Forms.Button
    Friend WithEvents BtnBepcMaths1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
End Class
