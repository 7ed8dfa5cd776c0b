''' <summary>
''' Lets the user pick one of eleven colour swatches and then paint parts of a house drawing by
''' clicking them. Each swatch's CheckedChanged handler writes a fixed colour word into the hidden
''' text box tampon, which is the only state the handlers share. Each part's Click handler reads
''' that word and maps it to a Color for its own BackColor. A swatch must change state before a
''' click has any effect, because a part keeps its colour while tampon holds a word that none of the
''' eleven tests match.
''' </summary>
Public Class MFColoriageMaison
    ''' <summary>
    ''' This handles Load, so it runs once when the form opens: it clears every swatch and hides
    ''' the two buffer text boxes.
    ''' </summary>
    Private Sub MFColoriageMaison_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Enonce stays visible. The two buffers are hidden from view only, and the handlers below
        ' still read and write tampon.
        Enonce.Visible = True
        tampon.Visible = False
        tampon2.Visible = False
        ' Unchecking a swatch that was already checked raises its CheckedChanged, which writes
        ' that swatch's word into tampon. So after Load, tampon may hold the word of the last
        ' swatch that changed here. A swatch that is already unchecked raises no event.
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
    ''' CheckedChanged fires when a swatch is checked and also when it is unchecked. So tampon ends
    ''' up holding the word of whichever swatch raised the event last, not necessarily the one now
    ''' checked.
    ''' </summary>
    Private Sub CouleurVerte_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVerte.CheckedChanged
        ' The word must match, character for character, the string tested in all six Click
        ' handlers. If it is changed here and not there, this swatch paints nothing.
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

    ''' <summary>
    ''' The word is "vertciel", one word without a space, and the Click handlers turn it into
    ''' LightSeaGreen.
    ''' </summary>
    Private Sub CouleurVertCiel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVertCiel.CheckedChanged
        tampon.Text = "vertciel"
    End Sub

    ''' <summary>
    ''' "blanche" is mapped unevenly: it paints the roof LightGray but every other part White.
    ''' </summary>
    Private Sub CouleurBlanche_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBlanche.CheckedChanged
        tampon.Text = "blanche"
    End Sub

    ''' <summary>
    ''' Eleven separate If lines test tampon against each word, and the assignment sits on the same
    ''' line as its test. The words are all different, so at most one line assigns. For example,
    ''' after the pink swatch changes, tampon is "rose" and only the sixth test matches, so the roof
    ''' turns Magenta. Any other text leaves BackColor as it was.
    ''' </summary>
    Private Sub Toiture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toiture.Click
        If tampon.Text = "verte" Then Toiture.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Toiture.BackColor = Color.Red
        If tampon.Text = "orange" Then Toiture.BackColor = Color.Orange
        If tampon.Text = "noire" Then Toiture.BackColor = Color.Black
        If tampon.Text = "jaune" Then Toiture.BackColor = Color.Yellow
        ' "rose" maps to Magenta in every handler, not to a lighter pink.
        If tampon.Text = "rose" Then Toiture.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Toiture.BackColor = Color.Blue
        If tampon.Text = "violette" Then Toiture.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Toiture.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Toiture.BackColor = Color.LightSeaGreen
        ' This is the only handler where "blanche" gives LightGray instead of White.
        If tampon.Text = "blanche" Then Toiture.BackColor = Color.LightGray
    End Sub

    ''' <summary>
    ''' This uses the same table as the roof, except that "blanche" gives White. A new colour needs
    ''' a new swatch handler plus one If line in each of the six Click handlers.
    ''' </summary>
    Private Sub mur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mur.Click
        If tampon.Text = "verte" Then mur.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then mur.BackColor = Color.Red
        If tampon.Text = "orange" Then mur.BackColor = Color.Orange
        If tampon.Text = "noire" Then mur.BackColor = Color.Black
        If tampon.Text = "jaune" Then mur.BackColor = Color.Yellow
        If tampon.Text = "rose" Then mur.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then mur.BackColor = Color.Blue
        If tampon.Text = "violette" Then mur.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then mur.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then mur.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then mur.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' This uses the same word-to-Color table as the wall, applied to Porte. Clicking a part with
    ''' the same word again just reassigns the same colour.
    ''' </summary>
    Private Sub porte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Porte.Click
        If tampon.Text = "verte" Then Porte.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Porte.BackColor = Color.Red
        If tampon.Text = "orange" Then Porte.BackColor = Color.Orange
        If tampon.Text = "noire" Then Porte.BackColor = Color.Black
        If tampon.Text = "jaune" Then Porte.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Porte.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Porte.BackColor = Color.Blue
        If tampon.Text = "violette" Then Porte.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Porte.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Porte.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Porte.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' This uses the same table, applied to the first window only. Each window has its own handler,
    ''' so the two can be painted differently.
    ''' </summary>
    Private Sub fenetre1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fenetre1.Click
        If tampon.Text = "verte" Then Fenetre1.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Fenetre1.BackColor = Color.Red
        If tampon.Text = "orange" Then Fenetre1.BackColor = Color.Orange
        If tampon.Text = "noire" Then Fenetre1.BackColor = Color.Black
        If tampon.Text = "jaune" Then Fenetre1.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Fenetre1.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Fenetre1.BackColor = Color.Blue
        If tampon.Text = "violette" Then Fenetre1.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Fenetre1.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Fenetre1.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Fenetre1.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' This mirrors the first window's handler, but assigns to Fenetre2.
    ''' </summary>
    Private Sub fenetre2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fenetre2.Click
        If tampon.Text = "verte" Then Fenetre2.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Fenetre2.BackColor = Color.Red
        If tampon.Text = "orange" Then Fenetre2.BackColor = Color.Orange
        If tampon.Text = "noire" Then Fenetre2.BackColor = Color.Black
        If tampon.Text = "jaune" Then Fenetre2.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Fenetre2.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Fenetre2.BackColor = Color.Blue
        If tampon.Text = "violette" Then Fenetre2.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Fenetre2.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Fenetre2.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Fenetre2.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' This uses the same table as the wall and door, applied to Sol.
    ''' </summary>
    Private Sub sol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sol.Click
        If tampon.Text = "verte" Then Sol.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Sol.BackColor = Color.Red
        If tampon.Text = "orange" Then Sol.BackColor = Color.Orange
        If tampon.Text = "noire" Then Sol.BackColor = Color.Black
        If tampon.Text = "jaune" Then Sol.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Sol.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Sol.BackColor = Color.Blue
        If tampon.Text = "violette" Then Sol.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Sol.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Sol.BackColor = Color.LightSeaGreen
        ' With "blanche" the floor turns White, which differs from the roof's LightGray.
        If tampon.Text = "blanche" Then Sol.BackColor = Color.White
    End Sub
End Class
