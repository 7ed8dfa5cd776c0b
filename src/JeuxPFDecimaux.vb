' SKELETON (issue 9): not written yet; issue 9 replaces this file with the real form.
Public Class JeuxPFDecimaux
    Inherits System.Windows.Forms.Form
End Class
