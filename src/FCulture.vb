''' <summary>
''' A launcher screen: loading it reveals six buttons, and each button's Click handler sets Visible
''' to True on one other screen element so the user can open it.
''' </summary>
Public Class FCulture

    ''' <summary>
    ''' The designer creates these buttons with Visible = False; this Load handler is what shows
    ''' them, so a button left out of this list stays hidden on screen.
    ''' </summary>
    Private Sub FCulture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CrisDesAnimaux.Visible = True
        BtnCultureMonde.Visible = True
        BtnRegionCameroun.Visible = True
        BtnDepartementCameroun.Visible = True
        BtnBilinguisme.Visible = True
        BtnProverbs.Visible = True
    End Sub

    ''' <summary>
    ''' Setting Visible to True shows the target without waiting for it to close, so this screen
    ''' stays usable; clicking again while the target is already shown changes nothing.
    ''' </summary>
    Private Sub CrisDesAnimaux_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrisDesAnimaux.Click
        FCrisAnimaux.Visible = True
    End Sub
    Private Sub BtnDepartementCameroun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDepartementCameroun.Click
        FDepartementCameroun.Visible = True
    End Sub
    Private Sub BtnRegionCameroun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegionCameroun.Click
        PARegionCameroun.Visible = True
    End Sub
    ''' <summary>
    ''' The Handles clause, not the method name, decides which button runs this handler.
    ''' </summary>
    Private Sub BtnCutureMonde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCultureMonde.Click
        FCultureMonde.Visible = True
    End Sub
    ''' <summary>
    ''' This handler is wired to BtnProverbs through its Handles clause.
    ''' </summary>
    Private Sub BtnProverbes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProverbs.Click
        PAProverbes.Visible = True
    End Sub
    Private Sub BtnBilinguisme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBilinguisme.Click
        Bilinguisme.Visible = True
    End Sub
End Class
