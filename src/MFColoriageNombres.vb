''' <summary>
''' Lets the user pick a colour from a set of option controls and then paint the text of any of
''' thirty-one number controls, Nombre0 to Nombre30, in that colour by clicking it. The two groups
''' never call each other. They share state only through the Text of the hidden control tampon: each
''' colour handler overwrites it with a lowercase keyword, and each number handler reads it back and
''' maps it to a Color. A click is therefore useful only after a colour has been chosen. Until then,
''' tampon.Text keeps whatever it held when the form loaded, matches none of the keywords, and the
''' clicked number stays unchanged.
''' </summary>
Public Class MFColoriageNombres

    ''' <summary>
    ''' Runs once when the form loads. It shows Enonce and BtnLecture1 and hides tampon and tampon2,
    ''' so the colour keyword held in tampon.Text is never seen or edited by the user.
    ''' </summary>
    Private Sub MFColoriageNombres_Load(sender As Object, e As EventArgs) Handles Me.Load
        Enonce.Visible = True
        BtnLecture1.Visible = True
        ' Hiding tampon does not stop its Text from storing values, so it still works as the store
        ' that every colour handler writes and every Nombre click handler compares against.
        tampon.Visible = False
        tampon2.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the keyword "verte", which every Nombre handler maps to Color.LimeGreen.
    ''' CheckedChanged fires both when a control becomes checked and when it becomes unchecked, and
    ''' this handler does not test Checked. The keyword is therefore written in both cases, and
    ''' tampon.Text ends up holding the keyword of whichever colour control raised its event last.
    ''' </summary>
    Private Sub CouleurVerte_CheckedChanged_1(sender As Object, e As EventArgs) Handles CouleurVerte.CheckedChanged
        tampon.Text = "verte"
    End Sub

    ''' <summary>
    ''' Writes "rouge", which the click handlers map to Color.Red. Like every colour handler, it
    ''' replaces tampon.Text outright, so no earlier choice survives.
    ''' </summary>
    Private Sub CouleurRouge_CheckedChanged_1(sender As Object, e As EventArgs) Handles CouleurRouge.CheckedChanged
        tampon.Text = "rouge"
    End Sub

    ''' <summary>
    ''' Writes "orange", mapped to Color.Orange. This is the only keyword spelled the same as the
    ''' Color member it selects.
    ''' </summary>
    Private Sub CouleurOrange_CheckedChanged_1(sender As Object, e As EventArgs) Handles CouleurOrange.CheckedChanged
        tampon.Text = "orange"
    End Sub

    ''' <summary>
    ''' Writes "noire", mapped to Color.Black. The fourth If block in each Nombre handler tests for
    ''' this keyword.
    ''' </summary>
    Private Sub CouleurNoire_CheckedChanged(sender As Object, e As EventArgs) Handles CouleurNoire.CheckedChanged
        tampon.Text = "noire"
    End Sub

    ''' <summary>
    ''' Writes "jaune", mapped to Color.Yellow. The fifth test in each click handler matches this
    ''' exact lowercase spelling.
    ''' </summary>
    Private Sub CouleurJaune_CheckedChanged(sender As Object, e As EventArgs) Handles CouleurJaune.CheckedChanged
        tampon.Text = "jaune"
    End Sub

    ''' <summary>
    ''' Writes "rose". The click handlers map it to Color.Magenta, not Color.Pink, so the painted
    ''' shade is Magenta's.
    ''' </summary>
    Private Sub CouleurRose_CheckedChanged(sender As Object, e As EventArgs) Handles CouleurRose.CheckedChanged
        tampon.Text = "rose"
    End Sub

    ''' <summary>
    ''' Writes "bleue", which the seventh test in each click handler turns into Color.Blue.
    ''' </summary>
    Private Sub CouleurBleue_CheckedChanged(sender As Object, e As EventArgs) Handles CouleurBleue.CheckedChanged
        tampon.Text = "bleue"
    End Sub

    ''' <summary>
    ''' Writes "violette", mapped to Color.DarkViolet by the eighth test in each click handler.
    ''' </summary>
    Private Sub CouleurViolette_CheckedChanged(sender As Object, e As EventArgs) Handles CouleurViolette.CheckedChanged
        tampon.Text = "violette"
    End Sub

    ''' <summary>
    ''' Writes "marron", mapped to Color.Brown by the ninth test of every Nombre handler.
    ''' </summary>
    Private Sub CouleurMarron_CheckedChanged(sender As Object, e As EventArgs) Handles CouleurMarron.CheckedChanged
        tampon.Text = "marron"
    End Sub

    ''' <summary>
    ''' Writes "vertciel" as one word with no space or capital. The click handlers compare against
    ''' exactly this spelling and map it to Color.LightSeaGreen, so any other spelling would fall
    ''' through all eleven tests and leave the number unchanged.
    ''' </summary>
    Private Sub CouleurVertCiel_CheckedChanged(sender As Object, e As EventArgs) Handles CouleurVertCiel.CheckedChanged
        tampon.Text = "vertciel"
    End Sub

    ''' <summary>
    ''' Writes "blanche". The click handlers map it to Color.Silver rather than Color.White, so this
    ''' choice paints numbers silver.
    ''' </summary>
    Private Sub CouleurBlanche_CheckedChanged(sender As Object, e As EventArgs) Handles CouleurBlanche.CheckedChanged
        tampon.Text = "blanche"
    End Sub

    ''' <summary>
    ''' Paints Nombre0's text in the colour named by tampon.Text. The handler runs eleven separate
    ''' If blocks with no Else, one per keyword. The keywords are all distinct, so at most one
    ''' assignment runs. When tampon.Text matches none of them, ForeColor keeps its previous value.
    ''' The control to paint is named directly rather than taken from sender, so only Nombre0 is
    ''' ever changed here.
    ''' </summary>
    Private Sub Nombre0_Click(sender As Object, e As EventArgs) Handles Nombre0.Click
        ' The order of the eleven tests does not affect the result, because at most one keyword
        ' can equal tampon.Text. Each test still runs even after an earlier one has matched.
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

        ' Last of the eleven tests. If tampon.Text holds anything other than the eleven keywords,
        ' no block has run by this point and Nombre0 keeps the colour it already had.
        If tampon.Text = "blanche" Then
            ' "blanche" selects Silver here and in every other Nombre handler, so changing it to
            ' another shade means editing all thirty-one handlers.
            Nombre0.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Applies the same keyword-to-colour table to Nombre1. For example, after CouleurBleue raises
    ''' CheckedChanged, tampon.Text is "bleue". Clicking Nombre1 then fails the first six tests,
    ''' matches the seventh and sets Color.Blue, and the last four tests fail.
    ''' </summary>
    Private Sub Nombre1_Click(sender As Object, e As EventArgs) Handles Nombre1.Click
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
            ' Same Silver mapping for "blanche" as in Nombre0's handler. The two tables are
            ' independent copies and must be kept in step by hand.
            Nombre1.ForeColor = Color.Silver
        End If
    End Sub

    ''' <summary>
    ''' Paints Nombre2 from tampon.Text. No record of the earlier colour is kept, so a number
    ''' painted Red turns Blue when clicked again after "bleue" has been chosen; the last click
    ''' always wins.
    ''' </summary>
    Private Sub Nombre2_Click(sender As Object, e As EventArgs) Handles Nombre2.Click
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
    ''' Paints Nombre3. Clicking it twice with the same keyword in tampon just assigns the same
    ''' Color again; there is no toggle, undo or click count.
    ''' </summary>
    Private Sub Nombre3_Click(sender As Object, e As EventArgs) Handles Nombre3.Click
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
    ''' Paints Nombre4. For example, with "vertciel" in tampon.Text, the first nine tests fail, the
    ''' tenth sets Color.LightSeaGreen, and the "blanche" test fails.
    ''' </summary>
    Private Sub Nombre4_Click(sender As Object, e As EventArgs) Handles Nombre4.Click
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
    ''' Paints Nombre5 using its own copy of the mapping. Changing which Color a keyword selects
    ''' means editing this block and the matching block in each of the other thirty Nombre handlers,
    ''' or the numbers would disagree.
    ''' </summary>
    Private Sub Nombre5_Click(sender As Object, e As EventArgs) Handles Nombre5.Click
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
    ''' Paints Nombre6. For example, "blanche" in tampon.Text fails the first ten tests and reaches
    ''' only the eleventh, which sets Color.Silver.
    ''' </summary>
    Private Sub Nombre6_Click(sender As Object, e As EventArgs) Handles Nombre6.Click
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
    ''' Paints Nombre7. For example, with "rose" in tampon.Text, the sixth test matches and
    ''' Nombre7's text becomes Color.Magenta; every other test evaluates to False.
    ''' </summary>
    Private Sub Nombre7_Click(sender As Object, e As EventArgs) Handles Nombre7.Click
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
    ''' Paints Nombre8. Only ForeColor is assigned, so the control's Text, BackColor and size are
    ''' never touched by a colour choice.
    ''' </summary>
    Private Sub Nombre8_Click(sender As Object, e As EventArgs) Handles Nombre8.Click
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
    ''' Paints Nombre9. For example, "noire" matches the fourth test and sets Color.Black, which the
    ''' form restores nowhere else, so the number stays black until clicked again with another
    ''' keyword.
    ''' </summary>
    Private Sub Nombre9_Click(sender As Object, e As EventArgs) Handles Nombre9.Click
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
    ''' Paints Nombre10. For example, with "jaune" chosen, the fifth test matches and the text
    ''' becomes Color.Yellow. The handler's structure is identical to the single-digit ones.
    ''' </summary>
    Private Sub Nombre10_Click(sender As Object, e As EventArgs) Handles Nombre10.Click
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
    ''' Paints Nombre11. The sender and e arguments are ignored; the Handles clause ties this method
    ''' only to Nombre11.Click, so clicks elsewhere never reach it.
    ''' </summary>
    Private Sub Nombre11_Click(sender As Object, e As EventArgs) Handles Nombre11.Click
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
    ''' Paints Nombre12. For example, with "marron" in tampon.Text, the ninth test matches and
    ''' assigns Color.Brown; the tenth and eleventh tests still run and fail.
    ''' </summary>
    Private Sub Nombre12_Click(sender As Object, e As EventArgs) Handles Nombre12.Click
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
    ''' Paints Nombre13. Nothing inside the handler writes tampon.Text, so all eleven tests see the
    ''' same value and at most one can succeed.
    ''' </summary>
    Private Sub Nombre13_Click(sender As Object, e As EventArgs) Handles Nombre13.Click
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
    ''' Paints Nombre14. For example, "violette" passes only the eighth test, giving
    ''' Color.DarkViolet.
    ''' </summary>
    Private Sub Nombre14_Click(sender As Object, e As EventArgs) Handles Nombre14.Click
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
    ''' Paints Nombre15. If no colour control has raised CheckedChanged yet, tampon.Text still holds
    ''' its load-time value, none of the tests match, and a click leaves Nombre15 as it was.
    ''' </summary>
    Private Sub Nombre15_Click(sender As Object, e As EventArgs) Handles Nombre15.Click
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
    ''' Paints Nombre16. For example, "orange" matches the third test and sets Color.Orange.
    ''' </summary>
    Private Sub Nombre16_Click(sender As Object, e As EventArgs) Handles Nombre16.Click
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
    ''' Paints Nombre17. For example, "verte" matches the very first test and sets Color.LimeGreen.
    ''' Because the blocks are separate If statements, the remaining ten comparisons are still
    ''' evaluated, but none can be true.
    ''' </summary>
    Private Sub Nombre17_Click(sender As Object, e As EventArgs) Handles Nombre17.Click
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
    ''' Paints Nombre18. Adding a colour takes a new colour control whose handler writes a new
    ''' keyword, plus a matching If block here and in every other Nombre handler. Any handler
    ''' without the block would ignore that colour.
    ''' </summary>
    Private Sub Nombre18_Click(sender As Object, e As EventArgs) Handles Nombre18.Click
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
    ''' Paints Nombre19. For example, "rouge" matches the second test and assigns Color.Red.
    ''' </summary>
    Private Sub Nombre19_Click(sender As Object, e As EventArgs) Handles Nombre19.Click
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
    ''' Paints Nombre20. No code in the form, including the Load handler, resets a ForeColor, so
    ''' colours applied by clicks persist while the form exists.
    ''' </summary>
    Private Sub Nombre20_Click(sender As Object, e As EventArgs) Handles Nombre20.Click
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
    ''' Paints Nombre21. Only the latest selection counts: choosing "jaune" and then "noire" before
    ''' clicking leaves "noire" in tampon, so Nombre21 turns Black.
    ''' </summary>
    Private Sub Nombre21_Click(sender As Object, e As EventArgs) Handles Nombre21.Click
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
    ''' Paints Nombre22 only at click time. Choosing a new colour afterwards does not repaint
    ''' numbers already coloured, because the colour handlers only write tampon.Text.
    ''' </summary>
    Private Sub Nombre22_Click(sender As Object, e As EventArgs) Handles Nombre22.Click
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
    ''' Paints Nombre23. For example, with "orange" in tampon, the third test sets Color.Orange and
    ''' the other ten leave ForeColor alone.
    ''' </summary>
    Private Sub Nombre23_Click(sender As Object, e As EventArgs) Handles Nombre23.Click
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
    ''' Paints Nombre24. The eleven tests follow the same order as the colour handlers' keywords,
    ''' but since the keywords are distinct, reordering them would not change any outcome.
    ''' </summary>
    Private Sub Nombre24_Click(sender As Object, e As EventArgs) Handles Nombre24.Click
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
    ''' Paints Nombre25. For example, "rose" passes the sixth test and gives Color.Magenta, the same
    ''' shade every other number receives for that keyword.
    ''' </summary>
    Private Sub Nombre25_Click(sender As Object, e As EventArgs) Handles Nombre25.Click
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
    ''' Paints Nombre26. Matching relies on whole-string equality between tampon.Text and each
    ''' keyword, so a keyword with any extra character would match nothing.
    ''' </summary>
    Private Sub Nombre26_Click(sender As Object, e As EventArgs) Handles Nombre26.Click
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
    ''' Paints Nombre27. For example, "noire" passes the fourth test only, setting Color.Black.
    ''' </summary>
    Private Sub Nombre27_Click(sender As Object, e As EventArgs) Handles Nombre27.Click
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
    ''' Paints Nombre28. For example, with "blanche" in tampon, the eleventh test sets Color.Silver,
    ''' so this number never becomes pure white.
    ''' </summary>
    Private Sub Nombre28_Click(sender As Object, e As EventArgs) Handles Nombre28.Click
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
    ''' Paints Nombre29. For example, "violette" passes the eighth test and produces
    ''' Color.DarkViolet.
    ''' </summary>
    Private Sub Nombre29_Click(sender As Object, e As EventArgs) Handles Nombre29.Click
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
    ''' Paints Nombre30, the last of the thirty-one click handlers, Nombre0 through Nombre30. All of
    ''' them repeat the same eleven keyword tests against tampon.Text and differ only in which
    ''' control's ForeColor they set.
    ''' </summary>
    Private Sub Nombre30_Click(sender As Object, e As EventArgs) Handles Nombre30.Click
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
            ' As in every other Nombre handler, this final test leaves the colour unchanged when
            ' tampon.Text is not "blanche" and none of the earlier ten tests matched.
            Nombre30.ForeColor = Color.Silver
        End If
    End Sub
End Class
