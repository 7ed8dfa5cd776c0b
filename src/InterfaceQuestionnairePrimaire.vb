''' <summary>
''' Each of the four button handlers shows one other named object by setting its Visible to True.
''' None of them hides or resets anything, so clicking again leaves that object visible.
''' </summary>
Public Class InterfaceQuestionnairePrimaire

    ''' <summary>
    ''' The Handles clause, not the method name, ties this handler to the BtnMatiereQuestionnaire
    ''' click.
    ''' </summary>
    Private Sub BtnMatiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMatiereQuestionnaire.Click
        MatiereQuestionnairePrimaire.Visible = True

    End Sub

    Private Sub BtnOutils_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOutilQuestionnaire.Click
        OutilsQuestionnairePrimaire.Visible = True
    End Sub

    Private Sub BtnQuestionnaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionnaire.Click
        QuestionnairePrimaire.Visible = True
    End Sub

    Private Sub BtnDevoirQuestionnaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirQuestionnaire.Click
        DevoirQuestionnairePrimaire.Visible = True
    End Sub


End Class
