<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutilsQuestionnaireC1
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
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BtnAdd2 = New System.Windows.Forms.Button()
        Me.BtnSave2 = New System.Windows.Forms.Button()
        Me.BtnDelete2 = New System.Windows.Forms.Button()
        Me.BtnModifier2 = New System.Windows.Forms.Button()
        Me.Colonne1 = New System.Windows.Forms.TextBox()
        Me.Colonne2 = New System.Windows.Forms.TextBox()
        Me.Colonne3 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Nouvel outil"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(12, 98)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(460, 501)
        Me.ListView1.TabIndex = 19
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Outils"
        Me.ColumnHeader4.Width = 450
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Eneignant"
        Me.ColumnHeader1.Width = 1
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "date"
        Me.ColumnHeader2.Width = 1
        '
        'BtnAdd2
        '
        Me.BtnAdd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnAdd2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAdd2.ForeColor = System.Drawing.Color.White
        Me.BtnAdd2.Location = New System.Drawing.Point(130, 69)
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
        Me.BtnSave2.Location = New System.Drawing.Point(204, 69)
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
        Me.BtnDelete2.Location = New System.Drawing.Point(360, 69)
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
        Me.BtnModifier2.Location = New System.Drawing.Point(286, 69)
        Me.BtnModifier2.Name = "BtnModifier2"
        Me.BtnModifier2.Size = New System.Drawing.Size(75, 23)
        Me.BtnModifier2.TabIndex = 3
        Me.BtnModifier2.Text = "Modifier"
        Me.BtnModifier2.UseVisualStyleBackColor = False
        '
        'Colonne1
        '
        Me.Colonne1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne1.Location = New System.Drawing.Point(99, 8)
        Me.Colonne1.Multiline = True
        Me.Colonne1.Name = "Colonne1"
        Me.Colonne1.Size = New System.Drawing.Size(373, 57)
        Me.Colonne1.TabIndex = 40
        '
        'Colonne2
        '
        Me.Colonne2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne2.Location = New System.Drawing.Point(97, 138)
        Me.Colonne2.Multiline = True
        Me.Colonne2.Name = "Colonne2"
        Me.Colonne2.Size = New System.Drawing.Size(115, 39)
        Me.Colonne2.TabIndex = 40
        Me.Colonne2.Visible = False
        '
        'Colonne3
        '
        Me.Colonne3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Colonne3.Location = New System.Drawing.Point(246, 138)
        Me.Colonne3.Multiline = True
        Me.Colonne3.Name = "Colonne3"
        Me.Colonne3.Size = New System.Drawing.Size(115, 39)
        Me.Colonne3.TabIndex = 40
        Me.Colonne3.Visible = False
        '
        'OutilsQuestionnaire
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
        Me.Controls.Add(Me.Colonne3)
        Me.Controls.Add(Me.Colonne2)
        Me.MaximumSize = New System.Drawing.Size(500, 650)
        Me.MinimumSize = New System.Drawing.Size(500, 650)
        Me.Name = "OutilsQuestionnaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liste des outils questionnaire"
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
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Colonne2 As System.Windows.Forms.TextBox
    Friend WithEvents Colonne3 As System.Windows.Forms.TextBox
End Class
