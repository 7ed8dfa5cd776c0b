''' <summary>
''' The designations that AnneeScolaireGestion offers.
''' </summary>
Public Class AnneeScolaireDesignation

    Private Sub AnneeScolaireDesignation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\AnneeScolaireDesignation.txt"
    End Sub

End Class
