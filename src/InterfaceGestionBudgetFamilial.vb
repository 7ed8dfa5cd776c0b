''' <summary>
''' Works as a menu for the family budget area: each of its three button handlers only sets one
''' other object's Visible to True, so this window stays open and the handlers share no state.
''' </summary>
Public Class InterfaceGestionBudgetFamilial
   
    Private Sub BtnEnregistrerEnfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnregistrerEnfant.Click

        BudgetFamilialDesignation.Visible = True

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        BudgetFamilialGestion.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        BudgetFamilialRecapitulatif.Visible = True
    End Sub

   
End Class
