''' <summary>
''' Writes the designations that InventaireMateriel reads: field 1 the designation, 3 the final unit
''' price, 4 the unit price, 8 the stock alert.
''' </summary>
Public Class InventaireMaterielDesignation

    Private Sub InventaireMaterielDesignation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\DesignationInventaireMateriel.txt"
        ColonneDate = 3
    End Sub

End Class
