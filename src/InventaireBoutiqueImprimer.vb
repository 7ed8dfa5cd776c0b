''' <summary>
''' Summary of the shop inventory that InventaireBoutique saves.
''' </summary>
Public Class InventaireBoutiqueImprimer
    Inherits InventaireMaterielImprimer

    Public Sub New()
        textfile1 = "\SYVEBEX\Gestion\InventaireBoutique.txt"
    End Sub

End Class
