''' <summary>
''' Shows one of three forms when its button is clicked: Button3 shows FC1CalculCoordonnee, Button4
''' FC1CalculDistanceVecteur and Button5 FC1EquationDroite, without hiding anything.
''' </summary>
Public Class FC1InterfaceRepere

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        FC1CalculCoordonnee.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FC1CalculDistanceVecteur.Visible = True
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        FC1EquationDroite.Visible = True
    End Sub

End Class
