''' <summary>
''' Menu with four buttons, each making one matching form visible; this form stays visible, so
''' several forms can be open together.
''' </summary>
Public Class InterfaceQuestionnaireC1

    Private Sub BtnMatiere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMatiereQuestionnaire.Click
        MatiereQuestionnaireC1.Visible = True
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, decides which button triggers this handler.
    ''' </summary>
    Private Sub BtnOutils_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOutilQuestionnaire.Click
        OutilsQuestionnaireC1.Visible = True
    End Sub

    Private Sub BtnQuestionnaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionnaire.Click
        QuestionnaireC1.Visible = True
    End Sub

    Private Sub BtnDevoirQuestionnaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirQuestionnaire.Click
        DevoirQuestionnaireC1.Visible = True
    End Sub
End Class
