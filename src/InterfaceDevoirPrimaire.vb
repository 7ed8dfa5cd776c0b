''' <summary>
''' Menu form. Each button shows one exercise form through the default instance VB keeps per form
''' class, so a second click reuses the same window instead of opening another. Setting Visible
''' opens it modeless, so the menu and several exercises can stay open together.
''' </summary>
Public Class InterfaceDevoirPrimaire

    ''' <summary>
    ''' Empty Load handler; nothing is prepared before the buttons are used.
    ''' </summary>
    Private Sub InterfaceDevoirPrimaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each handler is bound by its Handles clause, not by its name, so this one runs for
    ''' BtnAdditionPrimaire. Renaming a button in the designer means updating the matching Handles
    ''' clause, or the project no longer compiles.
    ''' </summary>
    Private Sub BtnAdditionPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdditionPrimaire.Click
        ' Closing an exercise window disposes its default instance. The next click then builds a
        ' fresh form, so anything typed before is gone.
        PrimaireDevoirAddition.Visible = True
    End Sub

    Private Sub BtnSoustractionPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSoustractionPrimaire.Click
        ' Referencing PrimaireDevoirSoustraction builds its default instance on first use. Its
        ' Load event runs when this assignment first shows it, not when the menu loads.
        PrimaireDevoirSoustraction.Visible = True
    End Sub

    Private Sub BtnControleDevoir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ControleDevoirPrimaire.Visible = True
    End Sub

    Private Sub BtnMultiplicationPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMultiplicationPrimaire.Click
        ' If the multiplication window is already on screen, assigning True again changes nothing.
        ' Load does not run a second time and what the learner typed stays in place.
        PrimaireDevoirMultiplication.Visible = True
    End Sub

    Private Sub BtnDivisionPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDivisionPrimaire.Click
        PrimaireDevoirDivision.Visible = True
    End Sub

    Private Sub BtnDecimauxPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDecimauxPrimaire.Click
        ' No Owner is set on the exercise window, so it stays independent of the menu. Minimising
        ' the menu leaves the decimals window where it is.
        PrimaireDevoirDecimaux.Visible = True
    End Sub

    Private Sub BtnConversionPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConversionPrimaire.Click
        PrimaireDevoirConversion.Visible = True
    End Sub

    Private Sub BtnCarrePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCarrePrimaire.Click
        ' Each exercise form class keeps its own single default instance. The square, rectangle,
        ' circle and triangle windows can all be open together, but these buttons never create a
        ' second copy of any one of them.
        PrimaireDevoirCarre.Visible = True
    End Sub

    Private Sub BtnRectanglePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRectanglePrimaire.Click
        PrimaireDevoirRectangle.Visible = True
    End Sub

    Private Sub BtnCerclePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerclePrimaire.Click
        PrimaireDevoirCercle.Visible = True
    End Sub

    Private Sub BtnTrianglePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTrianglePrimaire.Click
        ' To add another geometry exercise, create a new form class and point a new button's
        ' handler at that class name. Reusing an existing name would just show the window already
        ' built.
        PrimaireDevoirTriangle.Visible = True
    End Sub

    Private Sub BtnCommerce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCommerce.Click
        ' BtnCommerce has no Primaire suffix, unlike most buttons here. Only the Handles clause
        ' ties it to this method, so the naming difference does not matter at runtime.
        PrimaireDevoirCommerce.Visible = True
    End Sub

    Private Sub BtnLettrePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLettrePrimaire.Click
        ' Button and form names do not have to match. BtnLettrePrimaire opens
        ' PrimaireDevoirLettreMot, so read the target from this assignment rather than from the
        ' button name.
        PrimaireDevoirLettreMot.Visible = True
    End Sub

    Private Sub BtnArticleGenrePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArticleGenrePrimaire.Click
        PrimaireDevoirArticleGenre.Visible = True
    End Sub

    Private Sub BtnAntoSynoHomoPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAntoSynoHomoPrimaire.Click
        ' Antonyms, synonyms and homonyms share one French exercise form,
        ' PrimaireDevoirAntoSynoHomo. The English side, below, has separate antonym and homonym
        ' forms.
        PrimaireDevoirAntoSynoHomo.Visible = True
    End Sub

    Private Sub BtnPlurielPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlurielPrimaire.Click
        PrimaireDevoirPluriel.Visible = True
    End Sub

    Private Sub BtnPronomPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPronomPrimaire.Click
        PrimaireDevoirPronom.Visible = True
    End Sub

    ''' <summary>
    ''' Bound only to BtnPresentSimpleIndicaPrimaire. The future and imperfect buttons have their
    ''' own handlers below.
    ''' </summary>
    Private Sub BtnPreFurImpPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPresentSimpleIndicaPrimaire.Click
        ' Only the Handles clause decides which click reaches this method. Renaming the method to
        ' match its button changes no behaviour.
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

    Private Sub BtnEnglishArticlesPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnglishArticlesPrimaire.Click
        ' The English exercises use the PrimaireEnglishDevoir prefix instead of PrimaireDevoir.
        ' The name written here must be the exact form class name, or the default-instance
        ' reference does not compile.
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
        ' The verbs form is separate from the five tense forms above it. Each has its own
        ' instance, so answers typed in one never appear in another.
        PrimaireDevoirVerbe.Visible = True
    End Sub

    Private Sub BtnLesAccords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLesAccords.Click
        PrimaireDevoirAccords.Visible = True
    End Sub

    Private Sub BtnAdjectifsPrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdjectifsPrimaire.Click
        PrimaireDevoirAdjectifs.Visible = True
    End Sub

    Private Sub BtnAnalyseGrammaticalePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnalyseGrammaticalePrimaire.Click
        PrimaireDevoirAnalyseGrammaticale.Visible = True
    End Sub

    Private Sub BtnOrthographeAdverbePrimaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOrthographeAdverbePrimaire.Click
        PrimaireDevoirOrthographeAdverbe.Visible = True
    End Sub

    Private Sub BtnFrancaisAnglais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFrancaisAnglais.Click
        ' French-to-English and English-to-French are two distinct form classes. Opening one does
        ' not open or reset the other.
        PrimaireDevoirFrancaisAnglais.Visible = True
    End Sub

    Private Sub BtnAnglaisFrancais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnglaisFrancais.Click
        PrimaireDevoirAnglaisFrancais.Visible = True
    End Sub

    ''' <summary>
    ''' The N1 button opens PrimaireDevoirCultureGenerale, with no suffix. Only the N2 form carries
    ''' one.
    ''' </summary>
    Private Sub BtnCultureGenerale1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCultureGenerale1.Click
        ' Level N1 and level N2 of general knowledge are separate classes, each with its own
        ' default instance. Both levels can be open at the same time.
        PrimaireDevoirCultureGenerale.Visible = True
    End Sub

    ''' <summary>
    ''' Same pattern as general knowledge: TIC N1 opens PrimaireDevoirTIC and TIC N2 opens
    ''' PrimaireDevoirTICN2.
    ''' </summary>
    Private Sub BtnTicN1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTicN1.Click
        PrimaireDevoirTIC.Visible = True
    End Sub

    Private Sub BtnCultureGenerale2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCultureGenerale2.Click
        ' This opens the N2 class. Closing it disposes only that instance, so an open N1 window
        ' keeps its state.
        PrimaireDevoirCultureGeneraleN2.Visible = True
    End Sub

    Private Sub BtnTicN2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTicN2.Click
        ' TIC N2 follows the same rule as general knowledge N2: closing this window and clicking
        ' again builds a fresh PrimaireDevoirTICN2.
        PrimaireDevoirTICN2.Visible = True
    End Sub

    Private Sub BtnQuestionnaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuestionnaire.Click
        ' QuestionnairePrimaire follows neither the PrimaireDevoir nor the PrimaireEnglishDevoir
        ' prefix. It is still shown the same modeless way, through its default instance.
        QuestionnairePrimaire.Visible = True
    End Sub

End Class
