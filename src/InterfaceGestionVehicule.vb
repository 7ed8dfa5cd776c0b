''' <summary>
''' Acts as a menu: each of its three buttons sets Visible to True on a different object
''' (VehiculeDesignation, VehiculeGestion or VehiculeRecapitulatif), and nothing here hides them
''' again or passes data between them.
''' </summary>
Public Class InterfaceGestionVehicule

    Private Sub BtnEnregistrerEnfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnregistrerEnfant.Click
        VehiculeDesignation.Visible = True


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        VehiculeGestion.Visible = True

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        VehiculeRecapitulatif.Visible = True

    End Sub
End Class
