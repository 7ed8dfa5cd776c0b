''' <summary>
''' Works as a menu for the construction area, wiring six button clicks to six other objects, one
''' each. Every handler does one thing: it sets its target's Visible to True. This window is never
''' hidden, nothing is passed between the objects, no state is shared, and the buttons may be
''' clicked in any order.
''' </summary>
Public Class InterfaceGestionContruction

    Private Sub BtnEnregistrerEnfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnregistrerEnfant.Click

        ConstructionDesignation.Visible = True

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ConstructionGestion.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ConstructionRecapitulatif.Visible = True
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ConstructionRecapitulatifGestionMateriel.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ConstructionGestionMateriel.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ConstructionFournisseur.Visible = True
    End Sub
End Class
