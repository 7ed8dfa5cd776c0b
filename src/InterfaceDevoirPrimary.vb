''' <summary>
''' Acts as a menu form that opens primary-level exercise forms. Every button Click handler sets
''' Visible to True on one other form, referenced through the Visual Basic default instance of that
''' form's class. Showing a form this way is modeless, so this menu stays open and usable, and
''' several exercise forms can be open at the same time. The handlers share no state and need no
''' call order. Each handler is bound to its button only by its Handles clause. Clicking a button
''' whose form is already visible keeps that single default instance showing rather than opening a
''' second copy.
''' </summary>
Public Class InterfaceDevoirPrimary

    Private Sub InterfaceDevoirPrimary_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Arithmetic topics start here. If a target form has been closed and disposed, the next access
    ''' to its default instance creates a new instance, so the exercise reopens as a fresh form.
    ''' </summary>
    Private Sub BtnAdditionPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnAdditionPrimaire.Click
        PrimaryDevoirAddition.Visible = True
    End Sub

    Private Sub BtnSoustractionPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnSoustractionPrimaire.Click
        PrimaryDevoirSoustraction.Visible = True
    End Sub

    Private Sub BtnMultiplicationPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnMultiplicationPrimaire.Click
        ' The form reference must match the target class name exactly as spelled, including
        ' PrimaryDevoirMultiplivation. A mismatch is a compile error, not a run-time failure.
        PrimaryDevoirMultiplivation.Visible = True
    End Sub

    Private Sub BtnDivisionPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnDivisionPrimaire.Click
        PrimaryDevoirDivision.Visible = True
    End Sub

    Private Sub BtnDecimauxPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnDecimauxPrimaire.Click
        PrimaryDevoirDecimaux.Visible = True
    End Sub

    Private Sub BtnConversionPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnConversionPrimaire.Click
        PrimaryDevoirConversion.Visible = True
    End Sub

    Private Sub BtnCarrePrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnCarrePrimaire.Click
        PrimaryDevoirCarre.Visible = True
    End Sub

    Private Sub BtnRectanglePrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnRectanglePrimaire.Click
        PrimaryDevoirRectangle.Visible = True
    End Sub

    Private Sub BtnCerclePrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnCerclePrimaire.Click
        PrimaryDevoirCercle.Visible = True
    End Sub

    Private Sub BtnTrianglePrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnTrianglePrimaire.Click
        PrimaryDevoirTriangle.Visible = True
    End Sub

    ''' <summary>
    ''' The button name here has no Primaire suffix, unlike the buttons around it. The name in the
    ''' Handles clause must match a WithEvents control declared for this form, or the code does not
    ''' compile.
    ''' </summary>
    Private Sub BtnCommerce_Click(sender As System.Object, e As System.EventArgs) Handles BtnCommerce.Click
        PrimaryDevoirCommerce.Visible = True
    End Sub
    ''' <summary>
    ''' French language topics begin here. The short Object and EventArgs parameter types are the
    ''' same types as the System-qualified ones used by the other handlers.
    ''' </summary>
    Private Sub BtnLettrePrimaire_Click(sender As Object, e As EventArgs) Handles BtnLettrePrimaire.Click
        PrimaryDevoirLettreMot.Visible = True
    End Sub
    Private Sub BtnArticleGenrePrimaire_Click(sender As Object, e As EventArgs) Handles BtnArticleGenrePrimaire.Click
        PrimaryDevoirArticleGenre.Visible = True
    End Sub

    Private Sub BtnAntoSynoHomoPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnAntoSynoHomoPrimaire.Click
        PrimaryDevoirAntoSynoHomo.Visible = True
    End Sub

    Private Sub BtnPlurielPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnPlurielPrimaire.Click
        PrimaryDevoirPluriel.Visible = True
    End Sub

    Private Sub BtnPronomPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnPronomPrimaire.Click
        PrimaryDevoirPronom.Visible = True
    End Sub

    ''' <summary>
    ''' The method name does not match the button name. The Handles clause alone wires this method
    ''' to BtnPresentSimpleIndicaPrimaire, so this is the handler that opens the present-tense form.
    ''' </summary>
    Private Sub BtnPreFurImpPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnPresentSimpleIndicaPrimaire.Click
        PrimaryDevoirPresentSimpleIndicatif.Visible = True
    End Sub

    Private Sub BtnFuturSimpleIndicaPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnFuturSimpleIndicaPrimaire.Click
        PrimaryDevoirFuturSimpleIndicatif.Visible = True
    End Sub

    Private Sub BtnImparfaitSimpleIndicaPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnImparfaitSimpleIndicaPrimaire.Click
        PrimaryDevoirImparfaitSimpleIndicatif.Visible = True
    End Sub

    Private Sub BtnPasseSimpleIndicaPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnPasseSimpleIndicaPrimaire.Click
        PrimaryDevoirPasseSimpleIndicatif.Visible = True
    End Sub

    Private Sub BtnPasseComposeIndicaPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnPasseComposeIndicaPrimaire.Click
        PrimaryDevoirPasseComposeIndicatif.Visible = True
    End Sub


    ''' <summary>
    ''' English topics use handler names ending in Primaire, while their controls end in Primary.
    ''' Each pairing comes only from the Handles clause, so rename the controls and the clauses
    ''' together.
    ''' </summary>
    Private Sub BtnEnglishArticlesPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnglishArticlesPrimary.Click
        PrimaryEnglishDevoirArticle.Visible = True
    End Sub

    Private Sub BtnEnglishAntonymPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnglishAntonymPrimary.Click
        PrimaryEnglishDevoirAntonym.Visible = True
    End Sub

    Private Sub BtnEnglishPresentTensePrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnglishPresentTensePrimary.Click
        PrimaryEnglishDevoirPresent.Visible = True
    End Sub

    Private Sub BtnEnglishHomonymPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnglishHomonymPrimary.Click
        PrimaryEnglishDevoirHomonym.Visible = True
    End Sub

    Private Sub BtnEnglishPastTensePrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnglishPastTensePrimary.Click
        PrimaryEnglishDevoirPastTense.Visible = True
    End Sub

    Private Sub BtnEnglishPastParticiplePrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnglishPastParticiplePrimary.Click
        PrimaryEnglishDevoirPastParticiple.Visible = True
    End Sub

    ''' <summary>
    ''' PrimaryDevoirAccords, opened by the next handler, and PrimaryDevoirAccord, opened by
    ''' BtnAccordPrimaire further down, are separate forms whose names differ by one letter.
    ''' </summary>
    Private Sub BtnLesVerbes_Click(sender As System.Object, e As System.EventArgs) Handles BtnLesVerbes.Click
        PrimaryDevoirVerbe.Visible = True
    End Sub

    Private Sub BtnLesAccords_Click(sender As System.Object, e As System.EventArgs) Handles BtnLesAccords.Click
        PrimaryDevoirAccords.Visible = True
    End Sub

    ''' <summary>
    ''' Each translation direction has its own form, so the two buttons never share an exercise
    ''' instance.
    ''' </summary>
    Private Sub BtnFrancaisAnglais_Click(sender As System.Object, e As System.EventArgs) Handles BtnFrancaisAnglais.Click
        PrimaryDevoirFrancaisAnglais.Visible = True
    End Sub

    Private Sub BtnAnglaisFrancais_Click(sender As System.Object, e As System.EventArgs) Handles BtnAnglaisFrancais.Click
        PrimaryDevoirAnglaisFrancais.Visible = True
    End Sub

    ''' <summary>
    ''' Levels one and two of general culture and TIC open distinct forms, and the N2 suffix marks
    ''' the second level.
    ''' </summary>
    Private Sub BtnCultureGenerale1_Click(sender As System.Object, e As System.EventArgs) Handles BtnCultureGenerale1.Click
        PrimaryDevoirCultureGenerale.Visible = True
    End Sub

    Private Sub BtnTicN1_Click(sender As System.Object, e As System.EventArgs) Handles BtnTicN1.Click
        PrimaryDevoirTIC.Visible = True
    End Sub

    Private Sub BtnCultureGenerale2_Click(sender As System.Object, e As System.EventArgs) Handles BtnCultureGenerale2.Click
        PrimaryDevoirCultureGeneraleN2.Visible = True
    End Sub

    Private Sub BtnTicN2_Click(sender As System.Object, e As System.EventArgs) Handles BtnTicN2.Click
        PrimaryDevoirTICN2.Visible = True
    End Sub

    Private Sub BtnAccordPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnAccordPrimaire.Click
        PrimaryDevoirAccord.Visible = True
    End Sub

    Private Sub BtnAdjectifsPrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnAdjectifsPrimaire.Click
        PrimaryDevoirAdjectifs.Visible = True
    End Sub

    Private Sub BtnAnalyseGrammaticalePrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnAnalyseGrammaticalePrimaire.Click
        PrimaryDevoirAnalyseGrammaticale.Visible = True
    End Sub

    ''' <summary>
    ''' To add a topic, add a button to the designer and a handler in this same pattern that sets
    ''' the new form's Visible to True.
    ''' </summary>
    Private Sub BtnOrthographeAdverbePrimaire_Click(sender As System.Object, e As System.EventArgs) Handles BtnOrthographeAdverbePrimaire.Click
        PrimaryDevoirOrthographeAdverbe.Visible = True
    End Sub

End Class
