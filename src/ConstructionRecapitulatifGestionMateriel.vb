''' <summary>
''' Stock of each designation of the catalogue, from the rows that ConstructionGestionMateriel saves
''' (field 4 in, field 14 out), matched on the designation as that form matches them.
''' </summary>
Public Class ConstructionRecapitulatifGestionMateriel

    Private Sub ConstructionRecapitulatifGestionMateriel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mouvements As List(Of String()) = GestionRegistre.Lire("\SYVEBEX\Gestion\ConstructionGestionMateriel.txt")
        For Each designation As String() In GestionRegistre.Lire("\SYVEBEX\Gestion\ConstructionDesignation.txt")
            Dim entrees As Double = 0
            Dim sorties As Double = 0
            For Each mouvement As String() In mouvements
                If mouvement(2).ToLower().Contains(designation(2).ToLower()) Then
                    entrees += Val(mouvement(4))
                    sorties += Val(mouvement(14))
                End If
            Next
            Dim item As ListViewItem = ListView1.Items.Add(designation(2))
            item.SubItems.Add(designation(4))
            item.SubItems.Add(entrees)
            item.SubItems.Add(sorties)
            item.SubItems.Add(entrees - sorties)
            If entrees - sorties < Val(designation(4)) Then
                item.SubItems.Add("Passer la commande")
            Else
                item.SubItems.Add("Stock suffisant")
            End If
        Next
    End Sub

End Class
