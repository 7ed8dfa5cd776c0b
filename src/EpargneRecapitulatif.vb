' SKELETON (issue 11): not written yet; issue 11 replaces this file with the real form.
Public Class EpargneRecapitulatif
    Inherits System.Windows.Forms.Form
End Class
