<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceConnexionstsh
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceConnexionstsh))
        Me.EntrerMdp = New System.Windows.Forms.TextBox()
        Me.code = New System.Windows.Forms.TextBox()
        Me.ValiderMdp = New System.Windows.Forms.Button()
        Me.BMatieres = New System.Windows.Forms.Button()
        Me.Decodeur = New System.Windows.Forms.TextBox()
        Me.EnvoyerCode = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateDuJour = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TempsConnection = New System.Windows.Forms.Label()
        Me.TempsDeConnection = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Conserver = New System.Windows.Forms.Label()
        Me.Oui = New System.Windows.Forms.Button()
        Me.Non = New System.Windows.Forms.Button()
        Me.BtnEnglish = New System.Windows.Forms.Button()
        Me.BtnFrancais = New System.Windows.Forms.Button()
        Me.BtnIdentification = New System.Windows.Forms.Button()
        Me.BtnC1 = New System.Windows.Forms.Button()
        Me.BtnPF = New System.Windows.Forms.Button()
        Me.BtnMF = New System.Windows.Forms.Button()
        Me.Accepter = New System.Windows.Forms.PictureBox()
        Me.BtnAdministration = New System.Windows.Forms.Button()
        Me.BtnControleDevoir = New System.Windows.Forms.Button()
        Me.BtnNursery = New System.Windows.Forms.Button()
        Me.BtnPrimary = New System.Windows.Forms.Button()
        Me.BtnF1F5 = New System.Windows.Forms.Button()
        Me.BtnQuestionnaire = New System.Windows.Forms.Button()
        Me.BtnCalculatriceSYVEBEX = New System.Windows.Forms.Button()
        Me.BtnTapTouchSYVEBEX = New System.Windows.Forms.Button()
        Me.BtnCaptureEcranSYVEBEX = New System.Windows.Forms.Button()
        Me.BtnJeuxEducatif = New System.Windows.Forms.Button()
        Me.BtnRechercheBilinguisme = New System.Windows.Forms.Button()
        Me.BtnGestion = New System.Windows.Forms.Button()
        Me.BtnGestionEmploiTemps = New System.Windows.Forms.Button()
        Me.BtnInterfaceFormation = New System.Windows.Forms.Button()
        Me.Btnculture = New System.Windows.Forms.Button()
        Me.BtnMoteurRecherche = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.TamponTemps = New System.Windows.Forms.TextBox()
        Me.Annee = New System.Windows.Forms.TextBox()
        CType(Me.Accepter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EntrerMdp
        '
        Me.EntrerMdp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.EntrerMdp.Enabled = False
        Me.EntrerMdp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntrerMdp.ForeColor = System.Drawing.Color.Teal
        Me.EntrerMdp.Location = New System.Drawing.Point(16, 260)
        Me.EntrerMdp.Multiline = True
        Me.EntrerMdp.Name = "EntrerMdp"
        Me.EntrerMdp.Size = New System.Drawing.Size(170, 24)
        Me.EntrerMdp.TabIndex = 3
        Me.EntrerMdp.Text = "Entre ton mot de passe"
        Me.EntrerMdp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'code
        '
        Me.code.BackColor = System.Drawing.Color.White
        Me.code.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.code.Location = New System.Drawing.Point(194, 260)
        Me.code.Name = "code"
        Me.code.Size = New System.Drawing.Size(103, 24)
        Me.code.TabIndex = 0
        Me.code.TabStop = False
        Me.code.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ValiderMdp
        '
        Me.ValiderMdp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValiderMdp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValiderMdp.ForeColor = System.Drawing.Color.White
        Me.ValiderMdp.Location = New System.Drawing.Point(515, 3)
        Me.ValiderMdp.Name = "ValiderMdp"
        Me.ValiderMdp.Size = New System.Drawing.Size(103, 27)
        Me.ValiderMdp.TabIndex = 14
        Me.ValiderMdp.Text = "Activation"
        Me.ValiderMdp.UseVisualStyleBackColor = False
        '
        'BMatieres
        '
        Me.BMatieres.BackColor = System.Drawing.Color.Teal
        Me.BMatieres.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BMatieres.ForeColor = System.Drawing.Color.White
        Me.BMatieres.Location = New System.Drawing.Point(493, 621)
        Me.BMatieres.Name = "BMatieres"
        Me.BMatieres.Size = New System.Drawing.Size(110, 34)
        Me.BMatieres.TabIndex = 21
        Me.BMatieres.Text = "Matières"
        Me.BMatieres.UseVisualStyleBackColor = False
        Me.BMatieres.Visible = False
        '
        'Decodeur
        '
        Me.Decodeur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Decodeur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Decodeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Decodeur.Location = New System.Drawing.Point(415, 41)
        Me.Decodeur.Name = "Decodeur"
        Me.Decodeur.ReadOnly = True
        Me.Decodeur.Size = New System.Drawing.Size(204, 20)
        Me.Decodeur.TabIndex = 45
        Me.Decodeur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Decodeur.WordWrap = False
        '
        'EnvoyerCode
        '
        Me.EnvoyerCode.AutoSize = True
        Me.EnvoyerCode.BackColor = System.Drawing.Color.Silver
        Me.EnvoyerCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnvoyerCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.EnvoyerCode.Location = New System.Drawing.Point(12, 41)
        Me.EnvoyerCode.Name = "EnvoyerCode"
        Me.EnvoyerCode.Size = New System.Drawing.Size(380, 20)
        Me.EnvoyerCode.TabIndex = 46
        Me.EnvoyerCode.Text = "Voici votre code pour recevoir votre mot de passe"
        Me.EnvoyerCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Teal
        Me.Label2.Location = New System.Drawing.Point(5, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(623, 24)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Appelez à l'un des numéros ci-dessous pour recevoir votre mot de passe"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateDuJour
        '
        Me.DateDuJour.AutoSize = True
        Me.DateDuJour.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DateDuJour.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateDuJour.ForeColor = System.Drawing.Color.White
        Me.DateDuJour.Location = New System.Drawing.Point(13, 5)
        Me.DateDuJour.Name = "DateDuJour"
        Me.DateDuJour.Size = New System.Drawing.Size(57, 20)
        Me.DateDuJour.TabIndex = 47
        Me.DateDuJour.Text = "Label3"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        Me.Timer1.Tag = ""
        '
        'TempsConnection
        '
        Me.TempsConnection.AutoSize = True
        Me.TempsConnection.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TempsConnection.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsConnection.ForeColor = System.Drawing.Color.White
        Me.TempsConnection.Location = New System.Drawing.Point(186, 4)
        Me.TempsConnection.Name = "TempsConnection"
        Me.TempsConnection.Size = New System.Drawing.Size(167, 20)
        Me.TempsConnection.TabIndex = 47
        Me.TempsConnection.Text = "Temps de connexion : "
        '
        'TempsDeConnection
        '
        Me.TempsDeConnection.BackColor = System.Drawing.Color.White
        Me.TempsDeConnection.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TempsDeConnection.Enabled = False
        Me.TempsDeConnection.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsDeConnection.ForeColor = System.Drawing.Color.Blue
        Me.TempsDeConnection.Location = New System.Drawing.Point(371, 5)
        Me.TempsDeConnection.Name = "TempsDeConnection"
        Me.TempsDeConnection.ReadOnly = True
        Me.TempsDeConnection.Size = New System.Drawing.Size(102, 19)
        Me.TempsDeConnection.TabIndex = 45
        Me.TempsDeConnection.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TempsDeConnection.WordWrap = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Tag = "C:\SYVEBEX\ter.txt"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(44, 80)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(102, 19)
        Me.TextBox1.TabIndex = 45
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.WordWrap = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Blue
        Me.TextBox3.Location = New System.Drawing.Point(152, 53)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(102, 19)
        Me.TextBox3.TabIndex = 45
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox3.WordWrap = False
        '
        'Conserver
        '
        Me.Conserver.AutoSize = True
        Me.Conserver.Font = New System.Drawing.Font("Lucida Calligraphy", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conserver.ForeColor = System.Drawing.Color.Fuchsia
        Me.Conserver.Location = New System.Drawing.Point(12, 631)
        Me.Conserver.Name = "Conserver"
        Me.Conserver.Size = New System.Drawing.Size(216, 17)
        Me.Conserver.TabIndex = 52
        Me.Conserver.Text = "Enregistrer mot de passe ?"
        Me.Conserver.Visible = False
        '
        'Oui
        '
        Me.Oui.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Oui.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Oui.ForeColor = System.Drawing.Color.White
        Me.Oui.Location = New System.Drawing.Point(269, 627)
        Me.Oui.Name = "Oui"
        Me.Oui.Size = New System.Drawing.Size(45, 24)
        Me.Oui.TabIndex = 14
        Me.Oui.Text = "Oui"
        Me.Oui.UseVisualStyleBackColor = False
        Me.Oui.Visible = False
        '
        'Non
        '
        Me.Non.BackColor = System.Drawing.Color.Red
        Me.Non.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Non.ForeColor = System.Drawing.Color.White
        Me.Non.Location = New System.Drawing.Point(320, 627)
        Me.Non.Name = "Non"
        Me.Non.Size = New System.Drawing.Size(45, 24)
        Me.Non.TabIndex = 14
        Me.Non.Text = "Non"
        Me.Non.UseVisualStyleBackColor = False
        Me.Non.Visible = False
        '
        'BtnEnglish
        '
        Me.BtnEnglish.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnEnglish.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnEnglish.ForeColor = System.Drawing.Color.White
        Me.BtnEnglish.Location = New System.Drawing.Point(89, 621)
        Me.BtnEnglish.Name = "BtnEnglish"
        Me.BtnEnglish.Size = New System.Drawing.Size(85, 34)
        Me.BtnEnglish.TabIndex = 54
        Me.BtnEnglish.Text = "English"
        Me.BtnEnglish.UseVisualStyleBackColor = False
        Me.BtnEnglish.Visible = False
        '
        'BtnFrancais
        '
        Me.BtnFrancais.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnFrancais.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFrancais.ForeColor = System.Drawing.Color.White
        Me.BtnFrancais.Location = New System.Drawing.Point(169, 621)
        Me.BtnFrancais.Name = "BtnFrancais"
        Me.BtnFrancais.Size = New System.Drawing.Size(115, 34)
        Me.BtnFrancais.TabIndex = 54
        Me.BtnFrancais.Text = "Français"
        Me.BtnFrancais.UseVisualStyleBackColor = False
        Me.BtnFrancais.Visible = False
        '
        'BtnIdentification
        '
        Me.BtnIdentification.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnIdentification.Enabled = False
        Me.BtnIdentification.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnIdentification.ForeColor = System.Drawing.Color.White
        Me.BtnIdentification.Location = New System.Drawing.Point(330, 257)
        Me.BtnIdentification.Name = "BtnIdentification"
        Me.BtnIdentification.Size = New System.Drawing.Size(102, 27)
        Me.BtnIdentification.TabIndex = 61
        Me.BtnIdentification.Text = "Identification"
        Me.BtnIdentification.UseVisualStyleBackColor = False
        '
        'BtnC1
        '
        Me.BtnC1.BackColor = System.Drawing.Color.Magenta
        Me.BtnC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnC1.ForeColor = System.Drawing.Color.White
        Me.BtnC1.Location = New System.Drawing.Point(303, 307)
        Me.BtnC1.Name = "BtnC1"
        Me.BtnC1.Size = New System.Drawing.Size(117, 39)
        Me.BtnC1.TabIndex = 64
        Me.BtnC1.Text = "Secondaire"
        Me.BtnC1.UseVisualStyleBackColor = False
        '
        'BtnPF
        '
        Me.BtnPF.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPF.ForeColor = System.Drawing.Color.White
        Me.BtnPF.Location = New System.Drawing.Point(156, 306)
        Me.BtnPF.Name = "BtnPF"
        Me.BtnPF.Size = New System.Drawing.Size(117, 40)
        Me.BtnPF.TabIndex = 63
        Me.BtnPF.Text = "Primaire"
        Me.BtnPF.UseVisualStyleBackColor = False
        '
        'BtnMF
        '
        Me.BtnMF.BackColor = System.Drawing.Color.Teal
        Me.BtnMF.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMF.ForeColor = System.Drawing.Color.LightYellow
        Me.BtnMF.Location = New System.Drawing.Point(16, 305)
        Me.BtnMF.Name = "BtnMF"
        Me.BtnMF.Size = New System.Drawing.Size(117, 39)
        Me.BtnMF.TabIndex = 62
        Me.BtnMF.Text = "Maternelle"
        Me.BtnMF.UseVisualStyleBackColor = False
        '
        'Accepter
        '
        Me.Accepter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Accepter.Image = CType(resources.GetObject("Accepter.Image"), System.Drawing.Image)
        Me.Accepter.Location = New System.Drawing.Point(409, 631)
        Me.Accepter.Name = "Accepter"
        Me.Accepter.Size = New System.Drawing.Size(28, 20)
        Me.Accepter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Accepter.TabIndex = 56
        Me.Accepter.TabStop = False
        Me.Accepter.Visible = False
        '
        'BtnAdministration
        '
        Me.BtnAdministration.BackColor = System.Drawing.Color.Magenta
        Me.BtnAdministration.Enabled = False
        Me.BtnAdministration.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdministration.ForeColor = System.Drawing.Color.White
        Me.BtnAdministration.Location = New System.Drawing.Point(464, 257)
        Me.BtnAdministration.Name = "BtnAdministration"
        Me.BtnAdministration.Size = New System.Drawing.Size(117, 27)
        Me.BtnAdministration.TabIndex = 61
        Me.BtnAdministration.Text = "Administration"
        Me.BtnAdministration.UseVisualStyleBackColor = False
        '
        'BtnControleDevoir
        '
        Me.BtnControleDevoir.BackColor = System.Drawing.Color.Green
        Me.BtnControleDevoir.Enabled = False
        Me.BtnControleDevoir.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControleDevoir.ForeColor = System.Drawing.Color.White
        Me.BtnControleDevoir.Location = New System.Drawing.Point(445, 307)
        Me.BtnControleDevoir.Name = "BtnControleDevoir"
        Me.BtnControleDevoir.Size = New System.Drawing.Size(177, 40)
        Me.BtnControleDevoir.TabIndex = 63
        Me.BtnControleDevoir.Text = "Contrôle des devoirs"
        Me.BtnControleDevoir.UseVisualStyleBackColor = False
        '
        'BtnNursery
        '
        Me.BtnNursery.BackColor = System.Drawing.Color.Teal
        Me.BtnNursery.Enabled = False
        Me.BtnNursery.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNursery.ForeColor = System.Drawing.Color.LightYellow
        Me.BtnNursery.Location = New System.Drawing.Point(16, 350)
        Me.BtnNursery.Name = "BtnNursery"
        Me.BtnNursery.Size = New System.Drawing.Size(117, 39)
        Me.BtnNursery.TabIndex = 62
        Me.BtnNursery.Text = "Nursery"
        Me.BtnNursery.UseVisualStyleBackColor = False
        '
        'BtnPrimary
        '
        Me.BtnPrimary.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnPrimary.Enabled = False
        Me.BtnPrimary.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrimary.ForeColor = System.Drawing.Color.White
        Me.BtnPrimary.Location = New System.Drawing.Point(156, 351)
        Me.BtnPrimary.Name = "BtnPrimary"
        Me.BtnPrimary.Size = New System.Drawing.Size(117, 40)
        Me.BtnPrimary.TabIndex = 63
        Me.BtnPrimary.Text = "Primary"
        Me.BtnPrimary.UseVisualStyleBackColor = False
        '
        'BtnF1F5
        '
        Me.BtnF1F5.BackColor = System.Drawing.Color.Magenta
        Me.BtnF1F5.Enabled = False
        Me.BtnF1F5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnF1F5.ForeColor = System.Drawing.Color.White
        Me.BtnF1F5.Location = New System.Drawing.Point(303, 352)
        Me.BtnF1F5.Name = "BtnF1F5"
        Me.BtnF1F5.Size = New System.Drawing.Size(117, 39)
        Me.BtnF1F5.TabIndex = 64
        Me.BtnF1F5.Text = "Secondary"
        Me.BtnF1F5.UseVisualStyleBackColor = False
        '
        'BtnQuestionnaire
        '
        Me.BtnQuestionnaire.BackColor = System.Drawing.Color.Green
        Me.BtnQuestionnaire.Enabled = False
        Me.BtnQuestionnaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnQuestionnaire.ForeColor = System.Drawing.Color.White
        Me.BtnQuestionnaire.Location = New System.Drawing.Point(445, 352)
        Me.BtnQuestionnaire.Name = "BtnQuestionnaire"
        Me.BtnQuestionnaire.Size = New System.Drawing.Size(177, 37)
        Me.BtnQuestionnaire.TabIndex = 63
        Me.BtnQuestionnaire.Text = "Questionnaire"
        Me.BtnQuestionnaire.UseVisualStyleBackColor = False
        '
        'BtnTapTouchSYVEBEX
        '
        Me.BtnTapTouchSYVEBEX.BackColor = System.Drawing.Color.Blue
        Me.BtnTapTouchSYVEBEX.Enabled = False
        Me.BtnTapTouchSYVEBEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTapTouchSYVEBEX.ForeColor = System.Drawing.Color.White
        Me.BtnTapTouchSYVEBEX.Location = New System.Drawing.Point(640, 409)
        Me.BtnTapTouchSYVEBEX.Name = "BtnTapTouchSYVEBEX"
        Me.BtnTapTouchSYVEBEX.Size = New System.Drawing.Size(177, 37)
        Me.BtnTapTouchSYVEBEX.TabIndex = 64
        Me.BtnTapTouchSYVEBEX.Text = "TapTouch SYVEBEX"
        Me.BtnTapTouchSYVEBEX.UseVisualStyleBackColor = False
        '
        'BtnCaptureEcranSYVEBEX
        '
        Me.BtnCaptureEcranSYVEBEX.BackColor = System.Drawing.Color.Blue
        Me.BtnCaptureEcranSYVEBEX.Enabled = False
        Me.BtnCaptureEcranSYVEBEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCaptureEcranSYVEBEX.ForeColor = System.Drawing.Color.White
        Me.BtnCaptureEcranSYVEBEX.Location = New System.Drawing.Point(640, 452)
        Me.BtnCaptureEcranSYVEBEX.Name = "BtnCaptureEcranSYVEBEX"
        Me.BtnCaptureEcranSYVEBEX.Size = New System.Drawing.Size(177, 37)
        Me.BtnCaptureEcranSYVEBEX.TabIndex = 65
        Me.BtnCaptureEcranSYVEBEX.Text = "Capture d'écran"
        Me.BtnCaptureEcranSYVEBEX.UseVisualStyleBackColor = False
        '
        'BtnCalculatriceSYVEBEX
        '
        Me.BtnCalculatriceSYVEBEX.BackColor = System.Drawing.Color.Blue
        Me.BtnCalculatriceSYVEBEX.Enabled = False
        Me.BtnCalculatriceSYVEBEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCalculatriceSYVEBEX.ForeColor = System.Drawing.Color.White
        Me.BtnCalculatriceSYVEBEX.Location = New System.Drawing.Point(17, 409)
        Me.BtnCalculatriceSYVEBEX.Name = "BtnCalculatriceSYVEBEX"
        Me.BtnCalculatriceSYVEBEX.Size = New System.Drawing.Size(256, 37)
        Me.BtnCalculatriceSYVEBEX.TabIndex = 63
        Me.BtnCalculatriceSYVEBEX.Text = "Calculatrice SYVEBEX"
        Me.BtnCalculatriceSYVEBEX.UseVisualStyleBackColor = False
        '
        'BtnJeuxEducatif
        '
        Me.BtnJeuxEducatif.BackColor = System.Drawing.Color.Blue
        Me.BtnJeuxEducatif.Enabled = False
        Me.BtnJeuxEducatif.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJeuxEducatif.ForeColor = System.Drawing.Color.White
        Me.BtnJeuxEducatif.Location = New System.Drawing.Point(303, 411)
        Me.BtnJeuxEducatif.Name = "BtnJeuxEducatif"
        Me.BtnJeuxEducatif.Size = New System.Drawing.Size(316, 37)
        Me.BtnJeuxEducatif.TabIndex = 63
        Me.BtnJeuxEducatif.Text = "Jeux Educatifs et test d'intelligence"
        Me.BtnJeuxEducatif.UseVisualStyleBackColor = False
        '
        'BtnRechercheBilinguisme
        '
        Me.BtnRechercheBilinguisme.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnRechercheBilinguisme.Enabled = False
        Me.BtnRechercheBilinguisme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRechercheBilinguisme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnRechercheBilinguisme.Location = New System.Drawing.Point(303, 495)
        Me.BtnRechercheBilinguisme.Name = "BtnRechercheBilinguisme"
        Me.BtnRechercheBilinguisme.Size = New System.Drawing.Size(316, 37)
        Me.BtnRechercheBilinguisme.TabIndex = 63
        Me.BtnRechercheBilinguisme.Text = "Bilingualism / Bilinguisme"
        Me.BtnRechercheBilinguisme.UseVisualStyleBackColor = False
        '
        'BtnGestion
        '
        Me.BtnGestion.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGestion.Enabled = False
        Me.BtnGestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGestion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGestion.Location = New System.Drawing.Point(17, 534)
        Me.BtnGestion.Name = "BtnGestion"
        Me.BtnGestion.Size = New System.Drawing.Size(256, 37)
        Me.BtnGestion.TabIndex = 63
        Me.BtnGestion.Text = "Gestion et comptabilité"
        Me.BtnGestion.UseVisualStyleBackColor = False
        '
        'BtnGestionEmploiTemps
        '
        Me.BtnGestionEmploiTemps.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGestionEmploiTemps.Enabled = False
        Me.BtnGestionEmploiTemps.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGestionEmploiTemps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnGestionEmploiTemps.Location = New System.Drawing.Point(303, 538)
        Me.BtnGestionEmploiTemps.Name = "BtnGestionEmploiTemps"
        Me.BtnGestionEmploiTemps.Size = New System.Drawing.Size(315, 37)
        Me.BtnGestionEmploiTemps.TabIndex = 63
        Me.BtnGestionEmploiTemps.Text = "Gestion des emplois du temps"
        Me.BtnGestionEmploiTemps.UseVisualStyleBackColor = False
        '
        'BtnInterfaceFormation
        '
        Me.BtnInterfaceFormation.BackColor = System.Drawing.Color.Red
        Me.BtnInterfaceFormation.Enabled = False
        Me.BtnInterfaceFormation.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnInterfaceFormation.ForeColor = System.Drawing.Color.White
        Me.BtnInterfaceFormation.Location = New System.Drawing.Point(303, 454)
        Me.BtnInterfaceFormation.Name = "BtnInterfaceFormation"
        Me.BtnInterfaceFormation.Size = New System.Drawing.Size(315, 35)
        Me.BtnInterfaceFormation.TabIndex = 44
        Me.BtnInterfaceFormation.Text = "Formations Professionnelles"
        Me.BtnInterfaceFormation.UseVisualStyleBackColor = False
        '
        'Btnculture
        '
        Me.Btnculture.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btnculture.Enabled = False
        Me.Btnculture.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnculture.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Btnculture.Location = New System.Drawing.Point(17, 493)
        Me.Btnculture.Name = "Btnculture"
        Me.Btnculture.Size = New System.Drawing.Size(256, 35)
        Me.Btnculture.TabIndex = 44
        Me.Btnculture.Text = "Culture d'ici et d'ailleurs"
        Me.Btnculture.UseVisualStyleBackColor = False
        '
        'BtnMoteurRecherche
        '
        Me.BtnMoteurRecherche.BackColor = System.Drawing.Color.Red
        Me.BtnMoteurRecherche.Enabled = False
        Me.BtnMoteurRecherche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMoteurRecherche.ForeColor = System.Drawing.Color.White
        Me.BtnMoteurRecherche.Location = New System.Drawing.Point(17, 452)
        Me.BtnMoteurRecherche.Name = "BtnMoteurRecherche"
        Me.BtnMoteurRecherche.Size = New System.Drawing.Size(256, 35)
        Me.BtnMoteurRecherche.TabIndex = 44
        Me.BtnMoteurRecherche.Text = "Moteur de recherche Bilingue"
        Me.BtnMoteurRecherche.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Teal
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(40, 171)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(541, 24)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "WhatsApp : 600 00 00 02     -     FaceBook : ecole-numerique"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Teal
        Me.Label3.Location = New System.Drawing.Point(113, 206)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(384, 24)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Site internet  : www.ecole-numerique.example"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Teal
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(161, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(318, 24)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "(+237) 600 00 00 01    /   600 00 00 02"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(37, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(569, 24)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "YouTube : ecole-numerique      -     Twitter : ecole-numerique"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'ListView1
        '
        Me.ListView1.Location = New System.Drawing.Point(503, 242)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(48, 29)
        Me.ListView1.TabIndex = 65
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.Visible = False
        '
        'ListView2
        '
        Me.ListView2.Location = New System.Drawing.Point(571, 242)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(48, 29)
        Me.ListView2.TabIndex = 65
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.Visible = False
        '
        'TamponTemps
        '
        Me.TamponTemps.BackColor = System.Drawing.Color.White
        Me.TamponTemps.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponTemps.Location = New System.Drawing.Point(17, 247)
        Me.TamponTemps.Name = "TamponTemps"
        Me.TamponTemps.Size = New System.Drawing.Size(103, 24)
        Me.TamponTemps.TabIndex = 0
        Me.TamponTemps.TabStop = False
        Me.TamponTemps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponTemps.Visible = False
        '
        'Annee
        '
        Me.Annee.BackColor = System.Drawing.Color.White
        Me.Annee.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Annee.Enabled = False
        Me.Annee.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Annee.ForeColor = System.Drawing.Color.Blue
        Me.Annee.Location = New System.Drawing.Point(5, 211)
        Me.Annee.Name = "Annee"
        Me.Annee.ReadOnly = True
        Me.Annee.Size = New System.Drawing.Size(102, 19)
        Me.Annee.TabIndex = 66
        Me.Annee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Annee.Visible = False
        Me.Annee.WordWrap = False
        '
        'InterfaceConnexionstsh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(829, 582)
        Me.Controls.Add(Me.Annee)
        Me.Controls.Add(Me.BtnAdministration)
        Me.Controls.Add(Me.BtnIdentification)
        Me.Controls.Add(Me.code)
        Me.Controls.Add(Me.EntrerMdp)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.BtnMoteurRecherche)
        Me.Controls.Add(Me.Btnculture)
        Me.Controls.Add(Me.BtnInterfaceFormation)
        Me.Controls.Add(Me.BtnF1F5)
        Me.Controls.Add(Me.BtnC1)
        Me.Controls.Add(Me.BtnPrimary)
        Me.Controls.Add(Me.BtnGestionEmploiTemps)
        Me.Controls.Add(Me.BtnRechercheBilinguisme)
        Me.Controls.Add(Me.BtnJeuxEducatif)
        Me.Controls.Add(Me.BtnGestion)
        Me.Controls.Add(Me.BtnCalculatriceSYVEBEX)
        Me.Controls.Add(Me.BtnTapTouchSYVEBEX)
        Me.Controls.Add(Me.BtnCaptureEcranSYVEBEX)
        Me.Controls.Add(Me.BtnQuestionnaire)
        Me.Controls.Add(Me.BtnControleDevoir)
        Me.Controls.Add(Me.BtnNursery)
        Me.Controls.Add(Me.BtnPF)
        Me.Controls.Add(Me.BtnMF)
        Me.Controls.Add(Me.Accepter)
        Me.Controls.Add(Me.BtnFrancais)
        Me.Controls.Add(Me.BtnEnglish)
        Me.Controls.Add(Me.Non)
        Me.Controls.Add(Me.Oui)
        Me.Controls.Add(Me.Conserver)
        Me.Controls.Add(Me.TempsConnection)
        Me.Controls.Add(Me.DateDuJour)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.EnvoyerCode)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TempsDeConnection)
        Me.Controls.Add(Me.Decodeur)
        Me.Controls.Add(Me.BMatieres)
        Me.Controls.Add(Me.ValiderMdp)
        Me.Controls.Add(Me.TamponTemps)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(845, 620)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(845, 620)
        Me.Name = "InterfaceConnexion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Page de connexion"
        CType(Me.Accepter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EntrerMdp As System.Windows.Forms.TextBox
    Friend WithEvents code As System.Windows.Forms.TextBox
    Friend WithEvents ValiderMdp As System.Windows.Forms.Button
    Friend WithEvents BMatieres As System.Windows.Forms.Button
    Friend WithEvents Decodeur As System.Windows.Forms.TextBox
    Friend WithEvents EnvoyerCode As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TempsConnection As System.Windows.Forms.Label
    Friend WithEvents TempsDeConnection As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Conserver As System.Windows.Forms.Label
    Friend WithEvents Non As System.Windows.Forms.Button
    Friend WithEvents Oui As System.Windows.Forms.Button
    Friend WithEvents BtnEnglish As System.Windows.Forms.Button
    Friend WithEvents BtnFrancais As System.Windows.Forms.Button
    Friend WithEvents Accepter As System.Windows.Forms.PictureBox
    Friend WithEvents BtnIdentification As System.Windows.Forms.Button
    Friend WithEvents BtnC1 As System.Windows.Forms.Button
    Friend WithEvents BtnPF As System.Windows.Forms.Button
    Friend WithEvents BtnMF As System.Windows.Forms.Button
    Friend WithEvents BtnAdministration As System.Windows.Forms.Button
    Friend WithEvents BtnControleDevoir As System.Windows.Forms.Button
    Friend WithEvents BtnNursery As System.Windows.Forms.Button
    Friend WithEvents BtnPrimary As System.Windows.Forms.Button
    Friend WithEvents BtnF1F5 As System.Windows.Forms.Button
    Friend WithEvents BtnQuestionnaire As System.Windows.Forms.Button
    Friend WithEvents BtnCalculatriceSYVEBEX As System.Windows.Forms.Button
    Friend WithEvents BtnTapTouchSYVEBEX As System.Windows.Forms.Button
    Friend WithEvents BtnCaptureEcranSYVEBEX As System.Windows.Forms.Button
    Friend WithEvents BtnJeuxEducatif As System.Windows.Forms.Button
    Friend WithEvents BtnRechercheBilinguisme As System.Windows.Forms.Button
    Friend WithEvents BtnGestion As System.Windows.Forms.Button
    Friend WithEvents BtnGestionEmploiTemps As System.Windows.Forms.Button
    Friend WithEvents BtnInterfaceFormation As System.Windows.Forms.Button
    Friend WithEvents Btnculture As System.Windows.Forms.Button
    Friend WithEvents BtnMoteurRecherche As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents TamponTemps As System.Windows.Forms.TextBox
    Friend WithEvents Annee As System.Windows.Forms.TextBox

End Class
