''' <summary>
''' Menu form. Each button or list choice sets an exercise window's Visible to True, which shows it
''' modelessly, so this menu stays usable while the exercise is open.
''' </summary>
Public Class InterfaceDevoirF1F5

    ''' <summary>
    ''' The designer only sets the Text "Mathematics", which is not an item, so SelectedIndex stays
    ''' at -1 until the user picks something.
    ''' </summary>
    Private Sub InterfaceDevoirF1F5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order of these adds fixes the indexes tested in MathsHomeWorks_SelectedIndexChanged.
        ' "Conversion" is index 1 and "Factorization" is index 10. Inserting or removing an item
        ' shifts every later index, so both places must change together.
        MathsHomeWorks.Items.Add("Mathematics plays")
        ' Items.Add appends at the end, so each call's position is its index. With "Mathematics
        ' plays" at 0, these ten adds take indexes 1 through 10, which is exactly the range the
        ' selection handler tests.
        MathsHomeWorks.Items.Add("Conversion")
        MathsHomeWorks.Items.Add("Decimal Numbers")
        MathsHomeWorks.Items.Add("Angles")
        ' Index 4, symmetry about a point, pairs with the SelectedIndex = 4 branch that shows
        ' FC1DevoirSymetriePoint. Swapping this line with the other symmetry item at index 6 would
        ' make each choice open the other's window.
        MathsHomeWorks.Items.Add("Symmetry compared to a point")
        MathsHomeWorks.Items.Add("Lines and segments")
        MathsHomeWorks.Items.Add("Symmetry compared to a line")
        MathsHomeWorks.Items.Add("Relative Numbers")
        MathsHomeWorks.Items.Add("Literal calculation")
        MathsHomeWorks.Items.Add("To develop - to reduce")
        ' This last item, at index 10, is the highest value the selection handler checks. An item
        ' added after it would get index 11 and show nothing until a branch for 11 is written.
        MathsHomeWorks.Items.Add("Factorization")

    End Sub
    ''' <summary>
    ''' The handler only sets Visible to True and keeps no state of its own. Calling it again while
    ''' the window is showing leaves that window as it is and opens no second copy.
    ''' </summary>
    Private Sub BtnAdditionMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirAddition.Visible = True
    End Sub

    ''' <summary>
    ''' Like the addition handler, this makes one assignment and checks nothing else. Several
    ''' exercise windows can therefore be shown side by side.
    ''' </summary>
    Private Sub BtnSoustractionMaternelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirSoustraction.Visible = True
    End Sub

    Private Sub BtnControleDevoir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ControleDevoirPrimaire.Visible = True
    End Sub

    Private Sub BtnMultiplicationPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirMultiplication.Visible = True
    End Sub

    Private Sub BtnDivisionPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirDivision.Visible = True
    End Sub

    ''' <summary>
    ''' PrimaireDevoirDecimaux is a different window from FC1DevoirDecimaux, which the maths list
    ''' opens at index 2, so a change to one exercise does not reach the other.
    ''' </summary>
    Private Sub BtnDecimauxPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirDecimaux.Visible = True
    End Sub

    ''' <summary>
    ''' This opens PrimaireDevoirConversion, not FC1DevoirConversion. The maths list opens
    ''' FC1DevoirConversion when "Conversion" at index 1 is chosen.
    ''' </summary>
    Private Sub BtnConversionPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirConversion.Visible = True
    End Sub

    Private Sub BtnCarrePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirCarre.Visible = True
    End Sub

    Private Sub BtnRectanglePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirRectangle.Visible = True
    End Sub

    Private Sub BtnCerclePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirCercle.Visible = True
    End Sub

    Private Sub BtnTrianglePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirTriangle.Visible = True
    End Sub

    Private Sub BtnCommerce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrimaireDevoirCommerce.Visible = True
    End Sub

    ''' <summary>
    ''' The Handles clause names the one button whose Click runs this method. Renaming the method
    ''' leaves that link intact, but renaming the button requires editing the clause.
    ''' </summary>
    Private Sub BtnLettrePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLettrePrimaire.Click
        PrimaireDevoirLettreMot.Visible = True

    End Sub

    Private Sub BtnArticleGenrePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArticleGenrePrimaire.Click
        PrimaireDevoirArticleGenre.Visible = True
    End Sub

    Private Sub BtnAntoSynoHomoPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAntoSynoHomoPrimaire.Click
        PrimaireDevoirAntoSynoHomo.Visible = True
    End Sub

    Private Sub BtnPlurielPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlurielPrimaire.Click
        PrimaireDevoirPluriel.Visible = True
    End Sub

    Private Sub BtnPronomPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPronomPrimaire.Click
        PrimaireDevoirPronom.Visible = True
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, ties this method to the present tense button only.
    ''' </summary>
    Private Sub BtnPreFurImpPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPresentSimpleIndicaPrimaire.Click
        ' The window shown is the present-tense one, which matches the button named in Handles
        ' even though the method name mentions other tenses.
        PrimaireDevoirPresentSimpleIndicatif.Visible = True
    End Sub

    Private Sub BtnFuturSimpleIndicaPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFuturSimpleIndicaPrimaire.Click
        PrimaireDevoirFuturSimpleIndicatif.Visible = True
    End Sub

    Private Sub BtnImparfaitSimpleIndicaPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnImparfaitSimpleIndicaPrimaire.Click
        PrimaireDevoirImparfaitSimpleIndicatif.Visible = True
    End Sub

    Private Sub BtnPasseSimpleIndicaPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPasseSimpleIndicaPrimaire.Click
        PrimaireDevoirPasseSimpleIndicatif.Visible = True
    End Sub

    Private Sub BtnPasseComposeIndicaPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPasseComposeIndicaPrimaire.Click
        PrimaireDevoirPasseComposeIndicatif.Visible = True
    End Sub

    ''' <summary>
    ''' English exercises use windows named with a PrimaireEnglish prefix rather than
    ''' PrimaireDevoir, so a search on the PrimaireDevoir prefix alone misses them.
    ''' </summary>
    Private Sub BtnEnglishArticlesPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnglishArticlesPrimaire.Click
        PrimaireEnglishDevoirArticle.Visible = True
    End Sub

    Private Sub BtnEnglishAntonymPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnglishAntonymPrimaire.Click
        PrimaireEnglishDevoirAntonym.Visible = True
    End Sub

    Private Sub BtnEnglishPresentTensePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnglishPresentTensePrimaire.Click
        PrimaireEnglishDevoirPresent.Visible = True
    End Sub

    Private Sub BtnEnglishHomonymPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnglishHomonymPrimaire.Click
        PrimaireEnglishDevoirHomonym.Visible = True
    End Sub

    Private Sub BtnEnglishPastTensePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnglishPastTensePrimaire.Click
        PrimaireEnglishDevoirPastTense.Visible = True
    End Sub

    Private Sub BtnEnglishPastParticiplePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnglishPastParticiplePrimaire.Click
        PrimaireEnglishDevoirPastParticiple.Visible = True
    End Sub

    Private Sub BtnLesVerbes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLesVerbes.Click
        PrimaireDevoirVerbe.Visible = True
    End Sub

    Private Sub BtnLesAccords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLesAccords.Click
        PrimaireDevoirAccords.Visible = True
    End Sub

    ''' <summary>
    ''' French-to-English and English-to-French each have their own window,
    ''' PrimaireDevoirFrancaisAnglais here and PrimaireDevoirAnglaisFrancais below. Neither one
    ''' takes a direction setting.
    ''' </summary>
    Private Sub BtnFrancaisAnglais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFrancaisAnglais.Click
        PrimaireDevoirFrancaisAnglais.Visible = True
    End Sub

    Private Sub BtnAnglaisFrancais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnglaisFrancais.Click
        PrimaireDevoirAnglaisFrancais.Visible = True
    End Sub

    ''' <summary>
    ''' Levels 1 and 2 of general knowledge open two separate windows, FC1DevoirCultureGenerale and
    ''' FC1DevoirCultureGeneraleN2. The level is chosen by which window is shown, not by a setting
    ''' passed to one window.
    ''' </summary>
    Private Sub BtnCultureGenerale1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCultureGenerale1.Click
        FC1DevoirCultureGenerale.Visible = True
    End Sub

    Private Sub BtnTicN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTicN1.Click
        FC1DevoirTIC.Visible = True
    End Sub

    Private Sub BtnCultureGenerale2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCultureGenerale2.Click
        FC1DevoirCultureGeneraleN2.Visible = True
    End Sub

    ''' <summary>
    ''' TIC follows the same split: level 2 has its own window, FC1DevoirTICN2, separate from the
    ''' one that BtnTicN1 shows.
    ''' </summary>
    Private Sub BtnTicN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTicN2.Click
        FC1DevoirTICN2.Visible = True
    End Sub

    ''' <summary>
    ''' This event fires only when the index actually changes. Picking the item that is already
    ''' selected does not reopen its window; another item must be chosen first.
    ''' </summary>
    Private Sub MathsHomeWorks_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathsHomeWorks.SelectedIndexChanged
        ' Index 0, "Mathematics plays", and index -1 have no branch here and show nothing. At most
        ' one test matches, because the index cannot change while this method runs.
        If (MathsHomeWorks.SelectedIndex = 1) Then
            ' Choosing "Conversion" sets SelectedIndex to 1, so only this test passes and
            ' FC1DevoirConversion is shown. The other nine tests still run but fail.
            FC1DevoirConversion.Visible = True
        End If
        If (MathsHomeWorks.SelectedIndex = 2) Then
            FC1DevoirDecimaux.Visible = True
        End If
        If (MathsHomeWorks.SelectedIndex = 3) Then
            FC1DevoirAngle.Visible = True
        End If
        If (MathsHomeWorks.SelectedIndex = 4) Then
            FC1DevoirSymetriePoint.Visible = True
        End If
        ' Index 5 is "Lines and segments", so FC1DevoirDroiteSegment opens for that item. This
        ' number changes if an item is inserted before it in the Load list.
        If (MathsHomeWorks.SelectedIndex = 5) Then
            FC1DevoirDroiteSegment.Visible = True
        End If
        If (MathsHomeWorks.SelectedIndex = 6) Then
            FC1DevoirSymetrieDroite.Visible = True
        End If
        If (MathsHomeWorks.SelectedIndex = 7) Then
            FC1DevoirNbreRelatif.Visible = True
        End If
        ' Index 8, "Literal calculation", opens FC1DevoirCalculLitte. The next test uses index 9,
        ' "To develop - to reduce", to open FC1DevoirDevelop.
        If (MathsHomeWorks.SelectedIndex = 8) Then
            FC1DevoirCalculLitte.Visible = True
        End If
        If (MathsHomeWorks.SelectedIndex = 9) Then
            FC1DevoirDevelop.Visible = True
        End If
        ' This is the last test and covers the highest index the list holds after Load. Any item
        ' appended to the list needs a new test here with its index.
        If (MathsHomeWorks.SelectedIndex = 10) Then
            FC1DevoirFacto.Visible = True
        End If
    End Sub
End Class
