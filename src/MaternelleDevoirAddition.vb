' SKELETON (issue 6): not written yet; issue 6 replaces this file with the real form.
Public Class MaternelleDevoirAddition
    Inherits System.Windows.Forms.Form
End Class
