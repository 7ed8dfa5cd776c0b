''' <summary>
''' Navigation form: each button swaps the view, making one of two questionnaire forms visible and
''' hiding this one so only one menu shows at a time.
''' </summary>
Public Class InterfaceQuestionnaire

    Private Sub BtnQuestionnairePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionnairePrimaire.Click
        InterfaceQuestionnairePrimaire.Visible = True
        ' Hidden rather than closed, so this form can be made visible again later.
        Me.Visible = False
    End Sub

    Private Sub BtnOutilQuestionnaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOutilQuestionnaire.Click
        InterfaceQuestionnaireC1.Visible = True
        Me.Visible = False
    End Sub

End Class
