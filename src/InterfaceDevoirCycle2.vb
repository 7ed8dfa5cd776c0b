''' <summary>
''' Acts as a menu: each of its three button handlers makes one other object visible; none hides or
''' resets anything, so repeated clicks leave it shown.
''' </summary>
Public Class InterfaceDevoirCycle2

    ''' <summary>
    ''' Runs when the form loads but does no setup, so all work happens in the click handlers.
    ''' </summary>
    Private Sub InterfaceDevoirCycle2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnAdditionMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdditionMaternelle.Click
        MaternelleDevoirAddition.Visible = True
    End Sub

    Private Sub BtnSoustractionMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoustractionMaternelle.Click
        MaternelleDevoirSoustraction.Visible = True
    End Sub



    Private Sub BtnControleDevoir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnControleDevoir.Click
        ControleDevoirMaternelle.Visible = True
    End Sub
End Class
