''' <summary>
''' Ledger of income and expenses: Id|Date|Désignation|Recette|Dépense|Observation.
''' </summary>
Public Class VehiculeGestion

    Private Sub VehiculeGestion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\VehiculeGestion.txt"
        ' The third field (index 2) of each designation row becomes one of Colonne3's choices.
        For Each ligne As String() In Lire("\SYVEBEX\Gestion\VehiculeDesignation.txt")
            Colonne3.Items.Add(ligne(2))
        Next
    End Sub

End Class
