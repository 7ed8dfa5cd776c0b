''' <summary>
''' Acts as a menu: on load it makes a set of buttons visible, and each button's click handler sets
''' Visible to True on one matching target, so control passes from this form to whichever target the
''' user picks. No state is shared between handlers, and they can fire in any order. Nothing here
''' ever hides a target again, so a second click leaves it shown.
''' </summary>
Public Class Culture

    ''' <summary>
    ''' Only the listed buttons are forced visible here. BtnRegionCamerounRecherche,
    ''' BtnDepartementCamerounRecherche and Button1 are left as they already are, so their handlers
    ''' can run only if those buttons are made visible elsewhere.
    ''' </summary>
    Private Sub Culture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CrisDesAnimaux.Visible = True
        BtnCultureMonde.Visible = True
        BtnRegionCameroun.Visible = True
        BtnDepartementCameroun.Visible = True
        BtnBilinguisme.Visible = True
        BtnCultureMonde.Visible = True
        BtnProverbes.Visible = True
        BtnIdentitePays.Visible = True
        BtnMetsCamerounais.Visible = True
        BtnCameroun.Visible = True
        BtnFamilleAnimaux.Visible = True
    End Sub

    Private Sub CrisDesAnimaux_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrisDesAnimaux.Click
        CrisAnimaux.Visible = True
    End Sub

    Private Sub BtnDepartementCameroun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDepartementCameroun.Click
        DepartementCameroun.Visible = True
    End Sub

    Private Sub BtnRegionCameroun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegionCameroun.Click
        RegionCameroun.Visible = True
    End Sub

    Private Sub BtnBilinguisme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBilinguisme.Click
        Bilinguisme.Visible = True
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, binds this to BtnCultureMonde's click, so the
    ''' method's spelling has no effect on the wiring.
    ''' </summary>
    Private Sub BtnCutureMonde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCultureMonde.Click
        CultureMonde.Visible = True
    End Sub

    Private Sub BtnProverbes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProverbes.Click
        Proverbes.Visible = True
    End Sub

    Private Sub BtnIdentitePays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIdentitePays.Click
        IdentificationPays.Visible = True
    End Sub

    Private Sub BtnMetsCamerounais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMetsCamerounais.Click
        MetsDuCameroun.Visible = True
    End Sub

    Private Sub BtnCameroun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCameroun.Click
        Cameroun.Visible = True
    End Sub

    Private Sub BtnFamilleAnimaux_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFamilleAnimaux.Click
        FamilleDesAnimaux.Visible = True
    End Sub

    Private Sub BtnRegionCamerounRecherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegionCamerounRecherche.Click
        RegionCamerounRecherche.Visible = True
    End Sub

    Private Sub BtnDepartementCamerounRecherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDepartementCamerounRecherche.Click
        DepartementCamerounRecherche.Visible = True
    End Sub

    ''' <summary>
    ''' Button1 is the only handler here whose button name does not match its target, RecetteMets.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RecetteMets.Visible = True
    End Sub
End Class
