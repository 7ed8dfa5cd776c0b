''' <summary>
''' Totals of the ledger that VehiculeGestion saves.
''' </summary>
Public Class VehiculeRecapitulatif

    Private Sub VehiculeRecapitulatif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim recettes, depenses As Double
        For Each ligne As String() In GestionRegistre.Lire("\SYVEBEX\Gestion\VehiculeGestion.txt")
            ListView1.Items.Add(New ListViewItem(ligne))
            ' Val reads the leading number of Recette (index 3) and Dépense (index 4), with "." as
            ' the decimal mark; "12.5" adds 12.5 and "abc" adds 0.
            recettes += Val(ligne(3))
            depenses += Val(ligne(4))
        Next
        TotalRecette.Text = recettes
        TotalDepense.Text = depenses
        ' For example, recettes 300 and depenses 120 give a Solde of 180.
        Solde.Text = recettes - depenses
    End Sub

End Class
