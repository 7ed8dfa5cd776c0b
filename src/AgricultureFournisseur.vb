''' <summary>
''' On load, this only sets textfile1 to the AgricultureFournisseur.txt path; nothing is read here.
''' </summary>
Public Class AgricultureFournisseur

    Private Sub AgricultureFournisseur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\AgricultureFournisseur.txt"
    End Sub

End Class
