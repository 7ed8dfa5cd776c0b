''' <summary>
''' Runs a magic-coloring exercise over number controls. Choosing one of eleven color controls
''' stores a color name as text in the hidden control tampon. Clicking any of the number controls
''' Nombre0 to Nombre30 reads that text and sets the clicked number's ForeColor to the matching
''' Color. tampon is the only state the two groups of handlers share, so a number can be painted
''' only after a color handler has written a name the number handlers recognize; with any other
''' text, a click changes nothing.
''' </summary>
Public Class MAColoriageNombres

    'coloriage magique en ordre croissant
    Private Sub MAColoriageNombres_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enonce and BtnLecture1 are made visible when the form loads, whatever visibility the
        ' designer gave them.
        Enonce.Visible = True
        BtnLecture1.Visible = True

        ' Hiding tampon keeps the raw color name off screen without stopping it from working as
        ' storage. The color handlers still write its Text, and the number handlers still read it.
        tampon.Visible = False
        tampon2.Visible = False
    End Sub

    ''' <summary>
    ''' Fires on every change of CouleurVerte's checked state, including unchecking, because the
    ''' handler never tests Checked. tampon therefore holds whatever name the color handler that ran
    ''' last wrote. The number handlers turn 'verte' into Color.LimeGreen.
    ''' </summary>
    Private Sub CouleurVerte_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVerte.CheckedChanged
        tampon.Text = "verte"
    End Sub

    ''' <summary>
    ''' Stores 'rouge', which the second test of each number handler turns into Color.Red. The
    ''' literal must stay spelled exactly as in those comparisons, or clicks made after choosing red
    ''' would leave the numbers unchanged.
    ''' </summary>
    Private Sub CouleurRouge_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurRouge.CheckedChanged
        tampon.Text = "rouge"
    End Sub

    ''' <summary>
    ''' Stores 'orange', which the number handlers map to Color.Orange. Choosing a new color does
    ''' not touch numbers already painted, because their ForeColor was set at click time and keeps
    ''' no link to tampon.
    ''' </summary>
    Private Sub CouleurOrange_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurOrange.CheckedChanged
        tampon.Text = "orange"
    End Sub

    ''' <summary>
    ''' Stores 'noire', which is painted as Color.Black. No handler in this class restores a
    ''' number's earlier ForeColor, so the only way to change a painted number is to paint it again
    ''' with another color.
    ''' </summary>
    Private Sub CouleurNoire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurNoire.CheckedChanged
        tampon.Text = "noire"
    End Sub

    ''' <summary>
    ''' Stores 'jaune', which the fifth test in each number handler maps to Color.Yellow.
    ''' </summary>
    Private Sub CouleurJaune_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurJaune.CheckedChanged
        tampon.Text = "jaune"
    End Sub

    ''' <summary>
    ''' Stores 'rose'. The number handlers paint it as Color.Magenta rather than Color.Pink, so the
    ''' name and the drawn color are not the same shade.
    ''' </summary>
    Private Sub CouleurRose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurRose.CheckedChanged
        tampon.Text = "rose"
    End Sub

    ''' <summary>
    ''' Stores 'bleue', which comes seventh in the test order of each number handler and maps to
    ''' Color.Blue.
    ''' </summary>
    Private Sub CouleurBleue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBleue.CheckedChanged
        tampon.Text = "bleue"
    End Sub

    ''' <summary>
    ''' Stores 'violette', which the eighth test of each number handler maps to Color.DarkViolet.
    ''' </summary>
    Private Sub CouleurViolette_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurViolette.CheckedChanged
        tampon.Text = "violette"
    End Sub

    ''' <summary>
    ''' Stores 'marron', which the ninth test of each number handler maps to Color.Brown.
    ''' </summary>
    Private Sub CouleurMarron_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurMarron.CheckedChanged
        tampon.Text = "marron"
    End Sub

    ''' <summary>
    ''' Stores 'vertciel' as one word with no space or capital, exactly as the tenth test of each
    ''' number handler expects. It maps to Color.LightSeaGreen, which differs from the LimeGreen
    ''' used for 'verte'.
    ''' </summary>
    Private Sub CouleurVertCiel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVertCiel.CheckedChanged
        tampon.Text = "vertciel"
    End Sub

    ''' <summary>
    ''' Stores 'blanche', which the last test of each number handler paints as Color.Silver rather
    ''' than Color.White.
    ''' </summary>
    Private Sub CouleurBlanche_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBlanche.CheckedChanged
        tampon.Text = "blanche"
    End Sub

    ''' <summary>
    ''' Paints Nombre0 in the color named in tampon. The eleven If blocks are separate tests, not an
    ''' ElseIf chain, but all eleven literals differ, so at most one assignment runs. When tampon
    ''' holds text that matches none of the names, ForeColor keeps its current value.
    ''' </summary>
    Private Sub Nombre0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre0.Click
        ' Each test compares the whole of tampon.Text with a literal using =. A test is true only
        ' when the text equals one of the strings written by the color handlers.
        If tampon.Text = "verte" Then
            Nombre0.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre0.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre0.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre0.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre0.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            ' The name 'rose' lands on Magenta here and in every other number handler.
            Nombre0.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre0.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre0.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre0.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre0.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            ' The name 'blanche' is drawn as Silver, not White.
            Nombre0.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example: after CouleurRouge fires, tampon.Text is 'rouge'. Clicking Nombre1 fails the
    ''' 'verte' test, passes the 'rouge' test and sets Color.Red. The nine remaining tests then
    ''' fail, so Nombre1 stays red.
    ''' </summary>
    Private Sub Nombre1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre1.Click
        If tampon.Text = "verte" Then
            Nombre1.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre1.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre1.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre1.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre1.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre1.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre1.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre1.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre1.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre1.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre1.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Clicking Nombre2 twice with the same color sets the same ForeColor again, with no visible
    ''' change. Clicking it after choosing another color overwrites the earlier one, so a number
    ''' keeps only the last color applied.
    ''' </summary>
    Private Sub Nombre2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre2.Click
        If tampon.Text = "verte" Then
            Nombre2.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre2.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre2.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre2.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre2.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre2.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre2.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre2.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre2.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre2.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre2.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' This handler is bound through Handles to Nombre3 and ignores sender, so the control it
    ''' paints is fixed by name. Wiring another control's Click to this handler would still recolor
    ''' Nombre3.
    ''' </summary>
    Private Sub Nombre3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre3.Click
        If tampon.Text = "verte" Then
            Nombre3.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre3.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre3.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre3.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre3.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre3.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre3.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre3.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre3.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre3.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre3.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' None of the blocks exits early, so all eleven comparisons run on every click, even after a
    ''' match. The result depends only on which literal equals tampon.Text, not on the order of the
    ''' blocks.
    ''' </summary>
    Private Sub Nombre4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre4.Click
        If tampon.Text = "verte" Then
            Nombre4.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre4.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre4.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre4.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre4.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre4.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre4.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre4.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre4.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre4.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre4.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Only ForeColor changes here. Nombre5's background and text content stay as they were.
    ''' </summary>
    Private Sub Nombre5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre5.Click
        If tampon.Text = "verte" Then
            Nombre5.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre5.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre5.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre5.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre5.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre5.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre5.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre5.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre5.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre5.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre5.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'blanche': tampon.Text equals the eleventh literal, so the last block sets
    ''' Nombre6.ForeColor to Color.Silver. The ten earlier tests compare false and change nothing.
    ''' </summary>
    Private Sub Nombre6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre6.Click
        If tampon.Text = "verte" Then
            Nombre6.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre6.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre6.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre6.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre6.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre6.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre6.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre6.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre6.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre6.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre6.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example: checking CouleurBleue and then clicking Nombre7 makes the seventh test true, which
    ''' sets Color.Blue.
    ''' </summary>
    Private Sub Nombre7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre7.Click
        If tampon.Text = "verte" Then
            Nombre7.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre7.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre7.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre7.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre7.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre7.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre7.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre7.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre7.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre7.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre7.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' tampon.Text is read at click time, not when the color was chosen. The color applied is
    ''' whatever name tampon holds at the moment Nombre8 is clicked.
    ''' </summary>
    Private Sub Nombre8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre8.Click
        If tampon.Text = "verte" Then
            Nombre8.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre8.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre8.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre8.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre8.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre8.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre8.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre8.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre8.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre8.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre8.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Adding a twelfth color needs a new color handler that writes a new name, plus a matching If
    ''' block in this handler and in each of the other thirty number handlers. A number handler
    ''' without that block would ignore the new color.
    ''' </summary>
    Private Sub Nombre9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre9.Click
        If tampon.Text = "verte" Then
            Nombre9.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre9.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre9.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre9.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre9.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre9.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre9.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre9.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre9.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre9.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre9.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Nothing here checks whether numbers are clicked in increasing order. Any number can be
    ''' painted at any time, and as often as wanted.
    ''' </summary>
    Private Sub Nombre10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre10.Click
        If tampon.Text = "verte" Then
            Nombre10.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre10.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre10.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre10.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre10.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre10.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre10.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre10.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre10.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre10.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre10.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'vertciel': the 'verte' test fails because the comparison is on the whole
    ''' string, not a shared beginning. Only the tenth block fires, giving Color.LightSeaGreen.
    ''' </summary>
    Private Sub Nombre11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre11.Click
        If tampon.Text = "verte" Then
            Nombre11.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre11.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre11.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre11.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre11.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre11.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre11.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre11.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre11.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre11.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre11.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' If tampon.Text carried an extra space or a different spelling, no block would match.
    ''' Nombre12 would then stay unchanged, and the user would get no message.
    ''' </summary>
    Private Sub Nombre12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre12.Click
        If tampon.Text = "verte" Then
            Nombre12.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre12.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre12.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre12.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre12.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre12.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre12.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre12.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre12.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre12.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre12.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' The name-to-Color mapping is written out again in each of the thirty-one number handlers. A
    ''' change to one mapping has to be copied to all of them, or the same color choice would paint
    ''' numbers differently.
    ''' </summary>
    Private Sub Nombre13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre13.Click
        If tampon.Text = "verte" Then
            Nombre13.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre13.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre13.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre13.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre13.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre13.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre13.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre13.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre13.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre13.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre13.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'rose': the sixth block fires and sets Color.Magenta on Nombre14.
    ''' </summary>
    Private Sub Nombre14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre14.Click
        If tampon.Text = "verte" Then
            Nombre14.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre14.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre14.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre14.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre14.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre14.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre14.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre14.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre14.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre14.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre14.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Only Nombre15 is read or changed here. Painting it leaves Nombre14, Nombre16 and the other
    ''' numbers as they were.
    ''' </summary>
    Private Sub Nombre15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre15.Click
        If tampon.Text = "verte" Then
            Nombre15.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre15.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre15.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre15.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre15.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre15.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre15.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre15.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre15.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre15.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre15.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'marron': the ninth block fires and Nombre16 turns Color.Brown.
    ''' </summary>
    Private Sub Nombre16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre16.Click
        If tampon.Text = "verte" Then
            Nombre16.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre16.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre16.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre16.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre16.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre16.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre16.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre16.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre16.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre16.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre16.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' The Click event runs this handler on the form's UI thread, the same thread that runs the
    ''' color handlers. It therefore never runs at the same time as a write to tampon.
    ''' </summary>
    Private Sub Nombre17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre17.Click
        If tampon.Text = "verte" Then
            Nombre17.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre17.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre17.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre17.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre17.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre17.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre17.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre17.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre17.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre17.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre17.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'orange': the third block fires and sets Color.Orange. Here the stored name and
    ''' the Color member happen to share a spelling.
    ''' </summary>
    Private Sub Nombre18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre18.Click
        If tampon.Text = "verte" Then
            Nombre18.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre18.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre18.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre18.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre18.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre18.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre18.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre18.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre18.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre18.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre18.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'violette': the eighth block fires and Nombre19 gets Color.DarkViolet.
    ''' </summary>
    Private Sub Nombre19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre19.Click
        If tampon.Text = "verte" Then
            Nombre19.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre19.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre19.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre19.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre19.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre19.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre19.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre19.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre19.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre19.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre19.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'jaune': the first four tests fail, the fifth sets Color.Yellow, and the last
    ''' six fail.
    ''' </summary>
    Private Sub Nombre20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre20.Click
        If tampon.Text = "verte" Then
            Nombre20.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre20.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre20.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre20.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre20.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre20.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre20.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre20.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre20.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre20.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre20.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' tampon is hidden at load but its Text stays readable, which this handler relies on. Removing
    ''' tampon from the form would stop every number handler from compiling, because each one refers
    ''' to it.
    ''' </summary>
    Private Sub Nombre21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre21.Click
        If tampon.Text = "verte" Then
            Nombre21.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre21.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre21.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre21.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre21.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre21.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre21.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre21.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre21.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre21.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre21.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'verte': the first block fires and sets Color.LimeGreen. No later block
    ''' matches, so that color is final.
    ''' </summary>
    Private Sub Nombre22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre22.Click
        If tampon.Text = "verte" Then
            Nombre22.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre22.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre22.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre22.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre22.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre22.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre22.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre22.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre22.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre22.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre22.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' A painted Nombre23 keeps its color when the color controls change selection. Only another
    ''' click on Nombre23 itself can recolor it.
    ''' </summary>
    Private Sub Nombre23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre23.Click
        If tampon.Text = "verte" Then
            Nombre23.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre23.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre23.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre23.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre23.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre23.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre23.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre23.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre23.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre23.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre23.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'noire': the fourth block fires and Nombre24 becomes Color.Black.
    ''' </summary>
    Private Sub Nombre24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre24.Click
        If tampon.Text = "verte" Then
            Nombre24.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre24.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre24.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre24.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre24.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre24.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre24.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre24.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre24.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre24.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre24.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'bleue': the seventh block sets Color.Blue on Nombre25. The blocks for 'verte'
    ''' through 'rose' run before it and change nothing.
    ''' </summary>
    Private Sub Nombre25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre25.Click
        If tampon.Text = "verte" Then
            Nombre25.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre25.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre25.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre25.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre25.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre25.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre25.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre25.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre25.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre25.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre25.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' The same block order as every other number handler is kept here: green, red, orange, black,
    ''' yellow, pink, blue, violet, brown, sky green, then white.
    ''' </summary>
    Private Sub Nombre26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre26.Click
        If tampon.Text = "verte" Then
            Nombre26.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre26.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre26.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre26.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre26.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre26.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre26.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre26.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre26.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre26.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre26.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'vertciel': Nombre27 is set to Color.LightSeaGreen by the tenth block, and the
    ''' 'blanche' test after it fails.
    ''' </summary>
    Private Sub Nombre27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre27.Click
        If tampon.Text = "verte" Then
            Nombre27.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre27.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre27.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre27.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre27.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre27.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre27.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre27.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre27.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre27.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre27.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example with 'marron' after an earlier 'rouge': the click replaces Red with Brown, because
    ''' each click assigns ForeColor afresh.
    ''' </summary>
    Private Sub Nombre28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre28.Click
        If tampon.Text = "verte" Then
            Nombre28.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre28.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre28.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre28.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre28.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre28.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre28.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre28.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre28.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre28.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre28.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' When tampon holds the name of a color whose control was just unchecked, a click here still
    ''' applies that color. This is because the color handlers write on both checking and
    ''' unchecking.
    ''' </summary>
    Private Sub Nombre29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre29.Click
        If tampon.Text = "verte" Then
            Nombre29.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre29.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre29.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre29.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre29.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre29.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre29.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre29.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre29.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre29.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre29.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Nombre30 is the highest-numbered control in the set. Its handler follows the same eleven
    ''' tests as Nombre0, so the exercise covers thirty-one numbers from 0 to 30.
    ''' </summary>
    Private Sub Nombre30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nombre30.Click
        If tampon.Text = "verte" Then
            Nombre30.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            Nombre30.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            Nombre30.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            Nombre30.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            Nombre30.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            Nombre30.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            Nombre30.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            Nombre30.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            Nombre30.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            Nombre30.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            Nombre30.ForeColor = Color.Silver
        End If
    End Sub
End Class
