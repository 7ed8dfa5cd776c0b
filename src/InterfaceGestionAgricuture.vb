''' <summary>
''' Acts as a menu: each button's click handler sets Visible on one other form through its default
''' instance, so the target opens non-modally and this menu stays usable. The handlers share no
''' state and need no call order; clicking again while a target form is open only keeps that same
''' form visible.
''' </summary>
Public Class InterfaceGestionAgricuture

    Private Sub BtnEnregistrerEnfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnregistrerEnfant.Click
        AgricultureDesignation.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        AgricultureGestion.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        AgricultureRecapitulatif.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        AgricultureFournisseur.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        AgricultureGestionMateriel.Visible = True
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        AgricultureRecapitulatifGestionMateriel.Visible = True
    End Sub
End Class
