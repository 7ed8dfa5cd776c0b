''' <summary>
''' Acts as a chooser form: each button shows its matching target form, then hides this form rather
''' than closing it.
''' </summary>
Public Class InterfaceSecondaireSecondary

    Private Sub BtnSecondaire_Click(sender As Object, e As EventArgs) Handles BtnSecondaire.Click
        InterfaceSecondaire.Visible = True
        Me.Visible = False
    End Sub
    Private Sub BtnSecondary_Click(sender As Object, e As EventArgs) Handles BtnSecondary.Click
        InterfaceSecondary.Visible = True
        Me.Visible = False
    End Sub
End Class
