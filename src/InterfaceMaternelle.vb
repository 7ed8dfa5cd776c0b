' SKELETON (issue 3): not written yet; issue 3 replaces this file with the real form.
Public Class InterfaceMaternelle
    Inherits System.Windows.Forms.Form
End Class
