<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceAutoEcole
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
    'Ne la modifiez pas à l'aide de l'Éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceAutoEcole))
        Me.BtnAutoEcoleRecher = New System.Windows.Forms.Button()
        Me.BtnAutoEcoleEva = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnAutoEcoleRecher
        '
        Me.BtnAutoEcoleRecher.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAutoEcoleRecher.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutoEcoleRecher.ForeColor = System.Drawing.Color.White
        Me.BtnAutoEcoleRecher.Location = New System.Drawing.Point(12, 12)
        Me.BtnAutoEcoleRecher.Name = "BtnAutoEcoleRecher"
        Me.BtnAutoEcoleRecher.Size = New System.Drawing.Size(133, 38)
        Me.BtnAutoEcoleRecher.TabIndex = 45
        Me.BtnAutoEcoleRecher.Text = "Recherche"
        Me.BtnAutoEcoleRecher.UseVisualStyleBackColor = False
        '
        'BtnAutoEcoleEva
        '
        Me.BtnAutoEcoleEva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAutoEcoleEva.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutoEcoleEva.ForeColor = System.Drawing.Color.White
        Me.BtnAutoEcoleEva.Location = New System.Drawing.Point(173, 11)
        Me.BtnAutoEcoleEva.Name = "BtnAutoEcoleEva"
        Me.BtnAutoEcoleEva.Size = New System.Drawing.Size(133, 38)
        Me.BtnAutoEcoleEva.TabIndex = 45
        Me.BtnAutoEcoleEva.Text = "Evaluation"
        Me.BtnAutoEcoleEva.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(12, 66)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(294, 38)
        Me.Button1.TabIndex = 45
        Me.Button1.Text = "SIMULATEURS"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'InterfaceAutoEcole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(324, 111)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnAutoEcoleEva)
        Me.Controls.Add(Me.BtnAutoEcoleRecher)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(340, 150)
        Me.MinimumSize = New System.Drawing.Size(340, 150)
        Me.Name = "InterfaceAutoEcole"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface AutoEcole"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnAutoEcoleRecher As System.Windows.Forms.Button
    Friend WithEvents BtnAutoEcoleEva As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
