''' <summary>
''' A coloring exercise form: picking one of eleven color options stores a French color word in the
''' hidden text control tampon, and clicking any of seven figures paints that figure in the matching
''' color. tampon is the only state linking the two steps. The option handlers write it, and the
''' figure click handlers read it at click time and compare it against the same eleven literal
''' words. So the words written and the words tested must stay identical, or a click silently does
''' nothing. Each figure keeps its color until it is clicked again with another word.
''' </summary>
Public Class MFColoriageFigure
    
    ''' <summary>
    ''' Sets the starting visibility. The statement control Enonce is shown, while tampon and
    ''' tampon2 are hidden, so tampon can carry the selected color word as form state without ever
    ''' being displayed.
    ''' </summary>
    Private Sub MFColoriageFigure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Enonce.Visible = True
        tampon.Visible = False
        tampon2.Visible = False
    End Sub


    ''' <summary>
    ''' Stores the chosen color as a French word in tampon. The handler doesn't test Checked, so the
    ''' word is written whenever the event fires, whether the control became checked or unchecked.
    ''' tampon keeps the word of whichever color handler ran last.
    ''' </summary>
    Private Sub CouleurVerte_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVerte.CheckedChanged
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
    ''' "vertciel" is a separate word from "verte". The click handlers compare whole strings with =,
    ''' so the shared prefix never makes the "verte" test match.
    ''' </summary>
    Private Sub CouleurVertCiel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVertCiel.CheckedChanged
        tampon.Text = "vertciel"
    End Sub

    ''' <summary>
    ''' Writing "blanche" lets a figure be painted white, the only way shown to cover an earlier
    ''' color.
    ''' </summary>
    Private Sub CouleurBlanche_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBlanche.CheckedChanged
        tampon.Text = "blanche"
    End Sub

    ''' <summary>
    ''' Paints Figure1 with the color named in tampon. The eleven If blocks are independent rather
    ''' than ElseIf, but the words are all distinct, so at most one matches. If tampon holds text
    ''' matching none of them, the click leaves BackColor unchanged.
    ''' </summary>
    Private Sub Figure1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure1.Click

        ' Example: after CouleurVertCiel fires, tampon.Text is "vertciel". This test and the next
        ' eight fail, the tenth matches and sets LightSeaGreen, and the last one fails.
        If tampon.Text = "verte" Then
            Figure1.BackColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            Figure1.BackColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            Figure1.BackColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            Figure1.BackColor = Color.Black
        End If

        If tampon.Text = "jaune" Then
            Figure1.BackColor = Color.Yellow
        End If

        ' The word and the drawn color differ in places: "rose" maps to Magenta, "verte" to
        ' LimeGreen, "violette" to DarkViolet and "vertciel" to LightSeaGreen. This word-to-color
        ' table is repeated in all seven figure handlers, so changing one mapping means editing
        ' the matching If in each of them to keep the figures consistent.
        If tampon.Text = "rose" Then
            Figure1.BackColor = Color.Magenta
        End If

        If tampon.Text = "bleue" Then
            Figure1.BackColor = Color.Blue
        End If

        If tampon.Text = "violette" Then
            Figure1.BackColor = Color.DarkViolet
        End If

        If tampon.Text = "marron" Then
            Figure1.BackColor = Color.Brown
        End If

        If tampon.Text = "vertciel" Then
            Figure1.BackColor = Color.LightSeaGreen
        End If

        If tampon.Text = "blanche" Then
            Figure1.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same lookup as Figure1_Click, applied to Figure2. Only the clicked figure changes; the other
    ''' six keep their colors.
    ''' </summary>
    Private Sub Figure2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure2.Click

        If tampon.Text = "verte" Then
            Figure2.BackColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            Figure2.BackColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            Figure2.BackColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            Figure2.BackColor = Color.Black
        End If

        If tampon.Text = "jaune" Then
            Figure2.BackColor = Color.Yellow
        End If

        If tampon.Text = "rose" Then
            Figure2.BackColor = Color.Magenta
        End If

        If tampon.Text = "bleue" Then
            Figure2.BackColor = Color.Blue
        End If

        If tampon.Text = "violette" Then
            Figure2.BackColor = Color.DarkViolet
        End If

        If tampon.Text = "marron" Then
            Figure2.BackColor = Color.Brown
        End If

        If tampon.Text = "vertciel" Then
            Figure2.BackColor = Color.LightSeaGreen
        End If

        If tampon.Text = "blanche" Then
            Figure2.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same lookup for Figure3. Clicking again with the same word re-applies the same color, and
    ''' choosing another option first repaints it.
    ''' </summary>
    Private Sub Figure3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure3.Click

        If tampon.Text = "verte" Then
            Figure3.BackColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            Figure3.BackColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            Figure3.BackColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            Figure3.BackColor = Color.Black
        End If

        If tampon.Text = "jaune" Then
            Figure3.BackColor = Color.Yellow
        End If

        If tampon.Text = "rose" Then
            Figure3.BackColor = Color.Magenta
        End If

        If tampon.Text = "bleue" Then
            Figure3.BackColor = Color.Blue
        End If

        If tampon.Text = "violette" Then
            Figure3.BackColor = Color.DarkViolet
        End If

        If tampon.Text = "marron" Then
            Figure3.BackColor = Color.Brown
        End If

        If tampon.Text = "vertciel" Then
            Figure3.BackColor = Color.LightSeaGreen
        End If

        If tampon.Text = "blanche" Then
            Figure3.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same lookup for Figure4. A new color word added in the option handlers has no effect here
    ''' unless a matching If is added to this handler too.
    ''' </summary>
    Private Sub Figure4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure4.Click

        If tampon.Text = "verte" Then
            Figure4.BackColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            Figure4.BackColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            Figure4.BackColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            Figure4.BackColor = Color.Black
        End If

        If tampon.Text = "jaune" Then
            Figure4.BackColor = Color.Yellow
        End If

        If tampon.Text = "rose" Then
            Figure4.BackColor = Color.Magenta
        End If

        If tampon.Text = "bleue" Then
            Figure4.BackColor = Color.Blue
        End If

        If tampon.Text = "violette" Then
            Figure4.BackColor = Color.DarkViolet
        End If

        If tampon.Text = "marron" Then
            Figure4.BackColor = Color.Brown
        End If

        If tampon.Text = "vertciel" Then
            Figure4.BackColor = Color.LightSeaGreen
        End If

        If tampon.Text = "blanche" Then
            Figure4.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Same lookup for Figure5. tampon is read when the figure is clicked, so the color used is
    ''' whichever word is current at that moment.
    ''' </summary>
    Private Sub Figure5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure5.Click

        If tampon.Text = "verte" Then
            Figure5.BackColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            Figure5.BackColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            Figure5.BackColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            Figure5.BackColor = Color.Black
        End If

        If tampon.Text = "jaune" Then
            Figure5.BackColor = Color.Yellow
        End If

        If tampon.Text = "rose" Then
            Figure5.BackColor = Color.Magenta
        End If

        If tampon.Text = "bleue" Then
            Figure5.BackColor = Color.Blue
        End If

        If tampon.Text = "violette" Then
            Figure5.BackColor = Color.DarkViolet
        End If

        If tampon.Text = "marron" Then
            Figure5.BackColor = Color.Brown
        End If

        If tampon.Text = "vertciel" Then
            Figure5.BackColor = Color.LightSeaGreen
        End If

        If tampon.Text = "blanche" Then
            Figure5.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same lookup for Figure6, with the same eleven words in the same order as the other figure
    ''' handlers.
    ''' </summary>
    Private Sub Figure6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure6.Click

        If tampon.Text = "verte" Then
            Figure6.BackColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            Figure6.BackColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            Figure6.BackColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            Figure6.BackColor = Color.Black
        End If

        If tampon.Text = "jaune" Then
            Figure6.BackColor = Color.Yellow
        End If

        If tampon.Text = "rose" Then
            Figure6.BackColor = Color.Magenta
        End If

        If tampon.Text = "bleue" Then
            Figure6.BackColor = Color.Blue
        End If

        If tampon.Text = "violette" Then
            Figure6.BackColor = Color.DarkViolet
        End If

        If tampon.Text = "marron" Then
            Figure6.BackColor = Color.Brown
        End If

        If tampon.Text = "vertciel" Then
            Figure6.BackColor = Color.LightSeaGreen
        End If

        If tampon.Text = "blanche" Then
            Figure6.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Same lookup for Figure7, the last figure handler. Every figure uses its own copy of the
    ''' comparison chain rather than a shared method, so every copy must be kept identical.
    ''' </summary>
    Private Sub Figure7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Figure7.Click

        If tampon.Text = "verte" Then
            Figure7.BackColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            Figure7.BackColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            Figure7.BackColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            Figure7.BackColor = Color.Black
        End If

        If tampon.Text = "jaune" Then
            Figure7.BackColor = Color.Yellow
        End If

        If tampon.Text = "rose" Then
            Figure7.BackColor = Color.Magenta
        End If

        If tampon.Text = "bleue" Then
            Figure7.BackColor = Color.Blue
        End If

        If tampon.Text = "violette" Then
            Figure7.BackColor = Color.DarkViolet
        End If

        If tampon.Text = "marron" Then
            Figure7.BackColor = Color.Brown
        End If

        If tampon.Text = "vertciel" Then
            Figure7.BackColor = Color.LightSeaGreen
        End If

        If tampon.Text = "blanche" Then
            Figure7.BackColor = Color.White
        End If

    End Sub


End Class
