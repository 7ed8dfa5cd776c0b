' SKELETON (issue 3): not written yet; issue 3 replaces this file with the real form.
Public Class NosPartenaire
    Inherits System.Windows.Forms.Form
    Friend WithEvents TextBox1 As New System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As New System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As New System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As New System.Windows.Forms.TextBox
End Class
