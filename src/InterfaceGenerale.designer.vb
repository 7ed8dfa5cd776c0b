<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceGenerale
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceGenerale))
        Me.AproposDeNous = New System.Windows.Forms.Button()
        Me.BMatieres = New System.Windows.Forms.Button()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ProduitService = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Conserver = New System.Windows.Forms.Label()
        Me.Oui = New System.Windows.Forms.Button()
        Me.Non = New System.Windows.Forms.Button()
        Me.BtnEnglish = New System.Windows.Forms.Button()
        Me.BtnFrancais = New System.Windows.Forms.Button()
        Me.Accepter = New System.Windows.Forms.PictureBox()
        Me.LogoClearning = New System.Windows.Forms.PictureBox()
        Me.BtnSalutation = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.AproposClearning = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Accepter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoClearning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AproposDeNous
        '
        Me.AproposDeNous.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AproposDeNous.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AproposDeNous.ForeColor = System.Drawing.Color.White
        Me.AproposDeNous.Location = New System.Drawing.Point(7, 27)
        Me.AproposDeNous.Name = "AproposDeNous"
        Me.AproposDeNous.Size = New System.Drawing.Size(195, 34)
        Me.AproposDeNous.TabIndex = 17
        Me.AproposDeNous.Text = "A propos de C-Learning"
        Me.AproposDeNous.UseVisualStyleBackColor = False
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
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(223, 12)
        Me.AxWindowsMediaPlayer1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(399, 273)
        Me.AxWindowsMediaPlayer1.TabIndex = 37
        '
        'ProduitService
        '
        Me.ProduitService.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProduitService.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProduitService.ForeColor = System.Drawing.Color.White
        Me.ProduitService.Location = New System.Drawing.Point(7, 71)
        Me.ProduitService.Name = "ProduitService"
        Me.ProduitService.Size = New System.Drawing.Size(195, 34)
        Me.ProduitService.TabIndex = 44
        Me.ProduitService.Text = "Produits et Services"
        Me.ProduitService.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        Me.Timer1.Tag = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Tag = "C:\SYVEBEX\ter.txt"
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
        'LogoClearning
        '
        Me.LogoClearning.Image = CType(resources.GetObject("LogoClearning.Image"), System.Drawing.Image)
        Me.LogoClearning.Location = New System.Drawing.Point(222, 12)
        Me.LogoClearning.Name = "LogoClearning"
        Me.LogoClearning.Size = New System.Drawing.Size(402, 273)
        Me.LogoClearning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LogoClearning.TabIndex = 53
        Me.LogoClearning.TabStop = False
        '
        'BtnSalutation
        '
        Me.BtnSalutation.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSalutation.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSalutation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSalutation.Location = New System.Drawing.Point(10, 487)
        Me.BtnSalutation.Name = "BtnSalutation"
        Me.BtnSalutation.Size = New System.Drawing.Size(612, 37)
        Me.BtnSalutation.TabIndex = 63
        Me.BtnSalutation.Text = "Toute l'équipe de C-Learning éducation vous souhaite la bienvenue"
        Me.BtnSalutation.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Location = New System.Drawing.Point(7, 116)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(195, 37)
        Me.Button1.TabIndex = 63
        Me.Button1.Text = "Ressources"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 299)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(206, 156)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 66
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(214, 299)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(206, 156)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 66
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(422, 299)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(206, 156)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 66
        Me.PictureBox3.TabStop = False
        '
        'AproposClearning
        '
        Me.AproposClearning.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AproposClearning.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AproposClearning.ForeColor = System.Drawing.Color.White
        Me.AproposClearning.Location = New System.Drawing.Point(7, 160)
        Me.AproposClearning.Name = "AproposClearning"
        Me.AproposClearning.Size = New System.Drawing.Size(195, 34)
        Me.AproposClearning.TabIndex = 64
        Me.AproposClearning.Text = "A propos de C-Learning"
        Me.AproposClearning.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Blue
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(7, 204)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(195, 34)
        Me.Button2.TabIndex = 65
        Me.Button2.Text = "Journal des connexions"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'InterfaceGenerale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(634, 552)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.AproposClearning)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ProduitService)
        Me.Controls.Add(Me.AproposDeNous)
        Me.Controls.Add(Me.BtnSalutation)
        Me.Controls.Add(Me.Accepter)
        Me.Controls.Add(Me.BtnFrancais)
        Me.Controls.Add(Me.BtnEnglish)
        Me.Controls.Add(Me.LogoClearning)
        Me.Controls.Add(Me.Non)
        Me.Controls.Add(Me.Oui)
        Me.Controls.Add(Me.Conserver)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.BMatieres)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(650, 590)
        Me.MinimumSize = New System.Drawing.Size(650, 590)
        Me.Name = "InterfaceGenerale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Page d'accueil"
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Accepter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoClearning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AproposDeNous As System.Windows.Forms.Button
    Friend WithEvents BMatieres As System.Windows.Forms.Button
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents ProduitService As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Conserver As System.Windows.Forms.Label
    Friend WithEvents Non As System.Windows.Forms.Button
    Friend WithEvents Oui As System.Windows.Forms.Button
    Friend WithEvents LogoClearning As System.Windows.Forms.PictureBox
    Friend WithEvents BtnEnglish As System.Windows.Forms.Button
    Friend WithEvents BtnFrancais As System.Windows.Forms.Button
    Friend WithEvents Accepter As System.Windows.Forms.PictureBox
    Friend WithEvents BtnSalutation As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents AproposClearning As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

End Class
