''' <summary>
''' Its one button shows InterfaceAutoEcole and then hides this screen, handing over control.
''' </summary>
Public Class InterfaceFormation

    Private Sub BtnAutoEcole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAutoEcoleFrancais.Click
        InterfaceAutoEcole.Visible = True
        Me.Visible = False
    End Sub
End Class
