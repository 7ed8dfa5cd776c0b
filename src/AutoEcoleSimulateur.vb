' SKELETON (issue 10): not written yet; issue 10 replaces this file with the real form.
Public Class AutoEcoleSimulateur
    Inherits System.Windows.Forms.Form
End Class
