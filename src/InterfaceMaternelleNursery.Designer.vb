<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceMaternelleNursery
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceMaternelleNursery))
        Me.BtnMaternelle = New System.Windows.Forms.Button()
        Me.BtnNursery = New System.Windows.Forms.Button()
        Me.Policier = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Policier2 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Ambulance = New System.Windows.Forms.PictureBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Policier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Policier2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ambulance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnMaternelle
        '
        Me.BtnMaternelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnMaternelle.Location = New System.Drawing.Point(133, 21)
        Me.BtnMaternelle.Name = "BtnMaternelle"
        Me.BtnMaternelle.Size = New System.Drawing.Size(235, 57)
        Me.BtnMaternelle.TabIndex = 0
        Me.BtnMaternelle.Text = "Maternelle"
        Me.BtnMaternelle.UseVisualStyleBackColor = True
        '
        'BtnNursery
        '
        Me.BtnNursery.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnNursery.Location = New System.Drawing.Point(845, 21)
        Me.BtnNursery.Name = "BtnNursery"
        Me.BtnNursery.Size = New System.Drawing.Size(235, 57)
        Me.BtnNursery.TabIndex = 0
        Me.BtnNursery.Text = "Nursery"
        Me.BtnNursery.UseVisualStyleBackColor = True
        '
        'Policier
        '
        Me.Policier.Image = CType(resources.GetObject("Policier.Image"), System.Drawing.Image)
        Me.Policier.Location = New System.Drawing.Point(12, 491)
        Me.Policier.Name = "Policier"
        Me.Policier.Size = New System.Drawing.Size(205, 147)
        Me.Policier.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Policier.TabIndex = 1
        Me.Policier.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'Policier2
        '
        Me.Policier2.Image = CType(resources.GetObject("Policier2.Image"), System.Drawing.Image)
        Me.Policier2.Location = New System.Drawing.Point(995, 139)
        Me.Policier2.Name = "Policier2"
        Me.Policier2.Size = New System.Drawing.Size(203, 141)
        Me.Policier2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Policier2.TabIndex = 2
        Me.Policier2.TabStop = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 50
        '
        'Ambulance
        '
        Me.Ambulance.Image = CType(resources.GetObject("Ambulance.Image"), System.Drawing.Image)
        Me.Ambulance.Location = New System.Drawing.Point(995, 316)
        Me.Ambulance.Name = "Ambulance"
        Me.Ambulance.Size = New System.Drawing.Size(203, 146)
        Me.Ambulance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ambulance.TabIndex = 3
        Me.Ambulance.TabStop = False
        '
        'InterfaceMaternelleNursery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1238, 650)
        Me.Controls.Add(Me.Ambulance)
        Me.Controls.Add(Me.Policier2)
        Me.Controls.Add(Me.Policier)
        Me.Controls.Add(Me.BtnNursery)
        Me.Controls.Add(Me.BtnMaternelle)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1254, 688)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1254, 688)
        Me.Name = "InterfaceMaternelleNursery"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface Maternelle et Nursery"
        CType(Me.Policier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Policier2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ambulance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnMaternelle As System.Windows.Forms.Button
    Friend WithEvents BtnNursery As System.Windows.Forms.Button
    Friend WithEvents Policier As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Policier2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Ambulance As System.Windows.Forms.PictureBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
End Class
