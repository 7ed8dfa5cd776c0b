' Lets the user paint seven figures on a form. Picking a color control stores a French color word
' in the hidden control tampon. Clicking a Figure control reads that word and sets that figure's
' BackColor to the matching Color. tampon's Text is the only state the handlers share, so a color
' must be chosen before a click has any effect. The word-to-Color table is repeated in every
' Figure handler, so adding or renaming a color means editing all seven click handlers and adding
' a color handler.
Imports System.Drawing.Color
Public Class MAColoriageFigure
    ''' <summary>
    ''' Runs once when the form loads and sets which controls the user sees before any color or
    ''' figure event fires.
    ''' </summary>
    Private Sub MAColoriageFigure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        enonce.Visible = True
        ' tampon is only a store for the chosen color word. Hiding it does not stop the other
        ' handlers from reading and writing its Text.
        tampon.Visible = False
        tampon2.Visible = False

    End Sub

    ''' <summary>
    ''' Writes "verte", which the Figure handlers map to LimeGreen. The handler does not test the
    ''' Checked state, so it runs on any change of the check state, and tampon keeps whichever word
    ''' was written last.
    ''' </summary>
    Private Sub CouleurVerte_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CouleurVerte.CheckedChanged
        tampon.Text = "verte"
    End Sub

    ''' <summary>
    ''' "rouge" maps to Red in the Figure handlers.
    ''' </summary>
    Private Sub CouleurRouge_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CouleurRouge.CheckedChanged
        tampon.Text = "rouge"
    End Sub

    ''' <summary>
    ''' "orange" maps to Orange.
    ''' </summary>
    Private Sub CouleurOrange_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CouleurOrange.CheckedChanged
        tampon.Text = "orange"
    End Sub

    ''' <summary>
    ''' "noire" maps to Black.
    ''' </summary>
    Private Sub CouleurNoire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurNoire.CheckedChanged
        tampon.Text = "noire"
    End Sub

    ''' <summary>
    ''' "jaune" maps to Yellow.
    ''' </summary>
    Private Sub CouleurJaune_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurJaune.CheckedChanged
        tampon.Text = "jaune"

    End Sub

    ''' <summary>
    ''' "rose" is mapped to Magenta by the Figure handlers.
    ''' </summary>
    Private Sub CouleurRose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurRose.CheckedChanged
        tampon.Text = "rose"

    End Sub

    ''' <summary>
    ''' "bleue" maps to Blue.
    ''' </summary>
    Private Sub CouleurBleue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBleue.CheckedChanged
        tampon.Text = "bleue"

    End Sub

    ''' <summary>
    ''' "violette" maps to DarkViolet.
    ''' </summary>
    Private Sub CouleurViolette_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurViolette.CheckedChanged
        tampon.Text = "violette"

    End Sub

    ''' <summary>
    ''' "marron" maps to Brown.
    ''' </summary>
    Private Sub CouleurMarron_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurMarron.CheckedChanged
        tampon.Text = "marron"

    End Sub

    ''' <summary>
    ''' Written as the single word "vertciel" with no space. The Figure handlers compare against
    ''' exactly this spelling and map it to LightSeaGreen.
    ''' </summary>
    Private Sub CouleurVertCiel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVertCiel.CheckedChanged
        tampon.Text = "vertciel"

    End Sub

    ''' <summary>
    ''' "blanche" maps to White, so a figure can be painted white again after being colored.
    ''' </summary>
    Private Sub CouleurBlanche_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBlanche.CheckedChanged
        tampon.Text = "blanche"

    End Sub

    ''' <summary>
    ''' Paints Figure1 from the word in tampon. The eleven If lines are tested in turn, and because
    ''' the words all differ, at most one matches. For example, after the rose control was picked,
    ''' tampon holds "rose" and Figure1 turns Magenta. If no color has been picked yet, or the text
    ''' matches none of the words, BackColor stays unchanged.
    ''' </summary>
    Private Sub Figure1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure1.Click
        ' Compares against the exact word stored by the color handlers, so any change of spelling
        ' there must be copied here and into the six other Figure handlers.
        If tampon.Text = "verte" Then Figure1.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Figure1.BackColor = Color.Red
        If tampon.Text = "orange" Then Figure1.BackColor = Color.Orange
        If tampon.Text = "noire" Then Figure1.BackColor = Color.Black
        If tampon.Text = "jaune" Then Figure1.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Figure1.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Figure1.BackColor = Color.Blue
        If tampon.Text = "violette" Then Figure1.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Figure1.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Figure1.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Figure1.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Same mapping as Figure1_Click, applied to Figure2. Only the clicked figure changes; the
    ''' others keep their colors.
    ''' </summary>
    Private Sub Figure2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure2.Click
        If tampon.Text = "verte" Then Figure2.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Figure2.BackColor = Color.Red
        If tampon.Text = "orange" Then Figure2.BackColor = Color.Orange
        If tampon.Text = "noire" Then Figure2.BackColor = Color.Black
        If tampon.Text = "jaune" Then Figure2.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Figure2.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Figure2.BackColor = Color.Blue
        If tampon.Text = "violette" Then Figure2.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Figure2.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Figure2.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Figure2.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Same mapping for Figure3. Clicking it again with the same word assigns the same color, with
    ''' no visible change.
    ''' </summary>
    Private Sub Figure3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure3.Click
        If tampon.Text = "verte" Then Figure3.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Figure3.BackColor = Color.Red
        If tampon.Text = "orange" Then Figure3.BackColor = Color.Orange
        If tampon.Text = "noire" Then Figure3.BackColor = Color.Black
        If tampon.Text = "jaune" Then Figure3.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Figure3.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Figure3.BackColor = Color.Blue
        If tampon.Text = "violette" Then Figure3.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Figure3.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Figure3.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Figure3.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Same mapping for Figure4. The stored word is not cleared after a click, so one choice of
    ''' color can paint several figures in a row.
    ''' </summary>
    Private Sub Figure4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure4.Click
        If tampon.Text = "verte" Then Figure4.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Figure4.BackColor = Color.Red
        If tampon.Text = "orange" Then Figure4.BackColor = Color.Orange
        If tampon.Text = "noire" Then Figure4.BackColor = Color.Black
        If tampon.Text = "jaune" Then Figure4.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Figure4.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Figure4.BackColor = Color.Blue
        If tampon.Text = "violette" Then Figure4.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Figure4.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Figure4.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Figure4.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Same mapping for Figure5. A figure that is already colored is simply overwritten by the
    ''' current choice.
    ''' </summary>
    Private Sub Figure5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure5.Click
        If tampon.Text = "verte" Then Figure5.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Figure5.BackColor = Color.Red
        If tampon.Text = "orange" Then Figure5.BackColor = Color.Orange
        If tampon.Text = "noire" Then Figure5.BackColor = Color.Black
        If tampon.Text = "jaune" Then Figure5.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Figure5.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Figure5.BackColor = Color.Blue
        If tampon.Text = "violette" Then Figure5.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Figure5.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Figure5.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Figure5.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Same mapping for Figure6. Its color depends only on the word in tampon at the moment of the
    ''' click.
    ''' </summary>
    Private Sub Figure6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure6.Click
        If tampon.Text = "verte" Then Figure6.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Figure6.BackColor = Color.Red
        If tampon.Text = "orange" Then Figure6.BackColor = Color.Orange
        If tampon.Text = "noire" Then Figure6.BackColor = Color.Black
        If tampon.Text = "jaune" Then Figure6.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Figure6.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Figure6.BackColor = Color.Blue
        If tampon.Text = "violette" Then Figure6.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Figure6.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Figure6.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Figure6.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Same mapping for Figure7, the last of the seven figures that read tampon.
    ''' </summary>
    Private Sub Figure7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure7.Click
        If tampon.Text = "verte" Then Figure7.BackColor = Color.LimeGreen
        If tampon.Text = "rouge" Then Figure7.BackColor = Color.Red
        If tampon.Text = "orange" Then Figure7.BackColor = Color.Orange
        If tampon.Text = "noire" Then Figure7.BackColor = Color.Black
        If tampon.Text = "jaune" Then Figure7.BackColor = Color.Yellow
        If tampon.Text = "rose" Then Figure7.BackColor = Color.Magenta
        If tampon.Text = "bleue" Then Figure7.BackColor = Color.Blue
        If tampon.Text = "violette" Then Figure7.BackColor = Color.DarkViolet
        If tampon.Text = "marron" Then Figure7.BackColor = Color.Brown
        If tampon.Text = "vertciel" Then Figure7.BackColor = Color.LightSeaGreen
        If tampon.Text = "blanche" Then Figure7.BackColor = Color.White

    End Sub
End Class
