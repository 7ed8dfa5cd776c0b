<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C1Puissance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C1Puissance))
        Me.NbreEntier2 = New System.Windows.Forms.TextBox()
        Me.BtnReponse = New System.Windows.Forms.Button()
        Me.BtnOperation = New System.Windows.Forms.Button()
        Me.Reponse = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.reduire = New System.Windows.Forms.Label()
        Me.TexteRater = New System.Windows.Forms.Label()
        Me.TexteTrouver = New System.Windows.Forms.Label()
        Me.ImageRater = New System.Windows.Forms.PictureBox()
        Me.ImageTrouver = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.TempsFini = New System.Windows.Forms.Label()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.choix = New System.Windows.Forms.ComboBox()
        Me.masquer = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tampon1 = New System.Windows.Forms.TextBox()
        Me.Tampon2 = New System.Windows.Forms.TextBox()
        Me.Puissance2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk = New System.Windows.Forms.TextBox()
        Me.Equal = New System.Windows.Forms.TextBox()
        Me.NbreEntier = New System.Windows.Forms.TextBox()
        Me.Puissance = New System.Windows.Forms.TextBox()
        Me.NbreEntier3 = New System.Windows.Forms.TextBox()
        Me.Puissance3 = New System.Windows.Forms.TextBox()
        Me.NbreEntier4 = New System.Windows.Forms.TextBox()
        Me.Puissance4 = New System.Windows.Forms.TextBox()
        Me.ReponseOk2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk22 = New System.Windows.Forms.TextBox()
        Me.Equal2 = New System.Windows.Forms.TextBox()
        Me.ReponseOk3 = New System.Windows.Forms.TextBox()
        Me.ReponseOk33 = New System.Windows.Forms.TextBox()
        Me.Reponse2 = New System.Windows.Forms.TextBox()
        Me.NbreEntier5 = New System.Windows.Forms.TextBox()
        Me.Puissance5 = New System.Windows.Forms.TextBox()
        Me.x1 = New System.Windows.Forms.TextBox()
        Me.NbreEntier6 = New System.Windows.Forms.TextBox()
        Me.Puissance6 = New System.Windows.Forms.TextBox()
        Me.x2 = New System.Windows.Forms.TextBox()
        Me.Equal3 = New System.Windows.Forms.TextBox()
        Me.ReponseOk4 = New System.Windows.Forms.TextBox()
        Me.ReponseOk44 = New System.Windows.Forms.TextBox()
        Me.Equal4 = New System.Windows.Forms.TextBox()
        Me.ReponseOk55 = New System.Windows.Forms.TextBox()
        Me.ReponseOk5 = New System.Windows.Forms.TextBox()
        Me.Masquer2 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NbreEntier2
        '
        Me.NbreEntier2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NbreEntier2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbreEntier2.Enabled = False
        Me.NbreEntier2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbreEntier2.ForeColor = System.Drawing.Color.Teal
        Me.NbreEntier2.Location = New System.Drawing.Point(123, 170)
        Me.NbreEntier2.Multiline = True
        Me.NbreEntier2.Name = "NbreEntier2"
        Me.NbreEntier2.ReadOnly = True
        Me.NbreEntier2.Size = New System.Drawing.Size(52, 26)
        Me.NbreEntier2.TabIndex = 0
        Me.NbreEntier2.Text = "0"
        Me.NbreEntier2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BtnReponse
        '
        Me.BtnReponse.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse.ForeColor = System.Drawing.Color.White
        Me.BtnReponse.Location = New System.Drawing.Point(437, 417)
        Me.BtnReponse.Name = "BtnReponse"
        Me.BtnReponse.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse.TabIndex = 5
        Me.BtnReponse.Text = "Réponse"
        Me.BtnReponse.UseVisualStyleBackColor = False
        '
        'BtnOperation
        '
        Me.BtnOperation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnOperation.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation.ForeColor = System.Drawing.Color.White
        Me.BtnOperation.Location = New System.Drawing.Point(235, 417)
        Me.BtnOperation.Name = "BtnOperation"
        Me.BtnOperation.Size = New System.Drawing.Size(134, 33)
        Me.BtnOperation.TabIndex = 6
        Me.BtnOperation.Text = "Opérations"
        Me.BtnOperation.UseVisualStyleBackColor = False
        '
        'Reponse
        '
        Me.Reponse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse.Location = New System.Drawing.Point(562, 74)
        Me.Reponse.Multiline = True
        Me.Reponse.Name = "Reponse"
        Me.Reponse.Size = New System.Drawing.Size(61, 28)
        Me.Reponse.TabIndex = 7
        Me.Reponse.Text = "0"
        Me.Reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Olive
        Me.Label3.Location = New System.Drawing.Point(406, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Ta réponse :"
        '
        'reduire
        '
        Me.reduire.AutoSize = True
        Me.reduire.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reduire.ForeColor = System.Drawing.Color.Blue
        Me.reduire.Location = New System.Drawing.Point(43, 80)
        Me.reduire.Name = "reduire"
        Me.reduire.Size = New System.Drawing.Size(115, 29)
        Me.reduire.TabIndex = 8
        Me.reduire.Text = "Calcule :"
        '
        'TexteRater
        '
        Me.TexteRater.AutoSize = True
        Me.TexteRater.BackColor = System.Drawing.Color.Red
        Me.TexteRater.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteRater.ForeColor = System.Drawing.Color.White
        Me.TexteRater.Location = New System.Drawing.Point(301, 325)
        Me.TexteRater.Name = "TexteRater"
        Me.TexteRater.Size = New System.Drawing.Size(191, 24)
        Me.TexteRater.TabIndex = 8
        Me.TexteRater.Text = "Maasa, tu as fait fort !!!"
        '
        'TexteTrouver
        '
        Me.TexteTrouver.AutoSize = True
        Me.TexteTrouver.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TexteTrouver.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TexteTrouver.ForeColor = System.Drawing.Color.White
        Me.TexteTrouver.Location = New System.Drawing.Point(301, 325)
        Me.TexteTrouver.Name = "TexteTrouver"
        Me.TexteTrouver.Size = New System.Drawing.Size(195, 24)
        Me.TexteTrouver.TabIndex = 8
        Me.TexteTrouver.Text = "Bravoo, tu as trouvé !!!"
        '
        'ImageRater
        '
        Me.ImageRater.Image = CType(resources.GetObject("ImageRater.Image"), System.Drawing.Image)
        Me.ImageRater.Location = New System.Drawing.Point(105, 281)
        Me.ImageRater.Name = "ImageRater"
        Me.ImageRater.Size = New System.Drawing.Size(135, 116)
        Me.ImageRater.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageRater.TabIndex = 10
        Me.ImageRater.TabStop = False
        '
        'ImageTrouver
        '
        Me.ImageTrouver.Image = CType(resources.GetObject("ImageTrouver.Image"), System.Drawing.Image)
        Me.ImageTrouver.Location = New System.Drawing.Point(105, 281)
        Me.ImageTrouver.Name = "ImageTrouver"
        Me.ImageTrouver.Size = New System.Drawing.Size(135, 116)
        Me.ImageTrouver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImageTrouver.TabIndex = 10
        Me.ImageTrouver.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Chrono
        '
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(427, 9)
        Me.Chrono.Name = "Chrono"
        Me.Chrono.ReadOnly = True
        Me.Chrono.Size = New System.Drawing.Size(56, 23)
        Me.Chrono.TabIndex = 1
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TempsFini
        '
        Me.TempsFini.AutoSize = True
        Me.TempsFini.BackColor = System.Drawing.Color.Magenta
        Me.TempsFini.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempsFini.ForeColor = System.Drawing.Color.White
        Me.TempsFini.Location = New System.Drawing.Point(301, 325)
        Me.TempsFini.Name = "TempsFini"
        Me.TempsFini.Size = New System.Drawing.Size(227, 24)
        Me.TempsFini.TabIndex = 8
        Me.TempsFini.Text = "Désolé, le temps est fini !!!"
        '
        'Tampon1Ok
        '
        Me.Tampon1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Ok.Enabled = False
        Me.Tampon1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon1Ok.Location = New System.Drawing.Point(651, 135)
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.ReadOnly = True
        Me.Tampon1Ok.Size = New System.Drawing.Size(43, 23)
        Me.Tampon1Ok.TabIndex = 4
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Enabled = False
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon2Ok.Location = New System.Drawing.Point(651, 164)
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.ReadOnly = True
        Me.Tampon2Ok.Size = New System.Drawing.Size(43, 23)
        Me.Tampon2Ok.TabIndex = 4
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'choix
        '
        Me.choix.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.choix.ForeColor = System.Drawing.Color.Fuchsia
        Me.choix.FormattingEnabled = True
        Me.choix.Location = New System.Drawing.Point(31, 7)
        Me.choix.Name = "choix"
        Me.choix.Size = New System.Drawing.Size(320, 28)
        Me.choix.TabIndex = 11
        '
        'masquer
        '
        Me.masquer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.masquer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.masquer.Location = New System.Drawing.Point(12, 50)
        Me.masquer.Multiline = True
        Me.masquer.Name = "masquer"
        Me.masquer.Size = New System.Drawing.Size(711, 399)
        Me.masquer.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Olive
        Me.Label2.Location = New System.Drawing.Point(16, 186)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 25)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Réponse :"
        '
        'Tampon1
        '
        Me.Tampon1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1.Enabled = False
        Me.Tampon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon1.Location = New System.Drawing.Point(651, 77)
        Me.Tampon1.Name = "Tampon1"
        Me.Tampon1.ReadOnly = True
        Me.Tampon1.Size = New System.Drawing.Size(43, 23)
        Me.Tampon1.TabIndex = 4
        Me.Tampon1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tampon2
        '
        Me.Tampon2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2.Enabled = False
        Me.Tampon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Tampon2.Location = New System.Drawing.Point(651, 106)
        Me.Tampon2.Name = "Tampon2"
        Me.Tampon2.ReadOnly = True
        Me.Tampon2.Size = New System.Drawing.Size(43, 23)
        Me.Tampon2.TabIndex = 4
        Me.Tampon2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Puissance2
        '
        Me.Puissance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puissance2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Puissance2.Enabled = False
        Me.Puissance2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puissance2.ForeColor = System.Drawing.Color.Teal
        Me.Puissance2.Location = New System.Drawing.Point(175, 153)
        Me.Puissance2.Multiline = True
        Me.Puissance2.Name = "Puissance2"
        Me.Puissance2.ReadOnly = True
        Me.Puissance2.Size = New System.Drawing.Size(38, 26)
        Me.Puissance2.TabIndex = 0
        Me.Puissance2.Text = "0"
        '
        'ReponseOk
        '
        Me.ReponseOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk.Enabled = False
        Me.ReponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk.Location = New System.Drawing.Point(268, 180)
        Me.ReponseOk.Multiline = True
        Me.ReponseOk.Name = "ReponseOk"
        Me.ReponseOk.ReadOnly = True
        Me.ReponseOk.Size = New System.Drawing.Size(296, 26)
        Me.ReponseOk.TabIndex = 0
        Me.ReponseOk.Text = "0"
        '
        'Equal
        '
        Me.Equal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Equal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Equal.Enabled = False
        Me.Equal.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Equal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Equal.Location = New System.Drawing.Point(219, 182)
        Me.Equal.Name = "Equal"
        Me.Equal.ReadOnly = True
        Me.Equal.Size = New System.Drawing.Size(43, 23)
        Me.Equal.TabIndex = 4
        Me.Equal.Text = "="
        Me.Equal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbreEntier
        '
        Me.NbreEntier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NbreEntier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbreEntier.Enabled = False
        Me.NbreEntier.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbreEntier.ForeColor = System.Drawing.Color.Teal
        Me.NbreEntier.Location = New System.Drawing.Point(151, 67)
        Me.NbreEntier.Multiline = True
        Me.NbreEntier.Name = "NbreEntier"
        Me.NbreEntier.ReadOnly = True
        Me.NbreEntier.Size = New System.Drawing.Size(50, 26)
        Me.NbreEntier.TabIndex = 0
        Me.NbreEntier.Text = "0"
        Me.NbreEntier.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Puissance
        '
        Me.Puissance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puissance.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Puissance.Enabled = False
        Me.Puissance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puissance.ForeColor = System.Drawing.Color.Teal
        Me.Puissance.Location = New System.Drawing.Point(201, 50)
        Me.Puissance.Multiline = True
        Me.Puissance.Name = "Puissance"
        Me.Puissance.ReadOnly = True
        Me.Puissance.Size = New System.Drawing.Size(38, 26)
        Me.Puissance.TabIndex = 0
        Me.Puissance.Text = "0"
        '
        'NbreEntier3
        '
        Me.NbreEntier3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NbreEntier3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbreEntier3.Enabled = False
        Me.NbreEntier3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbreEntier3.ForeColor = System.Drawing.Color.Teal
        Me.NbreEntier3.Location = New System.Drawing.Point(151, 111)
        Me.NbreEntier3.Multiline = True
        Me.NbreEntier3.Name = "NbreEntier3"
        Me.NbreEntier3.ReadOnly = True
        Me.NbreEntier3.Size = New System.Drawing.Size(50, 26)
        Me.NbreEntier3.TabIndex = 0
        Me.NbreEntier3.Text = "0"
        Me.NbreEntier3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Puissance3
        '
        Me.Puissance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puissance3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Puissance3.Enabled = False
        Me.Puissance3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puissance3.ForeColor = System.Drawing.Color.Teal
        Me.Puissance3.Location = New System.Drawing.Point(201, 94)
        Me.Puissance3.Multiline = True
        Me.Puissance3.Name = "Puissance3"
        Me.Puissance3.ReadOnly = True
        Me.Puissance3.Size = New System.Drawing.Size(38, 26)
        Me.Puissance3.TabIndex = 0
        Me.Puissance3.Text = "0"
        '
        'NbreEntier4
        '
        Me.NbreEntier4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NbreEntier4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbreEntier4.Enabled = False
        Me.NbreEntier4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbreEntier4.ForeColor = System.Drawing.Color.Teal
        Me.NbreEntier4.Location = New System.Drawing.Point(123, 214)
        Me.NbreEntier4.Multiline = True
        Me.NbreEntier4.Name = "NbreEntier4"
        Me.NbreEntier4.ReadOnly = True
        Me.NbreEntier4.Size = New System.Drawing.Size(52, 26)
        Me.NbreEntier4.TabIndex = 0
        Me.NbreEntier4.Text = "0"
        Me.NbreEntier4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Puissance4
        '
        Me.Puissance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puissance4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Puissance4.Enabled = False
        Me.Puissance4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puissance4.ForeColor = System.Drawing.Color.Teal
        Me.Puissance4.Location = New System.Drawing.Point(175, 197)
        Me.Puissance4.Multiline = True
        Me.Puissance4.Name = "Puissance4"
        Me.Puissance4.ReadOnly = True
        Me.Puissance4.Size = New System.Drawing.Size(38, 26)
        Me.Puissance4.TabIndex = 0
        Me.Puissance4.Text = "0"
        '
        'ReponseOk2
        '
        Me.ReponseOk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk2.Enabled = False
        Me.ReponseOk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk2.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk2.Location = New System.Drawing.Point(251, 177)
        Me.ReponseOk2.Multiline = True
        Me.ReponseOk2.Name = "ReponseOk2"
        Me.ReponseOk2.ReadOnly = True
        Me.ReponseOk2.Size = New System.Drawing.Size(52, 26)
        Me.ReponseOk2.TabIndex = 0
        Me.ReponseOk2.Text = "0"
        Me.ReponseOk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ReponseOk22
        '
        Me.ReponseOk22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk22.Enabled = False
        Me.ReponseOk22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk22.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk22.Location = New System.Drawing.Point(303, 160)
        Me.ReponseOk22.Multiline = True
        Me.ReponseOk22.Name = "ReponseOk22"
        Me.ReponseOk22.ReadOnly = True
        Me.ReponseOk22.Size = New System.Drawing.Size(140, 26)
        Me.ReponseOk22.TabIndex = 0
        Me.ReponseOk22.Text = "0"
        '
        'Equal2
        '
        Me.Equal2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Equal2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Equal2.Enabled = False
        Me.Equal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Equal2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Equal2.Location = New System.Drawing.Point(405, 179)
        Me.Equal2.Name = "Equal2"
        Me.Equal2.ReadOnly = True
        Me.Equal2.Size = New System.Drawing.Size(43, 23)
        Me.Equal2.TabIndex = 4
        Me.Equal2.Text = "="
        Me.Equal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk3
        '
        Me.ReponseOk3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk3.Enabled = False
        Me.ReponseOk3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk3.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk3.Location = New System.Drawing.Point(436, 174)
        Me.ReponseOk3.Multiline = True
        Me.ReponseOk3.Name = "ReponseOk3"
        Me.ReponseOk3.ReadOnly = True
        Me.ReponseOk3.Size = New System.Drawing.Size(52, 26)
        Me.ReponseOk3.TabIndex = 0
        Me.ReponseOk3.Text = "0"
        Me.ReponseOk3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ReponseOk33
        '
        Me.ReponseOk33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk33.Enabled = False
        Me.ReponseOk33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk33.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk33.Location = New System.Drawing.Point(488, 157)
        Me.ReponseOk33.Multiline = True
        Me.ReponseOk33.Name = "ReponseOk33"
        Me.ReponseOk33.ReadOnly = True
        Me.ReponseOk33.Size = New System.Drawing.Size(39, 26)
        Me.ReponseOk33.TabIndex = 0
        Me.ReponseOk33.Text = "0"
        '
        'Reponse2
        '
        Me.Reponse2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Reponse2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2.Location = New System.Drawing.Point(623, 55)
        Me.Reponse2.Multiline = True
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(50, 28)
        Me.Reponse2.TabIndex = 7
        Me.Reponse2.Text = "0"
        '
        'NbreEntier5
        '
        Me.NbreEntier5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NbreEntier5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbreEntier5.Enabled = False
        Me.NbreEntier5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbreEntier5.ForeColor = System.Drawing.Color.Teal
        Me.NbreEntier5.Location = New System.Drawing.Point(260, 67)
        Me.NbreEntier5.Multiline = True
        Me.NbreEntier5.Name = "NbreEntier5"
        Me.NbreEntier5.ReadOnly = True
        Me.NbreEntier5.Size = New System.Drawing.Size(39, 26)
        Me.NbreEntier5.TabIndex = 0
        Me.NbreEntier5.Text = "0"
        Me.NbreEntier5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Puissance5
        '
        Me.Puissance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puissance5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Puissance5.Enabled = False
        Me.Puissance5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puissance5.ForeColor = System.Drawing.Color.Teal
        Me.Puissance5.Location = New System.Drawing.Point(299, 50)
        Me.Puissance5.Multiline = True
        Me.Puissance5.Name = "Puissance5"
        Me.Puissance5.ReadOnly = True
        Me.Puissance5.Size = New System.Drawing.Size(38, 26)
        Me.Puissance5.TabIndex = 0
        Me.Puissance5.Text = "0"
        '
        'x1
        '
        Me.x1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.x1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.x1.Enabled = False
        Me.x1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.x1.Location = New System.Drawing.Point(239, 60)
        Me.x1.Name = "x1"
        Me.x1.ReadOnly = True
        Me.x1.Size = New System.Drawing.Size(31, 23)
        Me.x1.TabIndex = 4
        Me.x1.Text = "x"
        Me.x1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NbreEntier6
        '
        Me.NbreEntier6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NbreEntier6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NbreEntier6.Enabled = False
        Me.NbreEntier6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbreEntier6.ForeColor = System.Drawing.Color.Teal
        Me.NbreEntier6.Location = New System.Drawing.Point(235, 165)
        Me.NbreEntier6.Multiline = True
        Me.NbreEntier6.Name = "NbreEntier6"
        Me.NbreEntier6.ReadOnly = True
        Me.NbreEntier6.Size = New System.Drawing.Size(33, 26)
        Me.NbreEntier6.TabIndex = 0
        Me.NbreEntier6.Text = "0"
        Me.NbreEntier6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Puissance6
        '
        Me.Puissance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Puissance6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Puissance6.Enabled = False
        Me.Puissance6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Puissance6.ForeColor = System.Drawing.Color.Teal
        Me.Puissance6.Location = New System.Drawing.Point(268, 148)
        Me.Puissance6.Multiline = True
        Me.Puissance6.Name = "Puissance6"
        Me.Puissance6.ReadOnly = True
        Me.Puissance6.Size = New System.Drawing.Size(38, 26)
        Me.Puissance6.TabIndex = 0
        Me.Puissance6.Text = "0"
        '
        'x2
        '
        Me.x2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.x2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.x2.Enabled = False
        Me.x2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.x2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.x2.Location = New System.Drawing.Point(215, 163)
        Me.x2.Name = "x2"
        Me.x2.ReadOnly = True
        Me.x2.Size = New System.Drawing.Size(31, 23)
        Me.x2.TabIndex = 4
        Me.x2.Text = "x"
        Me.x2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Equal3
        '
        Me.Equal3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Equal3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Equal3.Enabled = False
        Me.Equal3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Equal3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Equal3.Location = New System.Drawing.Point(309, 156)
        Me.Equal3.Name = "Equal3"
        Me.Equal3.ReadOnly = True
        Me.Equal3.Size = New System.Drawing.Size(43, 23)
        Me.Equal3.TabIndex = 4
        Me.Equal3.Text = "="
        Me.Equal3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk4
        '
        Me.ReponseOk4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk4.Enabled = False
        Me.ReponseOk4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk4.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk4.Location = New System.Drawing.Point(358, 157)
        Me.ReponseOk4.Multiline = True
        Me.ReponseOk4.Name = "ReponseOk4"
        Me.ReponseOk4.ReadOnly = True
        Me.ReponseOk4.Size = New System.Drawing.Size(33, 26)
        Me.ReponseOk4.TabIndex = 0
        Me.ReponseOk4.Text = "0"
        Me.ReponseOk4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ReponseOk44
        '
        Me.ReponseOk44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk44.Enabled = False
        Me.ReponseOk44.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk44.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk44.Location = New System.Drawing.Point(391, 140)
        Me.ReponseOk44.Multiline = True
        Me.ReponseOk44.Name = "ReponseOk44"
        Me.ReponseOk44.ReadOnly = True
        Me.ReponseOk44.Size = New System.Drawing.Size(119, 26)
        Me.ReponseOk44.TabIndex = 0
        Me.ReponseOk44.Text = "0"
        '
        'Equal4
        '
        Me.Equal4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Equal4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Equal4.Enabled = False
        Me.Equal4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Equal4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Equal4.Location = New System.Drawing.Point(521, 148)
        Me.Equal4.Name = "Equal4"
        Me.Equal4.ReadOnly = True
        Me.Equal4.Size = New System.Drawing.Size(43, 23)
        Me.Equal4.TabIndex = 4
        Me.Equal4.Text = "="
        Me.Equal4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ReponseOk55
        '
        Me.ReponseOk55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk55.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk55.Enabled = False
        Me.ReponseOk55.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk55.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk55.Location = New System.Drawing.Point(584, 128)
        Me.ReponseOk55.Multiline = True
        Me.ReponseOk55.Name = "ReponseOk55"
        Me.ReponseOk55.ReadOnly = True
        Me.ReponseOk55.Size = New System.Drawing.Size(77, 26)
        Me.ReponseOk55.TabIndex = 0
        Me.ReponseOk55.Text = "0"
        '
        'ReponseOk5
        '
        Me.ReponseOk5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ReponseOk5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReponseOk5.Enabled = False
        Me.ReponseOk5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReponseOk5.ForeColor = System.Drawing.Color.Teal
        Me.ReponseOk5.Location = New System.Drawing.Point(550, 145)
        Me.ReponseOk5.Multiline = True
        Me.ReponseOk5.Name = "ReponseOk5"
        Me.ReponseOk5.ReadOnly = True
        Me.ReponseOk5.Size = New System.Drawing.Size(34, 26)
        Me.ReponseOk5.TabIndex = 0
        Me.ReponseOk5.Text = "0"
        Me.ReponseOk5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Masquer2
        '
        Me.Masquer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Masquer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Masquer2.Location = New System.Drawing.Point(12, 137)
        Me.Masquer2.Multiline = True
        Me.Masquer2.Name = "Masquer2"
        Me.Masquer2.Size = New System.Drawing.Size(711, 107)
        Me.Masquer2.TabIndex = 12
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(181, 88)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 11)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(153, 191)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(55, 11)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'C1Puissance
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(734, 461)
        Me.Controls.Add(Me.Masquer2)
        Me.Controls.Add(Me.masquer)
        Me.Controls.Add(Me.ReponseOk5)
        Me.Controls.Add(Me.ReponseOk55)
        Me.Controls.Add(Me.Equal4)
        Me.Controls.Add(Me.ReponseOk4)
        Me.Controls.Add(Me.ReponseOk44)
        Me.Controls.Add(Me.Equal3)
        Me.Controls.Add(Me.x2)
        Me.Controls.Add(Me.Puissance6)
        Me.Controls.Add(Me.NbreEntier6)
        Me.Controls.Add(Me.x1)
        Me.Controls.Add(Me.NbreEntier5)
        Me.Controls.Add(Me.Puissance5)
        Me.Controls.Add(Me.Reponse2)
        Me.Controls.Add(Me.ReponseOk3)
        Me.Controls.Add(Me.ReponseOk33)
        Me.Controls.Add(Me.Equal2)
        Me.Controls.Add(Me.ReponseOk22)
        Me.Controls.Add(Me.ReponseOk2)
        Me.Controls.Add(Me.choix)
        Me.Controls.Add(Me.ImageRater)
        Me.Controls.Add(Me.ImageTrouver)
        Me.Controls.Add(Me.TempsFini)
        Me.Controls.Add(Me.TexteTrouver)
        Me.Controls.Add(Me.TexteRater)
        Me.Controls.Add(Me.reduire)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Reponse)
        Me.Controls.Add(Me.BtnOperation)
        Me.Controls.Add(Me.BtnReponse)
        Me.Controls.Add(Me.Equal)
        Me.Controls.Add(Me.Tampon2)
        Me.Controls.Add(Me.Tampon1)
        Me.Controls.Add(Me.Tampon2Ok)
        Me.Controls.Add(Me.Tampon1Ok)
        Me.Controls.Add(Me.Chrono)
        Me.Controls.Add(Me.Puissance)
        Me.Controls.Add(Me.Puissance4)
        Me.Controls.Add(Me.Puissance2)
        Me.Controls.Add(Me.NbreEntier3)
        Me.Controls.Add(Me.ReponseOk)
        Me.Controls.Add(Me.NbreEntier4)
        Me.Controls.Add(Me.NbreEntier2)
        Me.Controls.Add(Me.NbreEntier)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Puissance3)
        Me.Controls.Add(Me.PictureBox2)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(750, 500)
        Me.MinimumSize = New System.Drawing.Size(750, 500)
        Me.Name = "C1Puissance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcul des puissances"
        CType(Me.ImageRater, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageTrouver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NbreEntier2 As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents reduire As System.Windows.Forms.Label
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents choix As System.Windows.Forms.ComboBox
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tampon1 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2 As System.Windows.Forms.TextBox
    Friend WithEvents Puissance2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Equal As System.Windows.Forms.TextBox
    Friend WithEvents NbreEntier As System.Windows.Forms.TextBox
    Friend WithEvents Puissance As System.Windows.Forms.TextBox
    Friend WithEvents NbreEntier3 As System.Windows.Forms.TextBox
    Friend WithEvents Puissance3 As System.Windows.Forms.TextBox
    Friend WithEvents NbreEntier4 As System.Windows.Forms.TextBox
    Friend WithEvents Puissance4 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk22 As System.Windows.Forms.TextBox
    Friend WithEvents Equal2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk3 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk33 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents NbreEntier5 As System.Windows.Forms.TextBox
    Friend WithEvents Puissance5 As System.Windows.Forms.TextBox
    Friend WithEvents x1 As System.Windows.Forms.TextBox
    Friend WithEvents NbreEntier6 As System.Windows.Forms.TextBox
    Friend WithEvents Puissance6 As System.Windows.Forms.TextBox
    Friend WithEvents x2 As System.Windows.Forms.TextBox
    Friend WithEvents Equal3 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk4 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk44 As System.Windows.Forms.TextBox
    Friend WithEvents Equal4 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk55 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk5 As System.Windows.Forms.TextBox
    Friend WithEvents Masquer2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
