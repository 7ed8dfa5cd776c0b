''' <summary>
''' Lets the user pick one of eleven colours with radio buttons and then paint individual letter
''' controls, A to Z, in that colour by clicking them. The choice passes between handlers only
''' through the hidden control tampon. Each colour handler writes a French colour word into
''' tampon.Text. Each letter's Click handler reads that word and maps it to a System.Drawing colour
''' for its own ForeColor. If tampon.Text holds none of the eleven words, letter clicks change
''' nothing. A letter keeps its colour until it is clicked again with another choice.
''' </summary>
Public Class MFColoriageLettre
    ''' <summary>
    ''' Hiding tampon does not stop it from holding data. Its Text can still be written by the
    ''' colour handlers and read by the letter handlers while it is invisible, so the stored keyword
    ''' never shows on screen.
    ''' </summary>
    Private Sub MFColoriageLettre_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Enonce.Visible = True
        BtnLecture1.Visible = True
        tampon.Visible = False
        tampon2.Visible = False
    End Sub

    ''' <summary>
    ''' Each colour handler only stores its keyword in tampon.Text, where the letter Click handlers
    ''' compare it. The spelling must match those comparisons exactly. Changing "verte" here without
    ''' changing all 26 letter tests would make this colour impossible to apply.
    ''' </summary>
    Private Sub CouleurVerte_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles CouleurVerte.CheckedChanged
        ' CheckedChanged is raised both when a button becomes checked and when it becomes
        ' unchecked, and this handler does not test Checked. So tampon ends up holding the word of
        ' whichever colour handler ran last.
        tampon.Text = "verte"
    End Sub

    ''' <summary>
    ''' The word stored here makes the next clicked letter Color.Red.
    ''' </summary>
    Private Sub CouleurRouge_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles CouleurRouge.CheckedChanged
        tampon.Text = "rouge"
    End Sub

    ''' <summary>
    ''' The word stored here makes the next clicked letter Color.Orange.
    ''' </summary>
    Private Sub CouleurOrange_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles CouleurOrange.CheckedChanged
        tampon.Text = "orange"
    End Sub

    ''' <summary>
    ''' "noire" is mapped to Color.Black by every letter handler.
    ''' </summary>
    Private Sub CouleurNoire_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CouleurNoire.CheckedChanged
        tampon.Text = "noire"
    End Sub

    ''' <summary>
    ''' "jaune" is mapped to Color.Yellow by every letter handler.
    ''' </summary>
    Private Sub CouleurJaune_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CouleurJaune.CheckedChanged
        tampon.Text = "jaune"
    End Sub

    ''' <summary>
    ''' "rose" is painted as Color.Magenta by the letter handlers, not as a paler pink.
    ''' </summary>
    Private Sub CouleurRose_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CouleurRose.CheckedChanged
        tampon.Text = "rose"
    End Sub

    ''' <summary>
    ''' "bleue" is mapped to Color.Blue by every letter handler.
    ''' </summary>
    Private Sub CouleurBleue_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CouleurBleue.CheckedChanged
        tampon.Text = "bleue"
    End Sub

    ''' <summary>
    ''' "violette" is mapped to Color.DarkViolet by every letter handler.
    ''' </summary>
    Private Sub CouleurViolette_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CouleurViolette.CheckedChanged
        tampon.Text = "violette"
    End Sub

    ''' <summary>
    ''' "marron" is mapped to Color.Brown by every letter handler.
    ''' </summary>
    Private Sub CouleurMarron_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CouleurMarron.CheckedChanged
        tampon.Text = "marron"
    End Sub

    ''' <summary>
    ''' "vertciel" is a separate keyword from "verte" and selects Color.LightSeaGreen. The letter
    ''' tests compare whole strings, so neither keyword ever matches the other's test.
    ''' </summary>
    Private Sub CouleurVertCiel_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CouleurVertCiel.CheckedChanged
        tampon.Text = "vertciel"
    End Sub

    ''' <summary>
    ''' "blanche" is painted as Color.Silver rather than Color.White by every letter handler.
    ''' </summary>
    Private Sub CouleurBlanche_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CouleurBlanche.CheckedChanged
        tampon.Text = "blanche"
    End Sub

    ''' <summary>
    ''' Sets the text colour of LettreA from the keyword in tampon. The eleven If blocks are
    ''' independent rather than ElseIf, so every test runs on each click. Because the keywords are
    ''' all different, at most one assignment happens. Example: after CouleurVerte is clicked,
    ''' tampon.Text is "verte", the first test matches, LettreA.ForeColor becomes Color.LimeGreen,
    ''' and the other ten tests fail.
    ''' </summary>
    Private Sub LettreA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreA.Click
        ' If tampon.Text is empty or holds any text other than the eleven keywords, no branch
        ' matches. The letter then keeps its current ForeColor, since nothing resets it.
        If tampon.Text = "verte" Then
            LettreA.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreA.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreA.ForeColor = Color.Orange
        End If
        If tampon.Text = "noire" Then
            LettreA.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreA.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreA.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreA.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreA.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreA.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreA.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            ' "blanche" gives Silver here and in every other letter handler, so a silver letter is
            ' the visible result of choosing that button.
            LettreA.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Applies the same word-to-colour mapping as LettreA, but only to LettreB. The handler is
    ''' bound by its Handles clause, so the lowercase b in the method name has no effect. Both the
    ''' Handles clause and the eleven assignments name LettreB directly, so all of them must follow
    ''' if that control is renamed.
    ''' </summary>
    Private Sub Lettreb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreB.Click
        If tampon.Text = "verte" Then
            LettreB.ForeColor = Color.LimeGreen
        End If

        ' Example: after CouleurRouge is clicked, tampon.Text is "rouge", only this test succeeds,
        ' and LettreB turns Color.Red.
        If tampon.Text = "rouge" Then
            LettreB.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreB.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreB.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreB.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreB.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreB.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreB.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreB.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreB.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreB.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Only LettreC changes here. Letters painted earlier keep their colours when the selection
    ''' changes, because each handler writes only to its own control's ForeColor.
    ''' </summary>
    Private Sub Lettrec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreC.Click
        If tampon.Text = "verte" Then
            LettreC.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreC.ForeColor = Color.Red
        End If

        ' Example: after CouleurOrange is clicked, this is the only matching test, so
        ' LettreC.ForeColor becomes Color.Orange.
        If tampon.Text = "orange" Then
            LettreC.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreC.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreC.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreC.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreC.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreC.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreC.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreC.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreC.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Clicking LettreD twice with the same selection assigns the same colour again, so the second
    ''' click has no visible effect.
    ''' </summary>
    Private Sub Lettred_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreD.Click
        If tampon.Text = "verte" Then
            LettreD.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreD.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreD.ForeColor = Color.Orange
        End If

        ' Example: after CouleurNoire is clicked, tampon.Text is "noire" and LettreD is painted
        ' Color.Black, whatever colour it had before.
        If tampon.Text = "noire" Then
            LettreD.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreD.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreD.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreD.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreD.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreD.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreD.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreD.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' A new selection overwrites an old one on the next click. For example, choose "jaune" and
    ''' click LettreE to get Yellow, then choose "bleue" and click again to get Blue.
    ''' </summary>
    Private Sub Lettree_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreE.Click
        If tampon.Text = "verte" Then
            LettreE.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreE.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreE.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreE.ForeColor = Color.Black
        End If
        ' Example: after CouleurJaune is clicked, this test matches "jaune" and LettreE.ForeColor
        ' becomes Color.Yellow.
        If tampon.Text = "jaune" Then
            LettreE.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreE.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreE.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreE.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreE.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreE.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreE.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' The handler ignores sender and names LettreF directly. When its body is copied for another
    ''' letter, every LettreF reference inside it has to be replaced.
    ''' </summary>
    Private Sub Lettref_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreF.Click
        If tampon.Text = "verte" Then
            LettreF.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreF.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreF.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreF.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreF.ForeColor = Color.Yellow
        End If
        ' Example: after CouleurRose is clicked, tampon.Text is "rose" and LettreF is painted
        ' Color.Magenta.
        If tampon.Text = "rose" Then
            LettreF.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreF.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreF.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreF.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreF.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreF.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' The order of the eleven tests does not affect the result. No keyword equals another, so at
    ''' most one branch ever runs.
    ''' </summary>
    Private Sub Lettreg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreG.Click
        If tampon.Text = "verte" Then
            LettreG.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreG.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreG.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreG.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreG.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreG.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreG.ForeColor = Color.Blue
        End If
        ' Example: after CouleurViolette is clicked, tampon.Text is "violette" and LettreG becomes
        ' Color.DarkViolet.
        If tampon.Text = "violette" Then
            LettreG.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreG.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreG.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreG.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Reads tampon.Text afresh on every click, so LettreH always uses the colour selected at the
    ''' moment of the click, not when the form loaded.
    ''' </summary>
    Private Sub Lettreh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreH.Click
        If tampon.Text = "verte" Then
            LettreH.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreH.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreH.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreH.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreH.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreH.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreH.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreH.ForeColor = Color.DarkViolet
        End If
        ' Example: after CouleurMarron is clicked, tampon.Text is "marron" and LettreH becomes
        ' Color.Brown.
        If tampon.Text = "marron" Then
            LettreH.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreH.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreH.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Maps the eleven keywords to the same eleven colours as every other letter handler. A new
    ''' colour needs a new button handler writing its word and a matching If block in all 26 letter
    ''' handlers.
    ''' </summary>
    Private Sub Lettrei_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreI.Click
        If tampon.Text = "verte" Then
            LettreI.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreI.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreI.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreI.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreI.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreI.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreI.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreI.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreI.ForeColor = Color.Brown
        End If
        ' Example: after CouleurVertCiel is clicked, tampon.Text is "vertciel". The "verte" test
        ' above fails because whole strings are compared, and LettreI becomes Color.LightSeaGreen.
        If tampon.Text = "vertciel" Then
            LettreI.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreI.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Paints LettreJ with the current selection. When no colour button's handler has run yet, the
    ''' result depends only on whatever text tampon started with.
    ''' </summary>
    Private Sub Lettrej_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreJ.Click
        If tampon.Text = "verte" Then
            LettreJ.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreJ.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreJ.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreJ.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreJ.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreJ.ForeColor = Color.Magenta
        End If
        ' Example: after CouleurBleue is clicked, tampon.Text is "bleue" and LettreJ becomes
        ' Color.Blue.
        If tampon.Text = "bleue" Then
            LettreJ.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreJ.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreJ.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreJ.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreJ.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' The test is exact string equality, so a keyword with extra spaces or different spelling
    ''' matches no branch, and LettreK is left unchanged.
    ''' </summary>
    Private Sub Lettrek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreK.Click
        If tampon.Text = "verte" Then
            LettreK.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreK.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreK.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreK.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreK.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreK.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreK.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreK.ForeColor = Color.DarkViolet
        End If
        ' Example: after CouleurMarron is clicked, this branch alone runs and LettreK.ForeColor
        ' becomes Color.Brown.
        If tampon.Text = "marron" Then
            LettreK.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreK.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreK.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Changes only ForeColor, the text colour of LettreL. Its background and other properties are
    ''' never touched by this class.
    ''' </summary>
    Private Sub Lettrel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreL.Click
        If tampon.Text = "verte" Then
            LettreL.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreL.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreL.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreL.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreL.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreL.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreL.ForeColor = Color.Blue
        End If
        ' Example: after CouleurViolette is clicked, tampon.Text is "violette" and LettreL turns
        ' Color.DarkViolet.
        If tampon.Text = "violette" Then
            LettreL.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreL.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreL.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreL.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Paints LettreM from tampon. Since all letter handlers read the same control, one colour
    ''' choice can be applied to any number of letters in a row without choosing it again.
    ''' </summary>
    Private Sub Lettrem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreM.Click
        If tampon.Text = "verte" Then
            LettreM.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreM.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreM.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreM.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreM.ForeColor = Color.Yellow
        End If
        ' Example: after CouleurRose is clicked, LettreM and every other letter clicked afterwards
        ' turn Color.Magenta until another colour is chosen.
        If tampon.Text = "rose" Then
            LettreM.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreM.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreM.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreM.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreM.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreM.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Colours LettreN from the selected keyword. The handler has no return value and keeps no
    ''' state of its own; the control's ForeColor is the only record of the result.
    ''' </summary>
    Private Sub Lettren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreN.Click
        If tampon.Text = "verte" Then
            LettreN.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreN.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreN.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreN.ForeColor = Color.Black
        End If
        ' Example: after CouleurJaune is clicked, tampon.Text is "jaune" and LettreN becomes
        ' Color.Yellow.
        If tampon.Text = "jaune" Then
            LettreN.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreN.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreN.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreN.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreN.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreN.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreN.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Applies the current selection to LettreO. Choosing a colour by itself changes no letter;
    ''' only this click performs the painting.
    ''' </summary>
    Private Sub Lettreo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreO.Click
        If tampon.Text = "verte" Then
            LettreO.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreO.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreO.ForeColor = Color.Orange
        End If

        ' Example: after CouleurNoire is clicked, tampon.Text is "noire" and LettreO becomes
        ' Color.Black.
        If tampon.Text = "noire" Then
            LettreO.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreO.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreO.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreO.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreO.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreO.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreO.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreO.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Reads tampon and writes only LettreP.ForeColor, so clicking letters in any order gives the
    ''' same final colours as long as the selection between clicks is the same.
    ''' </summary>
    Private Sub Lettrep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreP.Click
        If tampon.Text = "verte" Then
            LettreP.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreP.ForeColor = Color.Red
        End If

        ' Example: after CouleurOrange is clicked, only this test succeeds and LettreP becomes
        ' Color.Orange.
        If tampon.Text = "orange" Then
            LettreP.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreP.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreP.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreP.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreP.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreP.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreP.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreP.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreP.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Paints LettreQ. As in every letter handler, an unrecognised keyword falls through all eleven
    ''' tests without any error or message.
    ''' </summary>
    Private Sub Lettreq_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreQ.Click
        If tampon.Text = "verte" Then
            LettreQ.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreQ.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreQ.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreQ.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreQ.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreQ.ForeColor = Color.Magenta
        End If
        ' Example: after CouleurBleue is clicked, tampon.Text is "bleue" and LettreQ is painted
        ' Color.Blue.
        If tampon.Text = "bleue" Then
            LettreQ.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreQ.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreQ.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreQ.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreQ.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Applies the selected colour to LettreR only. Letters that are never clicked keep whatever
    ''' ForeColor they had when the form was loaded.
    ''' </summary>
    Private Sub Lettrer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreR.Click
        If tampon.Text = "verte" Then
            LettreR.ForeColor = Color.LimeGreen
        End If

        ' Example: after CouleurRouge is clicked, tampon.Text is "rouge" and LettreR becomes
        ' Color.Red.
        If tampon.Text = "rouge" Then
            LettreR.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreR.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreR.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreR.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreR.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreR.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreR.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreR.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreR.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreR.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Colours LettreS from the keyword in tampon. The control that raised the click is not read
    ''' through sender; the target is always LettreS.
    ''' </summary>
    Private Sub Lettres_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreS.Click
        If tampon.Text = "verte" Then
            LettreS.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreS.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreS.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreS.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreS.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreS.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreS.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreS.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreS.ForeColor = Color.Brown
        End If
        ' Example: after CouleurVertCiel is clicked, tampon.Text is "vertciel" and LettreS becomes
        ' Color.LightSeaGreen.
        If tampon.Text = "vertciel" Then
            LettreS.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreS.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Paints LettreT with the current choice. A letter can be recoloured any number of times, and
    ''' each click replaces the previous colour completely.
    ''' </summary>
    Private Sub Lettret_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreT.Click
        If tampon.Text = "verte" Then
            LettreT.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreT.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreT.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreT.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreT.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreT.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreT.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreT.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreT.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreT.ForeColor = Color.LightSeaGreen
        End If
        ' Example: after CouleurBlanche is clicked, tampon.Text is "blanche" and LettreT becomes
        ' Color.Silver.
        If tampon.Text = "blanche" Then
            LettreT.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Applies the selection to LettreU by the same eleven independent tests used for every letter.
    ''' </summary>
    Private Sub Lettreu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreU.Click
        ' Example: after CouleurVerte is clicked, tampon.Text is "verte", this first test matches,
        ' and LettreU becomes Color.LimeGreen.
        If tampon.Text = "verte" Then
            LettreU.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreU.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreU.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreU.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreU.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreU.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreU.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreU.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreU.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreU.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreU.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Colours LettreV. A change to one colour's mapping, such as using White for "blanche", would
    ''' have to be repeated in each of the 26 handlers to keep the letters consistent.
    ''' </summary>
    Private Sub LettreV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreV.Click
        If tampon.Text = "verte" Then
            LettreV.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreV.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreV.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreV.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreV.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreV.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreV.ForeColor = Color.Blue
        End If
        ' Example: after CouleurViolette is clicked, tampon.Text is "violette" and LettreV becomes
        ' Color.DarkViolet.
        If tampon.Text = "violette" Then
            LettreV.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreV.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreV.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreV.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Paints LettreW from tampon. Each click only sets the ForeColor property, so the result shows
    ''' as the text colour of the control.
    ''' </summary>
    Private Sub LettreW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreW.Click
        If tampon.Text = "verte" Then
            LettreW.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreW.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreW.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreW.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreW.ForeColor = Color.Yellow
        End If
        ' Example: after CouleurRose is clicked, tampon.Text is "rose" and LettreW is painted
        ' Color.Magenta.
        If tampon.Text = "rose" Then
            LettreW.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreW.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreW.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreW.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreW.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreW.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Applies the current selection to LettreX. Text that tampon holds before any colour button is
    ''' used is tested like any other value.
    ''' </summary>
    Private Sub LettreX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreX.Click
        If tampon.Text = "verte" Then
            LettreX.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreX.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreX.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreX.ForeColor = Color.Black
        End If
        ' Example: after CouleurJaune is clicked, this test matches and LettreX becomes
        ' Color.Yellow.
        If tampon.Text = "jaune" Then
            LettreX.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreX.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreX.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreX.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreX.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreX.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreX.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Colours LettreY with the keyword-to-colour table shared by all the letter handlers.
    ''' </summary>
    Private Sub LettreY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreY.Click
        If tampon.Text = "verte" Then
            LettreY.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreY.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreY.ForeColor = Color.Orange
        End If

        ' Example: after CouleurNoire is clicked, tampon.Text is "noire" and LettreY becomes
        ' Color.Black.
        If tampon.Text = "noire" Then
            LettreY.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreY.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreY.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreY.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreY.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreY.ForeColor = Color.Brown
        End If
        If tampon.Text = "vertciel" Then
            LettreY.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreY.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Colours LettreZ, the last of the 26 letter handlers, with the same eleven-way mapping. Any
    ''' keyword added or renamed in the colour handlers must also be changed here.
    ''' </summary>
    Private Sub LettreZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LettreZ.Click
        If tampon.Text = "verte" Then
            LettreZ.ForeColor = Color.LimeGreen
        End If

        If tampon.Text = "rouge" Then
            LettreZ.ForeColor = Color.Red
        End If

        If tampon.Text = "orange" Then
            LettreZ.ForeColor = Color.Orange
        End If

        If tampon.Text = "noire" Then
            LettreZ.ForeColor = Color.Black
        End If
        If tampon.Text = "jaune" Then
            LettreZ.ForeColor = Color.Yellow
        End If
        If tampon.Text = "rose" Then
            LettreZ.ForeColor = Color.Magenta
        End If
        If tampon.Text = "bleue" Then
            LettreZ.ForeColor = Color.Blue
        End If
        If tampon.Text = "violette" Then
            LettreZ.ForeColor = Color.DarkViolet
        End If
        If tampon.Text = "marron" Then
            LettreZ.ForeColor = Color.Brown
        End If
        ' Example: after CouleurVertCiel is clicked, only this test matches "vertciel" and LettreZ
        ' becomes Color.LightSeaGreen.
        If tampon.Text = "vertciel" Then
            LettreZ.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreZ.ForeColor = Color.Silver
        End If
    End Sub

End Class
