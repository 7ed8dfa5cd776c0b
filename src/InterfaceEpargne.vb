''' <summary>
''' Serves as a menu in which each of the five buttons opens another screen by setting that object's
''' Visible to True. None of the handlers hides the menu, so it stays visible alongside whatever it
''' opened. No data is passed to the opened screen.
''' </summary>
Public Class InterfaceEpargne

    Private Sub BtnNouvelleBanque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNouvelleBanque.Click
        EpargneEnregistrementBanque.Visible = True
    End Sub

    Private Sub BtnNouveauGestionnaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNouveauGestionnaire.Click
        EpargneEnregistrementGestionnaire.Visible = True
    End Sub

    Private Sub BtnNouveauCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNouveauCompte.Click
        EpargneEnregistrementCompteBancaire.Visible = True
    End Sub

    Private Sub BtnNouvelleOpération_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNouvelleOpération.Click
        ' The new-operation button opens EpargneGestion rather than a separate entry screen.
        EpargneGestion.Visible = True
    End Sub

    Private Sub BtnRecapBanque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRecapBanque.Click
        EpargneRecapitulatif.Visible = True
    End Sub
End Class
