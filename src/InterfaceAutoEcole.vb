''' <summary>
''' Menu form whose buttons each show another form by setting its Visible to True; this menu stays
''' visible, so several of those forms can be open beside it.
''' </summary>
Public Class InterfaceAutoEcole

    Private Sub InterfaceAutoEcole_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnAutoEcole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAutoEcoleRecher.Click
        RechercheAutoEcole.Visible = True
    End Sub

    Private Sub BtnAutoEcoleEva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAutoEcoleEva.Click
        AutoEcoleEvaluation.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Setting Visible on a form already shown changes nothing, so repeated clicks do not open
        ' extra copies.
        AutoEcoleSimulateur.Visible = True
    End Sub
End Class
