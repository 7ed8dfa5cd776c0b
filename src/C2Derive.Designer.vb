<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C2Derive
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C2Derive))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.reponse = New System.Windows.Forms.TextBox()
        Me.TamponOk = New System.Windows.Forms.TextBox()
        Me.Chrono = New System.Windows.Forms.TextBox()
        Me.reponseOk = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.appreciation = New System.Windows.Forms.Label()
        Me.S2 = New System.Windows.Forms.TextBox()
        Me.Polynome = New System.Windows.Forms.TextBox()
        Me.BtnOperation1 = New System.Windows.Forms.Button()
        Me.BtnReponse1 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Tampon2Ok = New System.Windows.Forms.TextBox()
        Me.Tampon1Ok = New System.Windows.Forms.TextBox()
        Me.Reponse2 = New System.Windows.Forms.TextBox()
        Me.Reponse1 = New System.Windows.Forms.TextBox()
        Me.chronometre = New System.Windows.Forms.TextBox()
        Me.appreciation2 = New System.Windows.Forms.Label()
        Me.Reponse2Ok = New System.Windows.Forms.TextBox()
        Me.Denominateur2 = New System.Windows.Forms.TextBox()
        Me.Denominateur = New System.Windows.Forms.TextBox()
        Me.Reponse1Ok = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.numerateur2 = New System.Windows.Forms.TextBox()
        Me.numerateur = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.BtnOperation2 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtnReponse2 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(3, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(763, 427)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.reponse)
        Me.TabPage1.Controls.Add(Me.TamponOk)
        Me.TabPage1.Controls.Add(Me.Chrono)
        Me.TabPage1.Controls.Add(Me.reponseOk)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.appreciation)
        Me.TabPage1.Controls.Add(Me.S2)
        Me.TabPage1.Controls.Add(Me.Polynome)
        Me.TabPage1.Controls.Add(Me.BtnOperation1)
        Me.TabPage1.Controls.Add(Me.BtnReponse1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(755, 401)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dérivée des polynômes"
        '
        'reponse
        '
        Me.reponse.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.reponse.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reponse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.reponse.Location = New System.Drawing.Point(261, 71)
        Me.reponse.Multiline = True
        Me.reponse.Name = "reponse"
        Me.reponse.Size = New System.Drawing.Size(183, 29)
        Me.reponse.TabIndex = 25
        Me.reponse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TamponOk
        '
        Me.TamponOk.BackColor = System.Drawing.Color.White
        Me.TamponOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TamponOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TamponOk.ForeColor = System.Drawing.Color.Teal
        Me.TamponOk.Location = New System.Drawing.Point(141, 224)
        Me.TamponOk.Multiline = True
        Me.TamponOk.Name = "TamponOk"
        Me.TamponOk.Size = New System.Drawing.Size(183, 23)
        Me.TamponOk.TabIndex = 24
        Me.TamponOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TamponOk.Visible = False
        '
        'Chrono
        '
        Me.Chrono.BackColor = System.Drawing.Color.White
        Me.Chrono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Chrono.Enabled = False
        Me.Chrono.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chrono.ForeColor = System.Drawing.Color.Teal
        Me.Chrono.Location = New System.Drawing.Point(194, 172)
        Me.Chrono.Multiline = True
        Me.Chrono.Name = "Chrono"
        Me.Chrono.Size = New System.Drawing.Size(89, 23)
        Me.Chrono.TabIndex = 23
        Me.Chrono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'reponseOk
        '
        Me.reponseOk.BackColor = System.Drawing.Color.White
        Me.reponseOk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.reponseOk.Enabled = False
        Me.reponseOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reponseOk.ForeColor = System.Drawing.Color.Teal
        Me.reponseOk.Location = New System.Drawing.Point(261, 102)
        Me.reponseOk.Multiline = True
        Me.reponseOk.Name = "reponseOk"
        Me.reponseOk.Size = New System.Drawing.Size(183, 29)
        Me.reponseOk.TabIndex = 23
        Me.reponseOk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Teal
        Me.TextBox2.Location = New System.Drawing.Point(40, 105)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(215, 24)
        Me.TextBox2.TabIndex = 22
        Me.TextBox2.Text = "Bonne réponse"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'appreciation
        '
        Me.appreciation.AutoSize = True
        Me.appreciation.BackColor = System.Drawing.Color.White
        Me.appreciation.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation.Location = New System.Drawing.Point(467, 71)
        Me.appreciation.Name = "appreciation"
        Me.appreciation.Size = New System.Drawing.Size(27, 29)
        Me.appreciation.TabIndex = 21
        Me.appreciation.Text = "√"
        '
        'S2
        '
        Me.S2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.S2.Enabled = False
        Me.S2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S2.ForeColor = System.Drawing.Color.Teal
        Me.S2.Location = New System.Drawing.Point(40, 76)
        Me.S2.Multiline = True
        Me.S2.Name = "S2"
        Me.S2.ReadOnly = True
        Me.S2.Size = New System.Drawing.Size(215, 24)
        Me.S2.TabIndex = 19
        Me.S2.Text = "Quelle est ta réponse"
        '
        'Polynome
        '
        Me.Polynome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Polynome.Enabled = False
        Me.Polynome.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Polynome.ForeColor = System.Drawing.Color.Teal
        Me.Polynome.Location = New System.Drawing.Point(31, 19)
        Me.Polynome.Multiline = True
        Me.Polynome.Name = "Polynome"
        Me.Polynome.ReadOnly = True
        Me.Polynome.Size = New System.Drawing.Size(413, 33)
        Me.Polynome.TabIndex = 18
        Me.Polynome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnOperation1
        '
        Me.BtnOperation1.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation1.ForeColor = System.Drawing.Color.White
        Me.BtnOperation1.Location = New System.Drawing.Point(331, 162)
        Me.BtnOperation1.Name = "BtnOperation1"
        Me.BtnOperation1.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation1.TabIndex = 8
        Me.BtnOperation1.Text = "Opération"
        Me.BtnOperation1.UseVisualStyleBackColor = False
        '
        'BtnReponse1
        '
        Me.BtnReponse1.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse1.ForeColor = System.Drawing.Color.White
        Me.BtnReponse1.Location = New System.Drawing.Point(40, 162)
        Me.BtnReponse1.Name = "BtnReponse1"
        Me.BtnReponse1.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse1.TabIndex = 7
        Me.BtnReponse1.Text = "Réponse"
        Me.BtnReponse1.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Tampon2Ok)
        Me.TabPage2.Controls.Add(Me.Tampon1Ok)
        Me.TabPage2.Controls.Add(Me.Reponse2)
        Me.TabPage2.Controls.Add(Me.Reponse1)
        Me.TabPage2.Controls.Add(Me.chronometre)
        Me.TabPage2.Controls.Add(Me.appreciation2)
        Me.TabPage2.Controls.Add(Me.Reponse2Ok)
        Me.TabPage2.Controls.Add(Me.Denominateur2)
        Me.TabPage2.Controls.Add(Me.Denominateur)
        Me.TabPage2.Controls.Add(Me.Reponse1Ok)
        Me.TabPage2.Controls.Add(Me.TextBox14)
        Me.TabPage2.Controls.Add(Me.numerateur2)
        Me.TabPage2.Controls.Add(Me.numerateur)
        Me.TabPage2.Controls.Add(Me.TextBox18)
        Me.TabPage2.Controls.Add(Me.TextBox8)
        Me.TabPage2.Controls.Add(Me.PictureBox3)
        Me.TabPage2.Controls.Add(Me.BtnOperation2)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.BtnReponse2)
        Me.TabPage2.Controls.Add(Me.PictureBox4)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(755, 401)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dérivée des fonctions rationnelles"
        '
        'Tampon2Ok
        '
        Me.Tampon2Ok.BackColor = System.Drawing.Color.White
        Me.Tampon2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon2Ok.Location = New System.Drawing.Point(241, 326)
        Me.Tampon2Ok.Multiline = True
        Me.Tampon2Ok.Name = "Tampon2Ok"
        Me.Tampon2Ok.Size = New System.Drawing.Size(183, 23)
        Me.Tampon2Ok.TabIndex = 38
        Me.Tampon2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon2Ok.Visible = False
        '
        'Tampon1Ok
        '
        Me.Tampon1Ok.BackColor = System.Drawing.Color.White
        Me.Tampon1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tampon1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tampon1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Tampon1Ok.Location = New System.Drawing.Point(33, 326)
        Me.Tampon1Ok.Multiline = True
        Me.Tampon1Ok.Name = "Tampon1Ok"
        Me.Tampon1Ok.Size = New System.Drawing.Size(183, 23)
        Me.Tampon1Ok.TabIndex = 37
        Me.Tampon1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tampon1Ok.Visible = False
        '
        'Reponse2
        '
        Me.Reponse2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse2.Location = New System.Drawing.Point(433, 48)
        Me.Reponse2.Multiline = True
        Me.Reponse2.Name = "Reponse2"
        Me.Reponse2.Size = New System.Drawing.Size(260, 24)
        Me.Reponse2.TabIndex = 35
        Me.Reponse2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse1
        '
        Me.Reponse1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Reponse1.Location = New System.Drawing.Point(433, 15)
        Me.Reponse1.Multiline = True
        Me.Reponse1.Name = "Reponse1"
        Me.Reponse1.Size = New System.Drawing.Size(260, 24)
        Me.Reponse1.TabIndex = 35
        Me.Reponse1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chronometre
        '
        Me.chronometre.BackColor = System.Drawing.Color.White
        Me.chronometre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.chronometre.Enabled = False
        Me.chronometre.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chronometre.ForeColor = System.Drawing.Color.Teal
        Me.chronometre.Location = New System.Drawing.Point(212, 269)
        Me.chronometre.Multiline = True
        Me.chronometre.Name = "chronometre"
        Me.chronometre.Size = New System.Drawing.Size(89, 23)
        Me.chronometre.TabIndex = 32
        Me.chronometre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'appreciation2
        '
        Me.appreciation2.AutoSize = True
        Me.appreciation2.BackColor = System.Drawing.Color.White
        Me.appreciation2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appreciation2.Location = New System.Drawing.Point(710, 27)
        Me.appreciation2.Name = "appreciation2"
        Me.appreciation2.Size = New System.Drawing.Size(27, 29)
        Me.appreciation2.TabIndex = 30
        Me.appreciation2.Text = "√"
        '
        'Reponse2Ok
        '
        Me.Reponse2Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse2Ok.Enabled = False
        Me.Reponse2Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse2Ok.ForeColor = System.Drawing.Color.Teal
        Me.Reponse2Ok.Location = New System.Drawing.Point(109, 201)
        Me.Reponse2Ok.Multiline = True
        Me.Reponse2Ok.Name = "Reponse2Ok"
        Me.Reponse2Ok.ReadOnly = True
        Me.Reponse2Ok.Size = New System.Drawing.Size(337, 33)
        Me.Reponse2Ok.TabIndex = 28
        Me.Reponse2Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Denominateur2
        '
        Me.Denominateur2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Denominateur2.Enabled = False
        Me.Denominateur2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Denominateur2.ForeColor = System.Drawing.Color.Teal
        Me.Denominateur2.Location = New System.Drawing.Point(113, 129)
        Me.Denominateur2.Multiline = True
        Me.Denominateur2.Name = "Denominateur2"
        Me.Denominateur2.ReadOnly = True
        Me.Denominateur2.Size = New System.Drawing.Size(580, 33)
        Me.Denominateur2.TabIndex = 28
        Me.Denominateur2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Denominateur
        '
        Me.Denominateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Denominateur.Enabled = False
        Me.Denominateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Denominateur.ForeColor = System.Drawing.Color.Teal
        Me.Denominateur.Location = New System.Drawing.Point(113, 47)
        Me.Denominateur.Multiline = True
        Me.Denominateur.Name = "Denominateur"
        Me.Denominateur.ReadOnly = True
        Me.Denominateur.Size = New System.Drawing.Size(170, 33)
        Me.Denominateur.TabIndex = 28
        Me.Denominateur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Reponse1Ok
        '
        Me.Reponse1Ok.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Reponse1Ok.Enabled = False
        Me.Reponse1Ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reponse1Ok.ForeColor = System.Drawing.Color.Teal
        Me.Reponse1Ok.Location = New System.Drawing.Point(109, 168)
        Me.Reponse1Ok.Multiline = True
        Me.Reponse1Ok.Name = "Reponse1Ok"
        Me.Reponse1Ok.ReadOnly = True
        Me.Reponse1Ok.Size = New System.Drawing.Size(341, 25)
        Me.Reponse1Ok.TabIndex = 28
        Me.Reponse1Ok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox14
        '
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Enabled = False
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.Color.Teal
        Me.TextBox14.Location = New System.Drawing.Point(33, 184)
        Me.TextBox14.Multiline = True
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(70, 33)
        Me.TextBox14.TabIndex = 28
        Me.TextBox14.Text = "f'(x) = "
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numerateur2
        '
        Me.numerateur2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numerateur2.Enabled = False
        Me.numerateur2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numerateur2.ForeColor = System.Drawing.Color.Teal
        Me.numerateur2.Location = New System.Drawing.Point(113, 96)
        Me.numerateur2.Multiline = True
        Me.numerateur2.Name = "numerateur2"
        Me.numerateur2.ReadOnly = True
        Me.numerateur2.Size = New System.Drawing.Size(580, 25)
        Me.numerateur2.TabIndex = 28
        Me.numerateur2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numerateur
        '
        Me.numerateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.numerateur.Enabled = False
        Me.numerateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numerateur.ForeColor = System.Drawing.Color.Teal
        Me.numerateur.Location = New System.Drawing.Point(113, 14)
        Me.numerateur.Multiline = True
        Me.numerateur.Name = "numerateur"
        Me.numerateur.ReadOnly = True
        Me.numerateur.Size = New System.Drawing.Size(174, 25)
        Me.numerateur.TabIndex = 28
        Me.numerateur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox18
        '
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Enabled = False
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.ForeColor = System.Drawing.Color.Teal
        Me.TextBox18.Location = New System.Drawing.Point(354, 30)
        Me.TextBox18.Multiline = True
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(70, 33)
        Me.TextBox18.TabIndex = 28
        Me.TextBox18.Text = "f'(x) = "
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Enabled = False
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Teal
        Me.TextBox8.Location = New System.Drawing.Point(37, 30)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(70, 33)
        Me.TextBox8.TabIndex = 28
        Me.TextBox8.Text = "f(x) = "
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(109, 187)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(341, 19)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 36
        Me.PictureBox3.TabStop = False
        '
        'BtnOperation2
        '
        Me.BtnOperation2.BackColor = System.Drawing.Color.Fuchsia
        Me.BtnOperation2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOperation2.ForeColor = System.Drawing.Color.White
        Me.BtnOperation2.Location = New System.Drawing.Point(321, 265)
        Me.BtnOperation2.Name = "BtnOperation2"
        Me.BtnOperation2.Size = New System.Drawing.Size(113, 33)
        Me.BtnOperation2.TabIndex = 27
        Me.BtnOperation2.Text = "Suivant"
        Me.BtnOperation2.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(146, 115)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(505, 19)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 36
        Me.PictureBox2.TabStop = False
        '
        'BtnReponse2
        '
        Me.BtnReponse2.BackColor = System.Drawing.Color.Teal
        Me.BtnReponse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReponse2.ForeColor = System.Drawing.Color.White
        Me.BtnReponse2.Location = New System.Drawing.Point(81, 265)
        Me.BtnReponse2.Name = "BtnReponse2"
        Me.BtnReponse2.Size = New System.Drawing.Size(113, 33)
        Me.BtnReponse2.TabIndex = 26
        Me.BtnReponse2.Text = "Réponse"
        Me.BtnReponse2.UseVisualStyleBackColor = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(433, 33)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(260, 19)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 36
        Me.PictureBox4.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(113, 33)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(170, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'C2Derive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 451)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Derive"
        Me.Text = "Calcul de Dérivée"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents BtnOperation1 As System.Windows.Forms.Button
    Friend WithEvents BtnReponse1 As System.Windows.Forms.Button
    Friend WithEvents S2 As System.Windows.Forms.TextBox
    Friend WithEvents Polynome As System.Windows.Forms.TextBox
    Friend WithEvents appreciation As System.Windows.Forms.Label
    Friend WithEvents reponseOk As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents reponse As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents chronometre As System.Windows.Forms.TextBox
    Friend WithEvents appreciation2 As System.Windows.Forms.Label
    Friend WithEvents Denominateur As System.Windows.Forms.TextBox
    Friend WithEvents numerateur As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents BtnOperation2 As System.Windows.Forms.Button
    Friend WithEvents BtnReponse2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Denominateur2 As System.Windows.Forms.TextBox
    Friend WithEvents numerateur2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse1 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
    Friend WithEvents Reponse1Ok As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TamponOk As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
End Class
