<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceFormation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InterfaceFormation))
        Me.BtnAutoEcoleFrancais = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnAutoEcoleFrancais
        '
        Me.BtnAutoEcoleFrancais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAutoEcoleFrancais.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAutoEcoleFrancais.ForeColor = System.Drawing.Color.White
        Me.BtnAutoEcoleFrancais.Location = New System.Drawing.Point(79, 12)
        Me.BtnAutoEcoleFrancais.Name = "BtnAutoEcoleFrancais"
        Me.BtnAutoEcoleFrancais.Size = New System.Drawing.Size(133, 38)
        Me.BtnAutoEcoleFrancais.TabIndex = 45
        Me.BtnAutoEcoleFrancais.Text = "AutoEcole"
        Me.BtnAutoEcoleFrancais.UseVisualStyleBackColor = False
        '
        'InterfaceFormation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(324, 61)
        Me.Controls.Add(Me.BtnAutoEcoleFrancais)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(340, 100)
        Me.MinimumSize = New System.Drawing.Size(340, 100)
        Me.Name = "InterfaceFormation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Interface formation"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnAutoEcoleFrancais As System.Windows.Forms.Button
End Class
