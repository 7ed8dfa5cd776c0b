''' <summary>
''' Works as a menu: BtnEnregistrerarticle, Button1 and Button2 each set Visible to True on
''' InventaireBoutiqueArticle, InventaireBoutique or InventaireBoutiqueImprimer respectively, with
''' no shared state and no required click order.
''' </summary>
Public Class InterfaceInventaitreBoutique

    Private Sub BtnEnregistrerarticle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnregistrerarticle.Click
        InventaireBoutiqueArticle.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        InventaireBoutique.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        InventaireBoutiqueImprimer.Visible = True
    End Sub
End Class
