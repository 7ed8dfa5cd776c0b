''' <summary>
''' A menu whose three buttons each set Visible to True on a different named object, for addition,
''' subtraction or homework checking; nothing here hides this menu.
''' </summary>
Public Class InterfaceDevoirMaternelle

    Private Sub InterfaceDevoirMaternelle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnAdditionMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdditionMaternelle.Click
        ' Only visibility changes, so clicking again leaves an already visible object as it was.
        MaternelleDevoirAddition.Visible = True
    End Sub

    Private Sub BtnSoustractionMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoustractionMaternelle.Click
        MaternelleDevoirSoustraction.Visible = True
    End Sub

    Private Sub BtnControleDevoir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnControleDevoir.Click
        ControleDevoirMaternelle.Visible = True

    End Sub
End Class
