''' <summary>
''' The designations that VehiculeGestion offers.
''' </summary>
Public Class VehiculeDesignation

    Private Sub VehiculeDesignation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\VehiculeDesignation.txt"
    End Sub

End Class
