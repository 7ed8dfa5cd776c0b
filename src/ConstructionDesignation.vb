''' <summary>
''' Catalogue of ConstructionGestionMateriel: Id|Date|Désignation|Prix d'achat|Stock
''' alerte|Conditionnement|Fournisseur.
''' </summary>
Public Class ConstructionDesignation

    Private Sub ConstructionDesignation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\ConstructionDesignation.txt"
    End Sub

End Class
