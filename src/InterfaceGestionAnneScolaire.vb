' Menu form whose three click handlers each show one school-year form through its default
' instance; the handlers share no state.
Imports System.Windows.Forms
Public Class InterfaceGestionAnneScolaire

    Private Sub BtnEnregistrerEnfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnregistrerEnfant.Click
        ' Setting Visible instead of calling ShowDialog leaves this menu usable while the opened
        ' form stays on screen.
        AnneeScolaireDesignation.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        AnneeScolaireGestion.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        AnneeScolaireRecapitulatif.Visible = True
    End Sub

End Class
