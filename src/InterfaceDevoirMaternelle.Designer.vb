<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceDevoirMaternelle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceDevoirMaternelle))
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.BtnSynonyme = New System.Windows.Forms.Button()
        Me.BtnHomonyme = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnMasculinFeminin = New System.Windows.Forms.Button()
        Me.BtnSoustractionMaternelle = New System.Windows.Forms.Button()
        Me.BtnAdditionMaternelle = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.BtnControleDevoir = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Teal
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(194, 129)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(168, 33)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "Les objets"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Teal
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(194, 90)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(168, 33)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "Les objets"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'BtnSynonyme
        '
        Me.BtnSynonyme.BackColor = System.Drawing.Color.Teal
        Me.BtnSynonyme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSynonyme.ForeColor = System.Drawing.Color.White
        Me.BtnSynonyme.Location = New System.Drawing.Point(194, 51)
        Me.BtnSynonyme.Name = "BtnSynonyme"
        Me.BtnSynonyme.Size = New System.Drawing.Size(168, 33)
        Me.BtnSynonyme.TabIndex = 25
        Me.BtnSynonyme.Text = "Les animaux"
        Me.BtnSynonyme.UseVisualStyleBackColor = False
        '
        'BtnHomonyme
        '
        Me.BtnHomonyme.BackColor = System.Drawing.Color.Teal
        Me.BtnHomonyme.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHomonyme.ForeColor = System.Drawing.Color.White
        Me.BtnHomonyme.Location = New System.Drawing.Point(194, 12)
        Me.BtnHomonyme.Name = "BtnHomonyme"
        Me.BtnHomonyme.Size = New System.Drawing.Size(168, 33)
        Me.BtnHomonyme.TabIndex = 24
        Me.BtnHomonyme.Text = "Les couleurs"
        Me.BtnHomonyme.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(12, 129)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(168, 33)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Les figures"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'BtnMasculinFeminin
        '
        Me.BtnMasculinFeminin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnMasculinFeminin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMasculinFeminin.ForeColor = System.Drawing.Color.White
        Me.BtnMasculinFeminin.Location = New System.Drawing.Point(12, 90)
        Me.BtnMasculinFeminin.Name = "BtnMasculinFeminin"
        Me.BtnMasculinFeminin.Size = New System.Drawing.Size(168, 33)
        Me.BtnMasculinFeminin.TabIndex = 18
        Me.BtnMasculinFeminin.Text = "Compter"
        Me.BtnMasculinFeminin.UseVisualStyleBackColor = False
        '
        'BtnSoustractionMaternelle
        '
        Me.BtnSoustractionMaternelle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSoustractionMaternelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSoustractionMaternelle.ForeColor = System.Drawing.Color.White
        Me.BtnSoustractionMaternelle.Location = New System.Drawing.Point(12, 51)
        Me.BtnSoustractionMaternelle.Name = "BtnSoustractionMaternelle"
        Me.BtnSoustractionMaternelle.Size = New System.Drawing.Size(168, 33)
        Me.BtnSoustractionMaternelle.TabIndex = 21
        Me.BtnSoustractionMaternelle.Text = "Soustraction"
        Me.BtnSoustractionMaternelle.UseVisualStyleBackColor = False
        '
        'BtnAdditionMaternelle
        '
        Me.BtnAdditionMaternelle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAdditionMaternelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdditionMaternelle.ForeColor = System.Drawing.Color.White
        Me.BtnAdditionMaternelle.Location = New System.Drawing.Point(12, 12)
        Me.BtnAdditionMaternelle.Name = "BtnAdditionMaternelle"
        Me.BtnAdditionMaternelle.Size = New System.Drawing.Size(168, 33)
        Me.BtnAdditionMaternelle.TabIndex = 20
        Me.BtnAdditionMaternelle.Text = "Addition"
        Me.BtnAdditionMaternelle.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(374, 12)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(168, 33)
        Me.Button4.TabIndex = 24
        Me.Button4.Text = "L'alphabet"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(374, 51)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(168, 33)
        Me.Button5.TabIndex = 25
        Me.Button5.Text = "Les voyelles"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(374, 90)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(168, 33)
        Me.Button6.TabIndex = 22
        Me.Button6.Text = "Les consonnes"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(374, 129)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(168, 33)
        Me.Button7.TabIndex = 23
        Me.Button7.Text = "Les mots"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'BtnControleDevoir
        '
        Me.BtnControleDevoir.BackColor = System.Drawing.Color.Olive
        Me.BtnControleDevoir.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnControleDevoir.ForeColor = System.Drawing.Color.White
        Me.BtnControleDevoir.Location = New System.Drawing.Point(12, 168)
        Me.BtnControleDevoir.Name = "BtnControleDevoir"
        Me.BtnControleDevoir.Size = New System.Drawing.Size(530, 40)
        Me.BtnControleDevoir.TabIndex = 64
        Me.BtnControleDevoir.Text = "Contrôle des devoirs"
        Me.BtnControleDevoir.UseVisualStyleBackColor = False
        '
        'InterfaceDevoirMaternelle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(559, 211)
        Me.Controls.Add(Me.BtnControleDevoir)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.BtnSynonyme)
        Me.Controls.Add(Me.BtnHomonyme)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnMasculinFeminin)
        Me.Controls.Add(Me.BtnSoustractionMaternelle)
        Me.Controls.Add(Me.BtnAdditionMaternelle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(575, 250)
        Me.MinimumSize = New System.Drawing.Size(575, 250)
        Me.Name = "InterfaceDevoirMaternelle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface devoir Maternelle"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents BtnSynonyme As System.Windows.Forms.Button
    Friend WithEvents BtnHomonyme As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BtnMasculinFeminin As System.Windows.Forms.Button
    Friend WithEvents BtnSoustractionMaternelle As System.Windows.Forms.Button
    Friend WithEvents BtnAdditionMaternelle As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents BtnControleDevoir As System.Windows.Forms.Button
End Class
