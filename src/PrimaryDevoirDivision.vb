' SKELETON (issue 5): not written yet; issue 5 replaces this file with the real form.
Public Class PrimaryDevoirDivision
    Inherits System.Windows.Forms.Form
End Class
