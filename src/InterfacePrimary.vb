''' <summary>
''' English-language primary menu with three combo boxes for English, mathematics and general
''' knowledge, and one button that shows InterfaceDevoirPrimary. Load fills each combo with a
''' heading at index 0 and selects it. Each SelectedIndexChanged handler maps indexes 1 and up, in
''' list order, to one form that it makes visible. A combo stays on its last pick and the event
''' needs a change of index, so the same entry cannot reopen its form until another entry is picked.
''' </summary>
Public Class InterfacePrimary

    Private Sub InterfacePrimary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' There are twelve entries: the heading, then eleven topics matched by cases 1 to 11
        ' below; for example, the verb to be, index 10, shows JeuxPAEtre.
        EnglishPA.Items.AddRange(New Object() {"English", "Antonyms", "Synonyms", "Homonyms", "Masculine and feminine", "We do not say", "Present tense", "Past tense", "Future tense", "Grammar", "The verb to be", "Conjugation puzzle"})
        EnglishPA.SelectedIndex = 0
        ' There are nineteen entries, matched by cases 1 to 18; for example, Trade is index 13 and
        ' shows JeuxPACommerce, and Lines is index 14 and shows JeuxPADroite.
        MathsPrimary.Items.AddRange(New Object() {"Mathematics", "Addition", "Subtraction", "Multiplication", "Division", "Fractions", "Writing numbers", "Conversion", "Triangles", "Rectangle", "Circle", "Square", "Rhombus", "Trade", "Lines", "Even numbers", "Odd numbers", "Additions puzzle", "Square roots puzzle"})
        MathsPrimary.SelectedIndex = 0
        ' Here the heading "General knowledge" is index 0, and "General culture" is index 1, which
        ' shows PACulture.
        CulturePA.Items.AddRange(New Object() {"General knowledge", "General culture", "Animals", "ICT"})
        ' Selecting index 0 raises SelectedIndexChanged, which has no case for it, so nothing
        ' opens at load.
        CulturePA.SelectedIndex = 0

    End Sub

    Private Sub EnglishPA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishPA.SelectedIndexChanged
        If EnglishPA.SelectedIndex = 1 Then PAAntonyme.Visible = True
        If EnglishPA.SelectedIndex = 2 Then PASynonyme.Visible = True
        If EnglishPA.SelectedIndex = 3 Then PAHomonyme.Visible = True
        If EnglishPA.SelectedIndex = 4 Then PAMasculinFeminin.Visible = True
        If EnglishPA.SelectedIndex = 5 Then PAOnNeDitPas.Visible = True
        If EnglishPA.SelectedIndex = 6 Then PAPresent.Visible = True
        If EnglishPA.SelectedIndex = 7 Then PAPastTense.Visible = True
        If EnglishPA.SelectedIndex = 8 Then PAFutureTense.Visible = True
        If EnglishPA.SelectedIndex = 9 Then PAGrammar.Visible = True
        If EnglishPA.SelectedIndex = 10 Then JeuxPAEtre.Visible = True
        If EnglishPA.SelectedIndex = 11 Then PAPuzzelConjugaison.Visible = True
    End Sub

    ''' <summary>
    ''' The single-line Ifs all test the same index, so exactly one case matches for each of 1 to 18
    ''' and none matches for 0.
    ''' </summary>
    Private Sub MathsPrimary_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathsPrimary.SelectedIndexChanged
        If MathsPrimary.SelectedIndex = 1 Then JeuxPAAddition.Visible = True
        If MathsPrimary.SelectedIndex = 2 Then JeuxPASoustraction.Visible = True
        If MathsPrimary.SelectedIndex = 3 Then JeuxPAMultiplication.Visible = True
        If MathsPrimary.SelectedIndex = 4 Then JeuxPADivision.Visible = True
        If MathsPrimary.SelectedIndex = 5 Then JeuxPAFraction.Visible = True
        If MathsPrimary.SelectedIndex = 6 Then JeuxPANombre.Visible = True
        If MathsPrimary.SelectedIndex = 7 Then JeuxPAConversion.Visible = True
        If MathsPrimary.SelectedIndex = 8 Then JeuxPATriangle.Visible = True
        If MathsPrimary.SelectedIndex = 9 Then JeuxPARectangle.Visible = True
        If MathsPrimary.SelectedIndex = 10 Then JeuxPACercle.Visible = True
        If MathsPrimary.SelectedIndex = 11 Then JeuxPACarre.Visible = True
        If MathsPrimary.SelectedIndex = 12 Then JeuxPALosange.Visible = True
        If MathsPrimary.SelectedIndex = 13 Then JeuxPACommerce.Visible = True
        If MathsPrimary.SelectedIndex = 14 Then JeuxPADroite.Visible = True
        If MathsPrimary.SelectedIndex = 15 Then JeuxPANbrePair.Visible = True
        If MathsPrimary.SelectedIndex = 16 Then JeuxPANbreImpair.Visible = True
        If MathsPrimary.SelectedIndex = 17 Then PAPuzzelAdditions.Visible = True
        If MathsPrimary.SelectedIndex = 18 Then PAPuzzelRacineCarre.Visible = True
    End Sub

    Private Sub CulturePA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CulturePA.SelectedIndexChanged
        If CulturePA.SelectedIndex = 1 Then PACulture.Visible = True
        If CulturePA.SelectedIndex = 2 Then PAAnimaux.Visible = True
        If CulturePA.SelectedIndex = 3 Then PATic.Visible = True
    End Sub

    Private Sub BtnDevoirPrimary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDevoirPrimary.Click
        InterfaceDevoirPrimary.Visible = True
    End Sub
End Class
