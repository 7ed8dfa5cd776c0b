''' <summary>
''' Catalogue of AgricultureGestionMateriel: Id|Date|Désignation|Prix d'achat|Stock
''' alerte|Conditionnement|Fournisseur.
''' </summary>
Public Class AgricultureDesignation

    Private Sub AgricultureDesignation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\AgricultureDesignation.txt"
    End Sub

End Class
