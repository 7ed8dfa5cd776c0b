<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MFSyllabeM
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ba = New System.Windows.Forms.Label()
        Me.ba2 = New System.Windows.Forms.Label()
        Me.ba1 = New System.Windows.Forms.Label()
        Me.be = New System.Windows.Forms.Label()
        Me.be1 = New System.Windows.Forms.Label()
        Me.be2 = New System.Windows.Forms.Label()
        Me.bi = New System.Windows.Forms.Label()
        Me.bi2 = New System.Windows.Forms.Label()
        Me.bi1 = New System.Windows.Forms.Label()
        Me.bo = New System.Windows.Forms.Label()
        Me.bo2 = New System.Windows.Forms.Label()
        Me.bo1 = New System.Windows.Forms.Label()
        Me.bu1 = New System.Windows.Forms.Label()
        Me.bu = New System.Windows.Forms.Label()
        Me.bu2 = New System.Windows.Forms.Label()
        Me.by = New System.Windows.Forms.Label()
        Me.by1 = New System.Windows.Forms.Label()
        Me.by2 = New System.Windows.Forms.Label()
        Me.BtnAfficher = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'ba
        '
        Me.ba.AutoSize = True
        Me.ba.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ba.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ba.Location = New System.Drawing.Point(12, 3)
        Me.ba.Name = "ba"
        Me.ba.Size = New System.Drawing.Size(477, 75)
        Me.ba.TabIndex = 26
        Me.ba.Text = "ma     ma     ma"
        '
        'ba2
        '
        Me.ba2.AutoSize = True
        Me.ba2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ba2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ba2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ba2.Location = New System.Drawing.Point(654, 3)
        Me.ba2.Name = "ba2"
        Me.ba2.Size = New System.Drawing.Size(166, 75)
        Me.ba2.TabIndex = 26
        Me.ba2.Text = "man"
        Me.ba2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ba1
        '
        Me.ba1.AutoSize = True
        Me.ba1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ba1.ForeColor = System.Drawing.Color.Magenta
        Me.ba1.Location = New System.Drawing.Point(540, 3)
        Me.ba1.Name = "ba1"
        Me.ba1.Size = New System.Drawing.Size(127, 75)
        Me.ba1.TabIndex = 26
        Me.ba1.Text = "ma"
        '
        'be
        '
        Me.be.AutoSize = True
        Me.be.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.be.ForeColor = System.Drawing.Color.Teal
        Me.be.Location = New System.Drawing.Point(12, 85)
        Me.be.Name = "be"
        Me.be.Size = New System.Drawing.Size(477, 75)
        Me.be.TabIndex = 26
        Me.be.Text = "me     me     me"
        '
        'be1
        '
        Me.be1.AutoSize = True
        Me.be1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.be1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.be1.Location = New System.Drawing.Point(540, 78)
        Me.be1.Name = "be1"
        Me.be1.Size = New System.Drawing.Size(125, 75)
        Me.be1.TabIndex = 26
        Me.be1.Text = "cal"
        '
        'be2
        '
        Me.be2.AutoSize = True
        Me.be2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.be2.ForeColor = System.Drawing.Color.Magenta
        Me.be2.Location = New System.Drawing.Point(644, 78)
        Me.be2.Name = "be2"
        Me.be2.Size = New System.Drawing.Size(127, 75)
        Me.be2.TabIndex = 26
        Me.be2.Text = "me"
        '
        'bi
        '
        Me.bi.AutoSize = True
        Me.bi.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bi.ForeColor = System.Drawing.Color.Blue
        Me.bi.Location = New System.Drawing.Point(12, 173)
        Me.bi.Name = "bi"
        Me.bi.Size = New System.Drawing.Size(462, 75)
        Me.bi.TabIndex = 26
        Me.bi.Text = "mi      mi       mi"
        '
        'bi2
        '
        Me.bi2.AutoSize = True
        Me.bi2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bi2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bi2.Location = New System.Drawing.Point(632, 173)
        Me.bi2.Name = "bi2"
        Me.bi2.Size = New System.Drawing.Size(89, 75)
        Me.bi2.TabIndex = 26
        Me.bi2.Text = "di"
        '
        'bi1
        '
        Me.bi1.AutoSize = True
        Me.bi1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bi1.ForeColor = System.Drawing.Color.Magenta
        Me.bi1.Location = New System.Drawing.Point(540, 173)
        Me.bi1.Name = "bi1"
        Me.bi1.Size = New System.Drawing.Size(106, 75)
        Me.bi1.TabIndex = 26
        Me.bi1.Text = "mi"
        '
        'bo
        '
        Me.bo.AutoSize = True
        Me.bo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bo.ForeColor = System.Drawing.Color.Purple
        Me.bo.Location = New System.Drawing.Point(12, 257)
        Me.bo.Name = "bo"
        Me.bo.Size = New System.Drawing.Size(480, 75)
        Me.bo.TabIndex = 26
        Me.bo.Text = "mo     mo     mo"
        '
        'bo2
        '
        Me.bo2.AutoSize = True
        Me.bo2.BackColor = System.Drawing.Color.Transparent
        Me.bo2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bo2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bo2.Location = New System.Drawing.Point(648, 257)
        Me.bo2.Name = "bo2"
        Me.bo2.Size = New System.Drawing.Size(94, 75)
        Me.bo2.TabIndex = 26
        Me.bo2.Text = "to"
        '
        'bo1
        '
        Me.bo1.AutoSize = True
        Me.bo1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bo1.ForeColor = System.Drawing.Color.Magenta
        Me.bo1.Location = New System.Drawing.Point(540, 257)
        Me.bo1.Name = "bo1"
        Me.bo1.Size = New System.Drawing.Size(128, 75)
        Me.bo1.TabIndex = 26
        Me.bo1.Text = "mo"
        '
        'bu1
        '
        Me.bu1.AutoSize = True
        Me.bu1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu1.ForeColor = System.Drawing.Color.Magenta
        Me.bu1.Location = New System.Drawing.Point(540, 344)
        Me.bu1.Name = "bu1"
        Me.bu1.Size = New System.Drawing.Size(128, 75)
        Me.bu1.TabIndex = 26
        Me.bu1.Text = "mu"
        '
        'bu
        '
        Me.bu.AutoSize = True
        Me.bu.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bu.Location = New System.Drawing.Point(12, 344)
        Me.bu.Name = "bu"
        Me.bu.Size = New System.Drawing.Size(464, 75)
        Me.bu.TabIndex = 26
        Me.bu.Text = "mu    mu     mu"
        '
        'bu2
        '
        Me.bu2.AutoSize = True
        Me.bu2.BackColor = System.Drawing.Color.Transparent
        Me.bu2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bu2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bu2.Location = New System.Drawing.Point(645, 344)
        Me.bu2.Name = "bu2"
        Me.bu2.Size = New System.Drawing.Size(143, 75)
        Me.bu2.TabIndex = 26
        Me.bu2.Text = "sée"
        '
        'by
        '
        Me.by.AutoSize = True
        Me.by.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.by.ForeColor = System.Drawing.Color.Red
        Me.by.Location = New System.Drawing.Point(12, 427)
        Me.by.Name = "by"
        Me.by.Size = New System.Drawing.Size(468, 75)
        Me.by.TabIndex = 26
        Me.by.Text = "my     my     my"
        '
        'by1
        '
        Me.by1.AutoSize = True
        Me.by1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.by1.ForeColor = System.Drawing.Color.Magenta
        Me.by1.Location = New System.Drawing.Point(540, 427)
        Me.by1.Name = "by1"
        Me.by1.Size = New System.Drawing.Size(124, 75)
        Me.by1.TabIndex = 26
        Me.by1.Text = "my"
        '
        'by2
        '
        Me.by2.AutoSize = True
        Me.by2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.by2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.by2.Location = New System.Drawing.Point(643, 427)
        Me.by2.Name = "by2"
        Me.by2.Size = New System.Drawing.Size(132, 75)
        Me.by2.TabIndex = 26
        Me.by2.Text = "the"
        '
        'BtnAfficher
        '
        Me.BtnAfficher.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAfficher.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAfficher.ForeColor = System.Drawing.Color.White
        Me.BtnAfficher.Location = New System.Drawing.Point(266, 521)
        Me.BtnAfficher.Name = "BtnAfficher"
        Me.BtnAfficher.Size = New System.Drawing.Size(175, 33)
        Me.BtnAfficher.TabIndex = 27
        Me.BtnAfficher.Text = "Tout afficher"
        Me.BtnAfficher.UseVisualStyleBackColor = False
        '
        'MFSyllabeM
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(824, 561)
        Me.Controls.Add(Me.BtnAfficher)
        Me.Controls.Add(Me.by2)
        Me.Controls.Add(Me.be2)
        Me.Controls.Add(Me.bi1)
        Me.Controls.Add(Me.ba1)
        Me.Controls.Add(Me.by1)
        Me.Controls.Add(Me.be1)
        Me.Controls.Add(Me.bi2)
        Me.Controls.Add(Me.bu2)
        Me.Controls.Add(Me.bo2)
        Me.Controls.Add(Me.ba2)
        Me.Controls.Add(Me.be)
        Me.Controls.Add(Me.bi)
        Me.Controls.Add(Me.by)
        Me.Controls.Add(Me.bu)
        Me.Controls.Add(Me.bo)
        Me.Controls.Add(Me.bu1)
        Me.Controls.Add(Me.ba)
        Me.Controls.Add(Me.bo1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(840, 600)
        Me.MinimumSize = New System.Drawing.Size(840, 600)
        Me.Name = "MFSyllabeM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Les syllabes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ba As System.Windows.Forms.Label
    Friend WithEvents ba2 As System.Windows.Forms.Label
    Friend WithEvents ba1 As System.Windows.Forms.Label
    Friend WithEvents be As System.Windows.Forms.Label
    Friend WithEvents be1 As System.Windows.Forms.Label
    Friend WithEvents be2 As System.Windows.Forms.Label
    Friend WithEvents bi As System.Windows.Forms.Label
    Friend WithEvents bi2 As System.Windows.Forms.Label
    Friend WithEvents bi1 As System.Windows.Forms.Label
    Friend WithEvents bo As System.Windows.Forms.Label
    Friend WithEvents bo2 As System.Windows.Forms.Label
    Friend WithEvents bo1 As System.Windows.Forms.Label
    Friend WithEvents bu1 As System.Windows.Forms.Label
    Friend WithEvents bu As System.Windows.Forms.Label
    Friend WithEvents bu2 As System.Windows.Forms.Label
    Friend WithEvents by As System.Windows.Forms.Label
    Friend WithEvents by1 As System.Windows.Forms.Label
    Friend WithEvents by2 As System.Windows.Forms.Label
    Friend WithEvents BtnAfficher As System.Windows.Forms.Button
End Class
