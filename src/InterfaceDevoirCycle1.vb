''' <summary>
''' Menu form whose three buttons each show a different form by setting its default instance
''' visible; handlers share no state and can run in any order.
''' </summary>
Public Class InterfaceDevoirCycle1


    Private Sub InterfaceDevoirCycle1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnAdditionMaternelle_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnAdditionMaternelle.Click
        ' My.Forms creates the default instance on first access, so repeated clicks show the same
        ' form, not new copies.
        My.Forms.MaternelleDevoirAddition.Visible = True
    End Sub

    Private Sub BtnSoustractionMaternelle_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnSoustractionMaternelle.Click
        My.Forms.MaternelleDevoirSoustraction.Visible = True

    End Sub

    Private Sub BtnControleDevoir_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles BtnControleDevoir.Click
        My.Forms.ControleDevoirMaternelle.Visible = True
    End Sub
End Class
