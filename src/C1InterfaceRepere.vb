''' <summary>
''' Each button opens one other screen by setting that screen's Visible property to True; nothing is
''' passed between screens, and this one is never hidden.
''' </summary>
Public Class C1InterfaceRepere

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Nothing here sets Visible back to False, so clicking again while that screen is shown
        ' changes nothing.
        C1RepereGeneralite.Visible = True

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        C1ReperePlacerPoint.Visible = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Button6 opens the second point-placing screen and sits beside Button2's handler, not in
        ' number order.
        C1ReperePlacerPoint2.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        C1CalculCoordonnee.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        C1CalculDistanceVecteur.Visible = True
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        C1EquationDroite.Visible = True
    End Sub

End Class
