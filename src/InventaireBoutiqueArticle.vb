''' <summary>
''' The shop's articles: the register of InventaireMaterielDesignation on the file that
''' InventaireBoutique reads.
''' </summary>
Public Class InventaireBoutiqueArticle
    Inherits InventaireMaterielDesignation

    Private Sub InventaireBoutiqueArticle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        textfile1 = "\SYVEBEX\Gestion\DesignationInventaireBoutique.txt"
        Me.Text = "Nouvel article"
    End Sub

End Class
