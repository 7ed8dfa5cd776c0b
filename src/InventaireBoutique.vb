''' <summary>
''' The shop inventory: InventaireMateriel on the shop's files.
''' </summary>
Public Class InventaireBoutique
    Inherits InventaireMateriel

    Public Sub New()
        MyBase.New("\SYVEBEX\Gestion\InventaireBoutique.txt", "\SYVEBEX\Gestion\DesignationInventaireBoutique.txt")
    End Sub

End Class
