' SKELETON (issue 6): not written yet; issue 6 replaces this file with the real form.
Public Class ControleDevoirMaternelle
    Inherits System.Windows.Forms.Form
End Class
