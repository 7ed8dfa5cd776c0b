<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MatiereQuestionnairePrimaire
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BtnAdd2 = New System.Windows.Forms.Button()
        Me.BtnSave2 = New System.Windows.Forms.Button()
        Me.BtnDelete2 = New System.Windows.Forms.Button()
        Me.BtnModifier2 = New System.Windows.Forms.Button()
        Me.Colonne1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Nouvelle Matière"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(7, 69)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(465, 530)
        Me.ListView1.TabIndex = 19
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Matière - Leçon"
        Me.ColumnHeader4.Width = 425
        '
        'BtnAdd2
        '
        Me.BtnAdd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd2.ForeColor = System.Drawing.Color.White
        Me.BtnAdd2.Location = New System.Drawing.Point(164, 40)
        Me.BtnAdd2.Name = "BtnAdd2"
        Me.BtnAdd2.Size = New System.Drawing.Size(75, 23)
        Me.BtnAdd2.TabIndex = 1
        Me.BtnAdd2.Text = "Add"
        Me.BtnAdd2.UseVisualStyleBackColor = False
        '
        'BtnSave2
        '
        Me.BtnSave2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnSave2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave2.ForeColor = System.Drawing.Color.White
        Me.BtnSave2.Location = New System.Drawing.Point(238, 40)
        Me.BtnSave2.Name = "BtnSave2"
        Me.BtnSave2.Size = New System.Drawing.Size(82, 23)
        Me.BtnSave2.TabIndex = 2
        Me.BtnSave2.Text = "Save"
        Me.BtnSave2.UseVisualStyleBackColor = False
        '
        'BtnDelete2
        '
        Me.BtnDelete2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnDelete2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelete2.ForeColor = System.Drawing.Color.White
        Me.BtnDelete2.Location = New System.Drawing.Point(394, 40)
        Me.BtnDelete2.Name = "BtnDelete2"
        Me.BtnDelete2.Size = New System.Drawing.Size(82, 23)
        Me.BtnDelete2.TabIndex = 4
        Me.BtnDelete2.Text = "Remove"
        Me.BtnDelete2.UseVisualStyleBackColor = False
        '
        'BtnModifier2
        '
        Me.BtnModifier2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnModifier2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnModifier2.ForeColor = System.Drawing.Color.White
        Me.BtnModifier2.Location = New System.Drawing.Point(320, 40)
        Me.BtnModifier2.Name = "BtnModifier2"
        Me.BtnModifier2.Size = New System.Drawing.Size(75, 23)
        Me.BtnModifier2.TabIndex = 3
        Me.BtnModifier2.Text = "Modifier"
        Me.BtnModifier2.UseVisualStyleBackColor = False
        '
        'Colonne1
        '
        Me.Colonne1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne1.Location = New System.Drawing.Point(135, 8)
        Me.Colonne1.Name = "Colonne1"
        Me.Colonne1.Size = New System.Drawing.Size(337, 26)
        Me.Colonne1.TabIndex = 40
        Me.Colonne1.Text = "Matière - Leçon"
        '
        'MatiereQuestionnaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 611)
        Me.Controls.Add(Me.Colonne1)
        Me.Controls.Add(Me.BtnModifier2)
        Me.Controls.Add(Me.BtnDelete2)
        Me.Controls.Add(Me.BtnSave2)
        Me.Controls.Add(Me.BtnAdd2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListView1)
        Me.MaximumSize = New System.Drawing.Size(500, 650)
        Me.MinimumSize = New System.Drawing.Size(500, 650)
        Me.Name = "MatiereQuestionnaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liste des Matières Questionnaire"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents BtnAdd2 As System.Windows.Forms.Button
    Friend WithEvents BtnSave2 As System.Windows.Forms.Button
    Friend WithEvents BtnDelete2 As System.Windows.Forms.Button
    Friend WithEvents BtnModifier2 As System.Windows.Forms.Button
    Friend WithEvents Colonne1 As System.Windows.Forms.TextBox
End Class
