''' <summary>
''' Menu form with two buttons: BtnAutoEcole shows Culture and Button1 shows FCulture, and each then
''' hides this form.
''' </summary>
Public Class InterfaceCulture

    Private Sub BtnAutoEcole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAutoEcole.Click
        Culture.Visible = True
        Me.Visible = False

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        FCulture.Visible = True
        ' Hiding this form rather than closing it keeps it loaded, so it can be shown again later.
        Me.Visible = False
    End Sub
End Class
