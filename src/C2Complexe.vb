' SKELETON (issue 7): not written yet; issue 7 replaces this file with the real form.
Public Class C2Complexe
    Inherits System.Windows.Forms.Form
End Class
