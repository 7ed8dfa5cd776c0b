' SKELETON (issue 4): not written yet; issue 4 replaces this file with the real form.
Public Class PrimaireDevoirDivision
    Inherits System.Windows.Forms.Form
End Class
