<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrepaProbaS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrepaProbaS))
        Me.AxAcroPDF2 = New AxAcroPDFLib.AxAcroPDF()
        Me.TabMatiere = New System.Windows.Forms.TabControl()
        Me.MatiereScientifique = New System.Windows.Forms.TabPage()
        Me.ChimieMenu = New System.Windows.Forms.ComboBox()
        Me.ListViewChimie = New System.Windows.Forms.ListView()
        Me.ListViewPhysique = New System.Windows.Forms.ListView()
        Me.ListViewLitterature = New System.Windows.Forms.ListView()
        Me.ListViewLangue = New System.Windows.Forms.ListView()
        Me.ListViewPhilo = New System.Windows.Forms.ListView()
        Me.ListViewTm = New System.Windows.Forms.ListView()
        Me.ListViewSport = New System.Windows.Forms.ListView()
        Me.ListViewLcn = New System.Windows.Forms.ListView()
        Me.ListViewGeographie = New System.Windows.Forms.ListView()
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
        Me.ListViewInfo = New System.Windows.Forms.ListView()
        Me.ListViewSvt = New System.Windows.Forms.ListView()
        Me.ListViewPct = New System.Windows.Forms.ListView()
        Me.ListViewMaths = New System.Windows.Forms.ListView()
        Me.AxAcroPDF1 = New AxAcroPDFLib.AxAcroPDF()
        Me.InfoMenu = New System.Windows.Forms.ComboBox()
        Me.SvtMenu = New System.Windows.Forms.ComboBox()
        Me.PhysiqueMenu = New System.Windows.Forms.ComboBox()
        Me.MathsMenu = New System.Windows.Forms.ComboBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.MatiereLitteraire = New System.Windows.Forms.TabPage()
        Me.EspagnolMenu = New System.Windows.Forms.ComboBox()
        Me.AllemandMenu = New System.Windows.Forms.ComboBox()
        Me.EcmMenu = New System.Windows.Forms.ComboBox()
        Me.GeographieMenu = New System.Windows.Forms.ComboBox()
        Me.HistoireMenu = New System.Windows.Forms.ComboBox()
        Me.AnglaisMenu = New System.Windows.Forms.ComboBox()
        Me.PhiloMenu = New System.Windows.Forms.ComboBox()
        Me.LitteratureMenu = New System.Windows.Forms.ComboBox()
        Me.LangueMenu = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.PhilosophieMenu = New System.Windows.Forms.ComboBox()
        CType(Me.AxAcroPDF2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMatiere.SuspendLayout()
        Me.MatiereScientifique.SuspendLayout()
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MatiereLitteraire.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxAcroPDF2
        '
        Me.AxAcroPDF2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AxAcroPDF2.Enabled = True
        Me.AxAcroPDF2.Location = New System.Drawing.Point(314, 13)
        Me.AxAcroPDF2.Name = "AxAcroPDF2"
        Me.AxAcroPDF2.OcxState = CType(resources.GetObject("AxAcroPDF2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAcroPDF2.Size = New System.Drawing.Size(850, 605)
        Me.AxAcroPDF2.TabIndex = 86
        '
        'TabMatiere
        '
        Me.TabMatiere.Controls.Add(Me.MatiereScientifique)
        Me.TabMatiere.Controls.Add(Me.MatiereLitteraire)
        Me.TabMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabMatiere.Location = New System.Drawing.Point(3, 0)
        Me.TabMatiere.Name = "TabMatiere"
        Me.TabMatiere.SelectedIndex = 0
        Me.TabMatiere.Size = New System.Drawing.Size(1179, 658)
        Me.TabMatiere.TabIndex = 0
        '
        'MatiereScientifique
        '
        Me.MatiereScientifique.AutoScroll = True
        Me.MatiereScientifique.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MatiereScientifique.Controls.Add(Me.ChimieMenu)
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
        Me.MatiereScientifique.Controls.Add(Me.AxAcroPDF1)
        Me.MatiereScientifique.Controls.Add(Me.InfoMenu)
        Me.MatiereScientifique.Controls.Add(Me.SvtMenu)
        Me.MatiereScientifique.Controls.Add(Me.PhysiqueMenu)
        Me.MatiereScientifique.Controls.Add(Me.MathsMenu)
        Me.MatiereScientifique.Controls.Add(Me.ListView1)
        Me.MatiereScientifique.Location = New System.Drawing.Point(4, 27)
        Me.MatiereScientifique.Name = "MatiereScientifique"
        Me.MatiereScientifique.Padding = New System.Windows.Forms.Padding(3)
        Me.MatiereScientifique.Size = New System.Drawing.Size(1171, 627)
        Me.MatiereScientifique.TabIndex = 0
        Me.MatiereScientifique.Text = "Matières Scientifiques"
        '
        'ChimieMenu
        '
        Me.ChimieMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ChimieMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ChimieMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChimieMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChimieMenu.ForeColor = System.Drawing.Color.White
        Me.ChimieMenu.FormattingEnabled = True
        Me.ChimieMenu.Location = New System.Drawing.Point(5, 78)
        Me.ChimieMenu.Name = "ChimieMenu"
        Me.ChimieMenu.Size = New System.Drawing.Size(286, 30)
        Me.ChimieMenu.TabIndex = 109
        Me.ChimieMenu.Text = "Chimie"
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
        'ListViewGeographie
        '
        Me.ListViewGeographie.Location = New System.Drawing.Point(57, 550)
        Me.ListViewGeographie.Name = "ListViewGeographie"
        Me.ListViewGeographie.Size = New System.Drawing.Size(26, 26)
        Me.ListViewGeographie.TabIndex = 100
        Me.ListViewGeographie.UseCompatibleStateImageBehavior = False
        Me.ListViewGeographie.Visible = False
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
        'AxAcroPDF1
        '
        Me.AxAcroPDF1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AxAcroPDF1.Enabled = True
        Me.AxAcroPDF1.Location = New System.Drawing.Point(321, 16)
        Me.AxAcroPDF1.Name = "AxAcroPDF1"
        Me.AxAcroPDF1.OcxState = CType(resources.GetObject("AxAcroPDF1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAcroPDF1.Size = New System.Drawing.Size(844, 605)
        Me.AxAcroPDF1.TabIndex = 85
        '
        'InfoMenu
        '
        Me.InfoMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.InfoMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.InfoMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InfoMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoMenu.ForeColor = System.Drawing.Color.White
        Me.InfoMenu.FormattingEnabled = True
        Me.InfoMenu.Location = New System.Drawing.Point(4, 150)
        Me.InfoMenu.Name = "InfoMenu"
        Me.InfoMenu.Size = New System.Drawing.Size(286, 30)
        Me.InfoMenu.TabIndex = 84
        Me.InfoMenu.Text = "Informatique"
        '
        'SvtMenu
        '
        Me.SvtMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.SvtMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.SvtMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SvtMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SvtMenu.ForeColor = System.Drawing.Color.White
        Me.SvtMenu.FormattingEnabled = True
        Me.SvtMenu.Location = New System.Drawing.Point(3, 114)
        Me.SvtMenu.Name = "SvtMenu"
        Me.SvtMenu.Size = New System.Drawing.Size(286, 30)
        Me.SvtMenu.TabIndex = 83
        Me.SvtMenu.Text = "SVT"
        '
        'PhysiqueMenu
        '
        Me.PhysiqueMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PhysiqueMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PhysiqueMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhysiqueMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhysiqueMenu.ForeColor = System.Drawing.Color.White
        Me.PhysiqueMenu.FormattingEnabled = True
        Me.PhysiqueMenu.Location = New System.Drawing.Point(3, 42)
        Me.PhysiqueMenu.Name = "PhysiqueMenu"
        Me.PhysiqueMenu.Size = New System.Drawing.Size(286, 30)
        Me.PhysiqueMenu.TabIndex = 82
        Me.PhysiqueMenu.Text = "Physique"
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
        'MatiereLitteraire
        '
        Me.MatiereLitteraire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MatiereLitteraire.Controls.Add(Me.EspagnolMenu)
        Me.MatiereLitteraire.Controls.Add(Me.AllemandMenu)
        Me.MatiereLitteraire.Controls.Add(Me.EcmMenu)
        Me.MatiereLitteraire.Controls.Add(Me.GeographieMenu)
        Me.MatiereLitteraire.Controls.Add(Me.HistoireMenu)
        Me.MatiereLitteraire.Controls.Add(Me.AnglaisMenu)
        Me.MatiereLitteraire.Controls.Add(Me.PhiloMenu)
        Me.MatiereLitteraire.Controls.Add(Me.LitteratureMenu)
        Me.MatiereLitteraire.Controls.Add(Me.LangueMenu)
        Me.MatiereLitteraire.Controls.Add(Me.AxAcroPDF2)
        Me.MatiereLitteraire.Location = New System.Drawing.Point(4, 27)
        Me.MatiereLitteraire.Name = "MatiereLitteraire"
        Me.MatiereLitteraire.Padding = New System.Windows.Forms.Padding(3)
        Me.MatiereLitteraire.Size = New System.Drawing.Size(1171, 627)
        Me.MatiereLitteraire.TabIndex = 2
        Me.MatiereLitteraire.Text = "Matières Littéraires"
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
        'PhiloMenu
        '
        Me.PhiloMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PhiloMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PhiloMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhiloMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhiloMenu.ForeColor = System.Drawing.Color.White
        Me.PhiloMenu.FormattingEnabled = True
        Me.PhiloMenu.Location = New System.Drawing.Point(6, 85)
        Me.PhiloMenu.Name = "PhiloMenu"
        Me.PhiloMenu.Size = New System.Drawing.Size(288, 30)
        Me.PhiloMenu.TabIndex = 89
        Me.PhiloMenu.Text = "Philosophie"
        '
        'LitteratureMenu
        '
        Me.LitteratureMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.LitteratureMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.LitteratureMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LitteratureMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LitteratureMenu.ForeColor = System.Drawing.Color.White
        Me.LitteratureMenu.FormattingEnabled = True
        Me.LitteratureMenu.Location = New System.Drawing.Point(6, 49)
        Me.LitteratureMenu.Name = "LitteratureMenu"
        Me.LitteratureMenu.Size = New System.Drawing.Size(288, 30)
        Me.LitteratureMenu.TabIndex = 88
        Me.LitteratureMenu.Text = "Littérature"
        '
        'LangueMenu
        '
        Me.LangueMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.LangueMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.LangueMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LangueMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LangueMenu.ForeColor = System.Drawing.Color.White
        Me.LangueMenu.FormattingEnabled = True
        Me.LangueMenu.Location = New System.Drawing.Point(6, 13)
        Me.LangueMenu.Name = "LangueMenu"
        Me.LangueMenu.Size = New System.Drawing.Size(288, 30)
        Me.LangueMenu.TabIndex = 87
        Me.LangueMenu.Text = "Langue"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 100)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(139, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "TIC"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(6, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(139, 30)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Calculs Rapides"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(6, 402)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(139, 30)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Sport"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(6, 362)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(139, 30)
        Me.Button15.TabIndex = 0
        Me.Button15.Text = "Sciences"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(6, 324)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(139, 30)
        Me.Button16.TabIndex = 0
        Me.Button16.Text = "Géographie"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(6, 287)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(139, 30)
        Me.Button17.TabIndex = 0
        Me.Button17.Text = "Histoire"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(6, 249)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(139, 30)
        Me.Button18.TabIndex = 0
        Me.Button18.Text = "Anglais"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(6, 211)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(139, 30)
        Me.Button19.TabIndex = 0
        Me.Button19.Text = "Production d'écrit"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(6, 174)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(139, 30)
        Me.Button20.TabIndex = 0
        Me.Button20.Text = "Etude de texte"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(6, 137)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(139, 30)
        Me.Button21.TabIndex = 0
        Me.Button21.Text = "Dictée"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(6, 29)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(139, 30)
        Me.Button22.TabIndex = 0
        Me.Button22.Text = "Problèmes"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'PhilosophieMenu
        '
        Me.PhilosophieMenu.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.PhilosophieMenu.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.PhilosophieMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PhilosophieMenu.Font = New System.Drawing.Font("Cambria", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhilosophieMenu.ForeColor = System.Drawing.Color.White
        Me.PhilosophieMenu.FormattingEnabled = True
        Me.PhilosophieMenu.Location = New System.Drawing.Point(6, 85)
        Me.PhilosophieMenu.Name = "PhilosophieMenu"
        Me.PhilosophieMenu.Size = New System.Drawing.Size(288, 30)
        Me.PhilosophieMenu.TabIndex = 89
        Me.PhilosophieMenu.Text = "Philosophie"
        '
        'PrepaProbaS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 662)
        Me.Controls.Add(Me.TabMatiere)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1200, 700)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1200, 700)
        Me.Name = "PrepaProbaS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Préparation au Probatoire S"
        CType(Me.AxAcroPDF2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMatiere.ResumeLayout(False)
        Me.MatiereScientifique.ResumeLayout(False)
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MatiereLitteraire.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents AxAcroPDF2 As AxAcroPDFLib.AxAcroPDF
    Friend WithEvents TabMatiere As System.Windows.Forms.TabControl
    Friend WithEvents MatiereScientifique As System.Windows.Forms.TabPage
    Friend WithEvents ListViewChimie As System.Windows.Forms.ListView
    Friend WithEvents ListViewPhysique As System.Windows.Forms.ListView
    Friend WithEvents ListViewLitterature As System.Windows.Forms.ListView
    Friend WithEvents ListViewLangue As System.Windows.Forms.ListView
    Friend WithEvents ListViewPhilo As System.Windows.Forms.ListView
    Friend WithEvents ListViewTm As System.Windows.Forms.ListView
    Friend WithEvents ListViewSport As System.Windows.Forms.ListView
    Friend WithEvents ListViewLcn As System.Windows.Forms.ListView
    Friend WithEvents ListViewGeographie As System.Windows.Forms.ListView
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
    Friend WithEvents ListViewInfo As System.Windows.Forms.ListView
    Friend WithEvents ListViewSvt As System.Windows.Forms.ListView
    Friend WithEvents ListViewPct As System.Windows.Forms.ListView
    Friend WithEvents ListViewMaths As System.Windows.Forms.ListView
    Protected WithEvents AxAcroPDF1 As AxAcroPDFLib.AxAcroPDF
    Friend WithEvents InfoMenu As System.Windows.Forms.ComboBox
    Friend WithEvents SvtMenu As System.Windows.Forms.ComboBox
    Friend WithEvents PhysiqueMenu As System.Windows.Forms.ComboBox
    Friend WithEvents MathsMenu As System.Windows.Forms.ComboBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents MatiereLitteraire As System.Windows.Forms.TabPage
    Friend WithEvents AnglaisMenu As System.Windows.Forms.ComboBox
    Friend WithEvents PhiloMenu As System.Windows.Forms.ComboBox
    Friend WithEvents LitteratureMenu As System.Windows.Forms.ComboBox
    Friend WithEvents LangueMenu As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents EcmMenu As System.Windows.Forms.ComboBox
    Friend WithEvents GeographieMenu As System.Windows.Forms.ComboBox
    Friend WithEvents HistoireMenu As System.Windows.Forms.ComboBox
    Friend WithEvents EspagnolMenu As System.Windows.Forms.ComboBox
    Friend WithEvents AllemandMenu As System.Windows.Forms.ComboBox
    Friend WithEvents ChimieMenu As System.Windows.Forms.ComboBox
    Friend WithEvents PhilosophieMenu As System.Windows.Forms.ComboBox
End Class
