''' <summary>
''' Points textfile1 at ConstructionFournisseur.txt under \SYVEBEX\Gestion when the form loads.
''' </summary>
Public Class ConstructionFournisseur

    Private Sub ConstructionFournisseur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\ConstructionFournisseur.txt"
    End Sub

End Class
