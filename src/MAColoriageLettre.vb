''' <summary>
''' Lets the user choose one of eleven colours and then paint any of the letters A to Z in that
''' colour by clicking it. The chosen colour is not kept in a field. Each colour option's
''' CheckedChanged handler writes a fixed French key word into the Text of the hidden tampon
''' control. Each letter's Click handler reads that word back and maps it to a System.Drawing colour
''' for its own ForeColor. The two sides share only these eleven literal strings, so a letter click
''' changes colour only when tampon already holds one of them, and a key spelt differently on one
''' side silently has no effect.
''' </summary>
Public Class MAColoriageLettre
    ' fichier qui permet de colorier les lettres
  
    Private Sub MAColoriageLettre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load only adjusts visibility. It does not reset tampon's text or any letter's ForeColor,
        ' so the values set in the designer are the starting state for the colouring.
        Enonce.Visible = True
        BtnLecture1.Visible = True
        ' Hiding tampon keeps the colour key out of sight. The key still works because the
        ' handlers read and write its Text property whatever its Visible value is.
        tampon.Visible = False
        tampon2.Visible = False
    End Sub

    ''' <summary>
    ''' Checked is never tested, so this runs both when the option becomes checked and when it
    ''' becomes unchecked, and writes "verte" each time. tampon therefore holds the key of whichever
    ''' colour handler ran last. The letter handlers turn "verte" into Color.LimeGreen.
    ''' </summary>
    Private Sub CouleurVerte_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVerte.CheckedChanged
        tampon.Text = "verte"
    End Sub

    ''' <summary>
    ''' Writes "rouge", which every letter handler maps to Color.Red. The spelling must stay exactly
    ''' like this because the letter handlers compare tampon's text with = against their own copy of
    ''' the literal.
    ''' </summary>
    Private Sub CouleurRouge_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurRouge.CheckedChanged
        tampon.Text = "rouge"
    End Sub

    ''' <summary>
    ''' "orange" maps to Color.Orange. Renaming this key means changing the same literal in all 26
    ''' letter handlers, or that colour stops working.
    ''' </summary>
    Private Sub CouleurOrange_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurOrange.CheckedChanged
        tampon.Text = "orange"
    End Sub

    ''' <summary>
    ''' "noire" maps to Color.Black. Like every option here, it overwrites tampon's text rather than
    ''' adding to it, so only one colour key is in effect at any moment.
    ''' </summary>
    Private Sub CouleurNoire_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurNoire.CheckedChanged
        tampon.Text = "noire"
    End Sub

    ''' <summary>
    ''' "jaune" gives Color.Yellow, but only for letters clicked afterwards. Letters already painted
    ''' keep their ForeColor because this handler touches no letter.
    ''' </summary>
    Private Sub CouleurJaune_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurJaune.CheckedChanged
        tampon.Text = "jaune"
    End Sub

    ''' <summary>
    ''' "rose" is mapped by the letter handlers to Color.Magenta, so letters painted with this
    ''' option get Magenta rather than a Pink colour.
    ''' </summary>
    Private Sub CouleurRose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurRose.CheckedChanged
        tampon.Text = "rose"
    End Sub

    ''' <summary>
    ''' "bleue" maps to Color.Blue. The handler is wired with Handles to CouleurBleue alone and
    ''' ignores sender and e, so it always writes the same word whatever raised it.
    ''' </summary>
    Private Sub CouleurBleue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBleue.CheckedChanged
        tampon.Text = "bleue"
    End Sub

    ''' <summary>
    ''' "violette" maps to Color.DarkViolet in every letter handler.
    ''' </summary>
    Private Sub CouleurViolette_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurViolette.CheckedChanged
        tampon.Text = "violette"
    End Sub

    ''' <summary>
    ''' "marron" maps to Color.Brown in every letter handler.
    ''' </summary>
    Private Sub CouleurMarron_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurMarron.CheckedChanged
        tampon.Text = "marron"
    End Sub

    ''' <summary>
    ''' "vertciel" is written as one word, with no space or hyphen, and yields Color.LightSeaGreen.
    ''' Because = compares whole strings, it never matches the "verte" test despite the shared
    ''' prefix, and the two greens stay distinct.
    ''' </summary>
    Private Sub CouleurVertCiel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurVertCiel.CheckedChanged
        tampon.Text = "vertciel"
    End Sub

    ''' <summary>
    ''' "blanche" maps to Color.Silver rather than Color.White, so letters painted with this option
    ''' come out Silver.
    ''' </summary>
    Private Sub CouleurBlanche_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurBlanche.CheckedChanged
        tampon.Text = "blanche"
    End Sub


    ''' <summary>
    ''' Resolves the current colour by testing tampon.Text against each of the eleven keys in turn
    ''' and assigns the matching colour to LettreA.ForeColor. The keys are all different, so at most
    ''' one test succeeds. If tampon holds any other text, no branch runs and the letter keeps its
    ''' previous colour. For example, after the CouleurRose handler has run, tampon is "rose", only
    ''' the sixth test matches, and LettreA turns Magenta.
    ''' </summary>
    Private Sub LettreA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreA.Click
        ' The tests are separate If blocks, not ElseIf, so all eleven comparisons run on every
        ' click even after a match. The result is the same because only one key can equal the
        ' text.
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
        ' This is the last of the eleven keys. If execution passes this test with no match, the
        ' handler ends without assigning anything.
        If tampon.Text = "blanche" Then
            LettreA.ForeColor = Color.Silver
        End If

       
    End Sub

    ''' <summary>
    ''' Same mapping as for LettreA, applied only to LettreB. The sender argument is ignored and the
    ''' control is named directly, so a copy of this handler for another letter must replace every
    ''' LettreB reference. Example: with tampon at "rouge", only the second test passes and LettreB
    ''' becomes Red.
    ''' </summary>
    Private Sub Lettreb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreB.Click
        If tampon.Text = "verte" Then
            LettreB.ForeColor = Color.LimeGreen
        End If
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
    ''' Worked case: after the CouleurOrange handler has run, tampon reads "orange". The third test
    ''' assigns Color.Orange to LettreC, and the other ten comparisons are still evaluated and fail.
    ''' </summary>
    Private Sub Lettrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreC.Click
        If tampon.Text = "verte" Then
            LettreC.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            LettreC.ForeColor = Color.Red
        End If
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
    ''' Clicking LettreD again with the same key assigns the same colour again, so repeated clicks
    ''' have no further visible effect. Only a different key in tampon changes the result.
    ''' </summary>
    Private Sub Lettred_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreD.Click
        If tampon.Text = "verte" Then
            LettreD.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            LettreD.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            LettreD.ForeColor = Color.Orange
        End If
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
    ''' Recolouring simply overwrites. Suppose LettreE was painted with "jaune" (Yellow), then the
    ''' CouleurBleue handler sets tampon to "bleue" and LettreE is clicked again: the seventh test
    ''' replaces the Yellow with Blue. No earlier colour is remembered anywhere, so there is nothing
    ''' to undo to.
    ''' </summary>
    Private Sub Lettree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreE.Click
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
    ''' Only LettreF is changed. Every other letter keeps its colour, so each letter's colour is
    ''' independent state held on its own control rather than in this class.
    ''' </summary>
    Private Sub Lettref_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreF.Click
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
    ''' The match is an exact string comparison with VB's = operator. Under the default binary
    ''' comparison, text such as "Bleue" or "bleue " with a trailing space matches none of the
    ''' eleven tests, and LettreG keeps its colour.
    ''' </summary>
    Private Sub Lettreg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreG.Click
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
    ''' Example: with tampon at "violette", the first seven tests fail, the eighth assigns
    ''' Color.DarkViolet to LettreH, and the remaining three fail.
    ''' </summary>
    Private Sub Lettreh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreH.Click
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
    ''' The key is read from tampon at click time and the colour options are never consulted
    ''' directly. A colour handler also writes its key when its option becomes unchecked, so LettreI
    ''' gets the colour of whichever handler wrote last.
    ''' </summary>
    Private Sub Lettrei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreI.Click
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
        If tampon.Text = "vertciel" Then
            LettreI.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreI.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example: "marron" passes only the ninth test and gives LettreJ Color.Brown.
    ''' </summary>
    Private Sub Lettrej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreJ.Click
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
    ''' Example: "vertciel" passes only the tenth test and gives LettreK Color.LightSeaGreen.
    ''' "verte" would instead stop at the first test with LimeGreen.
    ''' </summary>
    Private Sub Lettrek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreK.Click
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
    ''' Example: "blanche" is checked last, after ten failing comparisons, and gives LettreL
    ''' Color.Silver.
    ''' </summary>
    Private Sub Lettrel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreL.Click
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
    ''' Adding a twelfth colour needs a new option handler that writes a new key, plus a matching If
    ''' here and in the other 25 letter handlers. Without both, clicks made while the new key is
    ''' current leave LettreM unchanged.
    ''' </summary>
    Private Sub Lettrem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreM.Click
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
    ''' Only ForeColor is assigned, so LettreN's text, font, size and background are left exactly as
    ''' they were.
    ''' </summary>
    Private Sub Lettren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreN.Click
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
    ''' Example: "verte" matches the first test and makes LettreO LimeGreen. The remaining ten tests
    ''' run but cannot match.
    ''' </summary>
    Private Sub Lettreo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreO.Click
        If tampon.Text = "verte" Then
            LettreO.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            LettreO.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            LettreO.ForeColor = Color.Orange
        End If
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
    ''' Because at most one key can equal tampon's text, the order of these eleven tests does not
    ''' affect LettreP's final colour. A branch can be moved without changing behaviour.
    ''' </summary>
    Private Sub Lettrep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreP.Click
        If tampon.Text = "verte" Then
            LettreP.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            LettreP.ForeColor = Color.Red
        End If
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
    ''' Example: with "bleue" in tampon, the seventh test sets LettreQ to Color.Blue.
    ''' </summary>
    Private Sub Lettreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreQ.Click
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
    ''' Example: with "jaune" in tampon, the fifth test sets LettreR to Color.Yellow.
    ''' </summary>
    Private Sub Lettrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreR.Click
        If tampon.Text = "verte" Then
            LettreR.ForeColor = Color.LimeGreen
        End If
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
    ''' Example: with "rose" in tampon, the sixth test sets LettreS to Color.Magenta.
    ''' </summary>
    Private Sub Lettres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreS.Click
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
        If tampon.Text = "vertciel" Then
            LettreS.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreS.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' No value is returned and no message is shown. An unrecognised key in tampon is silently
    ''' ignored, and LettreT stays as it was.
    ''' </summary>
    Private Sub Lettret_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreT.Click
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
        If tampon.Text = "blanche" Then
            LettreT.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Example: "orange" reaches the third test and gives LettreU Color.Orange.
    ''' </summary>
    Private Sub Lettreu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreU.Click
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
    ''' Example: "violette" reaches the eighth test and gives LettreV Color.DarkViolet. LettreV
    ''' reacts only to its own Click event.
    ''' </summary>
    Private Sub LettreV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreV.Click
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
    ''' Example: clicking LettreW with "noire" makes it Black; clicking it again after tampon
    ''' changes to "blanche" makes it Silver.
    ''' </summary>
    Private Sub LettreW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreW.Click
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
    ''' Example: "verte" makes LettreX LimeGreen and "vertciel" makes it LightSeaGreen. The two
    ''' greens come from separate keys that never both match.
    ''' </summary>
    Private Sub LettreX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreX.Click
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
    ''' Example: "rouge" passes the second test and sets LettreY to Color.Red.
    ''' </summary>
    Private Sub LettreY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreY.Click
        If tampon.Text = "verte" Then
            LettreY.ForeColor = Color.LimeGreen
        End If
        If tampon.Text = "rouge" Then
            LettreY.ForeColor = Color.Red
        End If
        If tampon.Text = "orange" Then
            LettreY.ForeColor = Color.Orange
        End If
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
    ''' Last of the 26 letter handlers, with the same eleven tests. Example: "bleue" sets LettreZ to
    ''' Color.Blue, and any text outside the eleven keys leaves it untouched.
    ''' </summary>
    Private Sub LettreZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LettreZ.Click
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
        If tampon.Text = "vertciel" Then
            LettreZ.ForeColor = Color.LightSeaGreen
        End If
        If tampon.Text = "blanche" Then
            LettreZ.ForeColor = Color.Silver
        End If
    End Sub


End Class
