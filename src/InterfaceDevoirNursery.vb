''' <summary>
''' Only the addition and subtraction buttons have click handlers; the other topic buttons do
''' nothing yet.
''' </summary>
Public Class InterfaceDevoirNursery

    Private Sub InterfaceDevoirNursery_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' ouvre la page en question
    ''' </summary>
    Private Sub BtnAdditionMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdditionMaternelle.Click
        ' Setting Visible opens the window without blocking this menu.
        NurseryDevoirAddition.Visible = True
    End Sub

    ''' <summary>
    ''' ouvre la page en question
    ''' </summary>
    Private Sub BtnSoustractionMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoustractionMaternelle.Click
        NurseryDevoirSoustraction.Visible = True
    End Sub

End Class
