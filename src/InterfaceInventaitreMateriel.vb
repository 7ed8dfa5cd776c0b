''' <summary>
''' Acts as a menu: each of its three click handlers only sets Visible to True on another named
''' object, and none of them hides this one.
''' </summary>
Public Class InterfaceInventaitreMateriel

    ''' <summary>
    ''' Despite this button's name, nothing is saved here; it only reveals
    ''' InventaireMaterielDesignation.
    ''' </summary>
    Private Sub BtnEnregistrerarticle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnregistrerarticle.Click
        InventaireMaterielDesignation.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        InventaireMateriel.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        InventaireMaterielImprimer.Visible = True
    End Sub
End Class
