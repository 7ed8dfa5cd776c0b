''' <summary>
''' Acts as a menu of driving-lesson screens: each of its ten button handlers sets Visible to True
''' on one matching form, so the chosen screen appears while this menu stays open. The target forms
''' are reached through their Visual Basic default instances, so the first click creates the form. A
''' form that was closed is created anew on the next click, while one that is only hidden is shown
''' again with the state it had. Nothing here hides, closes or passes data to the opened forms, and
''' several of them can be open at the same time.
''' </summary>
Public Class AutoEcoleSimulateur

    Private Sub BtnCroisement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCroisement.Click
        AutoEcoleCroisement.Visible = True
    End Sub

    Private Sub BtnDepassement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDepassement.Click
        AutoEcoleDepassement.Visible = True
    End Sub

    Private Sub BtnDeplacement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeplacement.Click
        AutoEcoleDeplacement.Visible = True
    End Sub

    Private Sub BtnLigneContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLigneContinue.Click
        AutoEcoleLigneContinue.Visible = True
    End Sub

    Private Sub BtnIntersection1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIntersection1.Click
        AutoEcoleIntersection1.Visible = True
    End Sub

    Private Sub BtnIntersection1Revision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIntersection1Revision.Click
        AutoEcoleIntersection1Revision.Visible = True
    End Sub

    Private Sub BtnIntersection2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIntersection2.Click
        AutoEcoleIntersection2.Visible = True
    End Sub

    Private Sub BtnIntersection2Revision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIntersection2Revision.Click
        AutoEcoleIntersection2Revision.Visible = True
    End Sub

    Private Sub BtnIntersection3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIntersection3.Click
        AutoEcoleIntersection3.Visible = True
    End Sub

    Private Sub BtnIntersection3Revision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIntersection3Revision.Click
        AutoEcoleIntersection3Revision.Visible = True
    End Sub
End Class
