<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceSecondaireSecondary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceSecondaireSecondary))
        Me.BtnSecondaire = New System.Windows.Forms.Button()
        Me.BtnSecondary = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnSecondaire
        '
        Me.BtnSecondaire.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSecondaire.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSecondaire.ForeColor = System.Drawing.Color.White
        Me.BtnSecondaire.Location = New System.Drawing.Point(59, 21)
        Me.BtnSecondaire.Name = "BtnSecondaire"
        Me.BtnSecondaire.Size = New System.Drawing.Size(235, 57)
        Me.BtnSecondaire.TabIndex = 0
        Me.BtnSecondaire.Text = "Secondaire"
        Me.BtnSecondaire.UseVisualStyleBackColor = False
        '
        'BtnSecondary
        '
        Me.BtnSecondary.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnSecondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSecondary.ForeColor = System.Drawing.Color.White
        Me.BtnSecondary.Location = New System.Drawing.Point(667, 21)
        Me.BtnSecondary.Name = "BtnSecondary"
        Me.BtnSecondary.Size = New System.Drawing.Size(235, 57)
        Me.BtnSecondary.TabIndex = 0
        Me.BtnSecondary.Text = "Secondary"
        Me.BtnSecondary.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(21, 105)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1005, 503)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'InterfaceSecondaireSecondary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1038, 620)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.BtnSecondary)
        Me.Controls.Add(Me.BtnSecondaire)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1054, 658)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1054, 658)
        Me.Name = "InterfaceSecondaireSecondary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface Secondaire et Secondary"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnSecondaire As System.Windows.Forms.Button
    Friend WithEvents BtnSecondary As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
