''' <summary>
''' Serves as a menu: each button click shows one other form by setting Visible on that form's
''' default instance while this form stays open, so several forms can be on screen at once and none
''' of them receives data from here.
''' </summary>
Public Class InterfaceGestion

    ''' <summary>
    ''' Setting Visible to True shows the form modelessly, so the handler returns at once instead of
    ''' waiting for that form to close.
    ''' </summary>
    Private Sub BtnInterfaceAgriculture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInterfaceAgriculture.Click
        InterfaceGestionAgricuture.Visible = True
    End Sub

    ''' <summary>
    ''' Button numbers do not follow the target order; Button3, not Button1, shows InterfaceEpargne.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        InterfaceEpargne.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        InterfaceGestionBudgetFamilial.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        InterfaceGestionContruction.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        InterfaceGestionAnneScolaire.Visible = True
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        InterfaceGestionVehicule.Visible = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Same pattern as the other handlers, applied to EnregistrerUsers.
        EnregistrerUsers.Visible = True
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        InterfaceInventaitreBoutique.Visible = True
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        InterfaceInventaitreMateriel.Visible = True
    End Sub
End Class
