''' <summary>
''' Menu form whose three buttons each show another form by setting its Visible to True and then
''' hide this menu, so the menu leaves the screen while the chosen form is in use.
''' </summary>
Public Class InterfaceAdministration

    Private Sub BtnEnregistrerEnfant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnregistrerEnfant.Click
        EnregistrementEnfant.Visible = True
        ' The menu is hidden rather than closed, so its instance and state stay alive behind the
        ' opened form.
        Me.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EnregistrerUsers.Visible = True
        Me.Visible = False
    End Sub

    Private Sub BtnBDRecherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBDRecherche.Click
        BDRecherche.Visible = True
        Me.Visible = False
    End Sub
End Class
