''' <summary>
''' Acts as a navigation menu: each button shows another form through its My.Forms default instance,
''' and every button except the child-registration one also hides this menu.
''' </summary>
Public Class GestionEmploiTemps

    Private Sub BtnEnregistrerEnfant_Click(sender As Object, e As EventArgs) Handles BtnEnregistrerEnfant.Click
        ' This menu stays visible here, so the registration form opens alongside it.
        My.Forms.EnregistrementEnfant.Visible = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        My.Forms.EmploiDeTempsEnfant.Visible = True
        ' Nothing shown here makes this menu visible again.
        Me.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Forms.MatiereEmploiTemps.Visible = True
        Me.Visible = False
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        My.Forms.SuiviEmploiTemps.Visible = True
        Me.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        My.Forms.LesClasses.Visible = True
        Me.Visible = False
    End Sub
End Class
