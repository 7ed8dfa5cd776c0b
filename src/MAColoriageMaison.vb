''' <summary>
''' Runs a colouring exercise: the user picks one of eleven colour swatches, then clicks any of six
''' parts to paint it. Each swatch's CheckedChanged handler writes a fixed lowercase name into the
''' Text of the hidden control tampon, which is the only state the swatches and the parts share.
''' Each part's Click handler reads that name and turns it into a System.Drawing.Color for its own
''' BackColor, so a swatch must be picked before a click has any effect. The name-to-colour table is
''' repeated in all six click handlers, so adding a swatch means adding its name to every one of
''' them.
''' </summary>
Public Class MAColoriageMaison

    ''' <summary>
    ''' This handles Load, so it runs once when the form opens, before any swatch is picked, and
    ''' clears the swatch check marks then.
    ''' </summary>
    Private Sub MAColoriageMaison_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Shows Enonce and hides tampon and tampon2, so the colour name kept in tampon is internal
        ' state the user never sees.
        Enonce.Visible = True
        tampon.Visible = False
        tampon2.Visible = False
        ' Setting Checked raises CheckedChanged only when the value actually changes, so a swatch
        ' that is already clear stays silent here, while one that was set would run its handler
        ' and write its name into tampon.
        CouleurBlanche.Checked = False
        CouleurBleue.Checked = False
        CouleurRouge.Checked = False
        CouleurNoire.Checked = False
        CouleurJaune.Checked = False
        CouleurRose.Checked = False
        CouleurOrange.Checked = False
        CouleurMarron.Checked = False
        CouleurViolette.Checked = False
        CouleurVerte.Checked = False
        CouleurVertCiel.Checked = False
    End Sub

    ''' <summary>
    ''' Runs on any change of Checked, including being cleared, and writes its name either way; when
    ''' the selection moves between swatches, whichever handler runs last decides the name left in
    ''' tampon.
    ''' </summary>
    Private Sub CouleurVerte_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVerte.CheckedChanged
        ' This literal must match the "verte" tests in the six click handlers exactly, because
        ' they compare the whole text and anything else paints nothing.
        tampon.Text = "verte"
    End Sub

    Private Sub CouleurRouge_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurRouge.CheckedChanged
        tampon.Text = "rouge"
    End Sub

    Private Sub CouleurOrange_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurOrange.CheckedChanged
        tampon.Text = "orange"
    End Sub

    Private Sub CouleurNoire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurNoire.CheckedChanged
        tampon.Text = "noire"
    End Sub

    Private Sub CouleurJaune_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurJaune.CheckedChanged
        tampon.Text = "jaune"
    End Sub

    Private Sub CouleurRose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurRose.CheckedChanged
        tampon.Text = "rose"
    End Sub

    Private Sub CouleurBleue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBleue.CheckedChanged
        tampon.Text = "bleue"
    End Sub

    Private Sub CouleurViolette_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurViolette.CheckedChanged
        tampon.Text = "violette"
    End Sub

    Private Sub CouleurMarron_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurMarron.CheckedChanged
        tampon.Text = "marron"
    End Sub

    Private Sub CouleurVertCiel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVertCiel.CheckedChanged
        tampon.Text = "vertciel"
    End Sub

    ''' <summary>
    ''' The last of the eleven swatch handlers; together they give the only names the click handlers
    ''' recognise.
    ''' </summary>
    Private Sub CouleurBlanche_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBlanche.CheckedChanged
        tampon.Text = "blanche"
    End Sub

    ''' <summary>
    ''' Each If is tested on its own, but the eleven names are distinct, so at most one branch
    ''' assigns. If tampon holds none of them, as before any swatch has been picked, the control
    ''' keeps its current BackColor.
    ''' </summary>
    Private Sub Toiture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toiture.Click
        If tampon.Text = "verte" Then Toiture.BackColor = System.Drawing.Color.LimeGreen
        If tampon.Text = "rouge" Then Toiture.BackColor = System.Drawing.Color.Red
        If tampon.Text = "orange" Then Toiture.BackColor = System.Drawing.Color.Orange
        If tampon.Text = "noire" Then Toiture.BackColor = System.Drawing.Color.Black
        If tampon.Text = "jaune" Then Toiture.BackColor = System.Drawing.Color.Yellow
        ' The name rose maps to Magenta here and in each of the other five part handlers.
        If tampon.Text = "rose" Then Toiture.BackColor = System.Drawing.Color.Magenta
        If tampon.Text = "bleue" Then Toiture.BackColor = System.Drawing.Color.Blue
        If tampon.Text = "violette" Then Toiture.BackColor = System.Drawing.Color.DarkViolet
        If tampon.Text = "marron" Then Toiture.BackColor = System.Drawing.Color.Brown
        If tampon.Text = "vertciel" Then Toiture.BackColor = System.Drawing.Color.LightSeaGreen
        ' Only this part maps blanche to LightGray; the other five map it to White, so editing one
        ' table leaves the others unchanged.
        If tampon.Text = "blanche" Then Toiture.BackColor = System.Drawing.Color.LightGray
    End Sub

    ''' <summary>
    ''' Uses the same table as the roof handler except for blanche. For example, checking the blue
    ''' swatch leaves bleue in tampon, and a click here then sets this control to Blue.
    ''' </summary>
    Private Sub mur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mur.Click
        If tampon.Text = "verte" Then mur.BackColor = System.Drawing.Color.LimeGreen
        If tampon.Text = "rouge" Then mur.BackColor = System.Drawing.Color.Red
        If tampon.Text = "orange" Then mur.BackColor = System.Drawing.Color.Orange
        If tampon.Text = "noire" Then mur.BackColor = System.Drawing.Color.Black
        If tampon.Text = "jaune" Then mur.BackColor = System.Drawing.Color.Yellow
        If tampon.Text = "rose" Then mur.BackColor = System.Drawing.Color.Magenta
        If tampon.Text = "bleue" Then mur.BackColor = System.Drawing.Color.Blue
        If tampon.Text = "violette" Then mur.BackColor = System.Drawing.Color.DarkViolet
        If tampon.Text = "marron" Then mur.BackColor = System.Drawing.Color.Brown
        If tampon.Text = "vertciel" Then mur.BackColor = System.Drawing.Color.LightSeaGreen
        If tampon.Text = "blanche" Then mur.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' Paints only Porte, reading tampon at the moment of the click, so switching swatches later
    ''' doesn't recolour parts already painted.
    ''' </summary>
    Private Sub porte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Porte.Click
        If tampon.Text = "verte" Then Porte.BackColor = System.Drawing.Color.LimeGreen
        If tampon.Text = "rouge" Then Porte.BackColor = System.Drawing.Color.Red
        If tampon.Text = "orange" Then Porte.BackColor = System.Drawing.Color.Orange
        If tampon.Text = "noire" Then Porte.BackColor = System.Drawing.Color.Black
        If tampon.Text = "jaune" Then Porte.BackColor = System.Drawing.Color.Yellow
        If tampon.Text = "rose" Then Porte.BackColor = System.Drawing.Color.Magenta
        If tampon.Text = "bleue" Then Porte.BackColor = System.Drawing.Color.Blue
        If tampon.Text = "violette" Then Porte.BackColor = System.Drawing.Color.DarkViolet
        If tampon.Text = "marron" Then Porte.BackColor = System.Drawing.Color.Brown
        If tampon.Text = "vertciel" Then Porte.BackColor = System.Drawing.Color.LightSeaGreen
        If tampon.Text = "blanche" Then Porte.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' Fenetre1 and Fenetre2 have separate handlers, so each is painted on its own click and the
    ''' two can end up with different colours.
    ''' </summary>
    Private Sub fenetre1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fenetre1.Click
        If tampon.Text = "verte" Then Fenetre1.BackColor = System.Drawing.Color.LimeGreen
        If tampon.Text = "rouge" Then Fenetre1.BackColor = System.Drawing.Color.Red
        If tampon.Text = "orange" Then Fenetre1.BackColor = System.Drawing.Color.Orange
        If tampon.Text = "noire" Then Fenetre1.BackColor = System.Drawing.Color.Black
        If tampon.Text = "jaune" Then Fenetre1.BackColor = System.Drawing.Color.Yellow
        If tampon.Text = "rose" Then Fenetre1.BackColor = System.Drawing.Color.Magenta
        If tampon.Text = "bleue" Then Fenetre1.BackColor = System.Drawing.Color.Blue
        If tampon.Text = "violette" Then Fenetre1.BackColor = System.Drawing.Color.DarkViolet
        If tampon.Text = "marron" Then Fenetre1.BackColor = System.Drawing.Color.Brown
        If tampon.Text = "vertciel" Then Fenetre1.BackColor = System.Drawing.Color.LightSeaGreen
        If tampon.Text = "blanche" Then Fenetre1.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' Same table as Fenetre1; a change to one window's colours has to be copied here to keep them
    ''' alike.
    ''' </summary>
    Private Sub fenetre2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fenetre2.Click
        If tampon.Text = "verte" Then Fenetre2.BackColor = System.Drawing.Color.LimeGreen
        If tampon.Text = "rouge" Then Fenetre2.BackColor = System.Drawing.Color.Red
        If tampon.Text = "orange" Then Fenetre2.BackColor = System.Drawing.Color.Orange
        If tampon.Text = "noire" Then Fenetre2.BackColor = System.Drawing.Color.Black
        If tampon.Text = "jaune" Then Fenetre2.BackColor = System.Drawing.Color.Yellow
        If tampon.Text = "rose" Then Fenetre2.BackColor = System.Drawing.Color.Magenta
        If tampon.Text = "bleue" Then Fenetre2.BackColor = System.Drawing.Color.Blue
        If tampon.Text = "violette" Then Fenetre2.BackColor = System.Drawing.Color.DarkViolet
        If tampon.Text = "marron" Then Fenetre2.BackColor = System.Drawing.Color.Brown
        If tampon.Text = "vertciel" Then Fenetre2.BackColor = System.Drawing.Color.LightSeaGreen
        If tampon.Text = "blanche" Then Fenetre2.BackColor = System.Drawing.Color.White
    End Sub

    ''' <summary>
    ''' Clicking again while tampon holds the same name assigns the same colour again, which leaves
    ''' Sol as it was.
    ''' </summary>
    Private Sub sol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sol.Click
        If tampon.Text = "verte" Then Sol.BackColor = System.Drawing.Color.LimeGreen
        If tampon.Text = "rouge" Then Sol.BackColor = System.Drawing.Color.Red
        If tampon.Text = "orange" Then Sol.BackColor = System.Drawing.Color.Orange
        If tampon.Text = "noire" Then Sol.BackColor = System.Drawing.Color.Black
        If tampon.Text = "jaune" Then Sol.BackColor = System.Drawing.Color.Yellow
        If tampon.Text = "rose" Then Sol.BackColor = System.Drawing.Color.Magenta
        If tampon.Text = "bleue" Then Sol.BackColor = System.Drawing.Color.Blue
        If tampon.Text = "violette" Then Sol.BackColor = System.Drawing.Color.DarkViolet
        If tampon.Text = "marron" Then Sol.BackColor = System.Drawing.Color.Brown
        If tampon.Text = "vertciel" Then Sol.BackColor = System.Drawing.Color.LightSeaGreen
        If tampon.Text = "blanche" Then Sol.BackColor = System.Drawing.Color.White
    End Sub

End Class
