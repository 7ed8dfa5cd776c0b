''' <summary>
''' Runs a timed fraction exercise. Choosing a level in Niveau or pressing BtnOperation draws random
''' integers, writes the question into the Nbre labels and keeps the expected answer and
''' intermediate values in hidden Tampon and TamponOk labels. It also starts Timer1 with Chrono at
''' 180. BtnReponse then reveals the worked answer from those hidden labels, compares the typed
''' Reponse boxes with it as text, shows either the found or the missed feedback and stops the
''' timer. Timer1_Tick counts Chrono down and ends the attempt at zero. The selected index alone
''' picks the generation and checking branch, so the list order built in Load must match the index
''' tests in all three handlers.
''' </summary>
Public Class C1Fraction
    ''' <summary>
    ''' Hides every feedback element and answer reveal and shows only masquer, so no part of an
    ''' exercise appears before a level is chosen.
    ''' </summary>
    Private Sub C1Fraction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        masquerAddition.Visible = False
        masquerSimplification.Visible = False
        masquerSimplification2.Visible = False
        reduire.Visible = False
        BtnOperation.Visible = False
        BtnReponse.Visible = False
        ' The answer boxes start enabled. Each check or timeout later disables them, and only
        ' drawing a new exercise enables them again.
        Reponse1N.Enabled = True
        Reponse1D.Enabled = True

        Reponse2N.Enabled = True
        Reponse2D.Enabled = True

        ' The Tampon labels carry the expected answer and intermediate values from generation to
        ' checking. They must stay hidden or the solution shows during the exercise.
        TamponOkN.Visible = False
        TamponOkD.Visible = False
        TamponOkN1.Visible = False
        TamponOkD1.Visible = False

        Tampon5.Visible = False
        Tampon6.Visible = False
        Tampon7.Visible = False
        Tampon8.Visible = False

        RaterReste.Visible = False
        simplifier.Visible = False
        simplifier.Visible = False
        ' The position of each entry fixes its SelectedIndex: Choix is 0, Simplification 1, and so
        ' on up to Division at 9. The handlers test these exact numbers.
        Dim Choix As String = "Choix"
        Dim Simplification As String = "Simplification"
        Dim Reduire_Au_Meme_Denominateur As String = "Réduire au même dénominateur"
        Dim Comparaison As String = "Comparaison"
        Dim Addition_ As String = "Addition avec même dénominateur"
        Dim Soustraction_ As String = "Soustraction avec même dénominateur"
        Dim Addition__ As String = "Addition"
        Dim Soustraction__ As String = "Soustraction"
        Dim Multiplication As String = "Multiplication"
        Dim Division As String = "Division"

        Niveau.Items.AddRange(New Object() {Choix, Simplification, Reduire_Au_Meme_Denominateur, Comparaison, Addition_, Soustraction_, Addition__, Soustraction__, Multiplication, Division})
        ' Setting index 0 raises SelectedIndexChanged, but index 0 matches none of its branches,
        ' so no exercise is drawn until the user picks a real level.
        Niveau.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Draws a new exercise whenever the level changes. Each If block below is separate, but only
    ''' the one matching the current index runs.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        ' Randomize reseeds Rnd from the system timer, so the draws differ from one run to the
        ' next.
        Randomize()
        ' Int(20 * Rnd()) yields 0 to 19, so H and G range from 0 to 19. F and B get +1, range
        ' from 1 to 20 and are never zero as denominators.
        Dim H As Integer = Int((20 - 0) * Rnd() + 0)
        Dim F As Integer = Int((20 - 0) * Rnd() + 0) + 1
        Dim G As Integer = Int((20 - 0) * Rnd() + 0)
        Dim B As Integer = Int((20 - 0) * Rnd() + 0) + 1
        Dim C As Integer
        Dim I As Integer = Int((20 - 0) * Rnd() + 0) + 1
        ' J is 0 to 4, K is 2 to 11, L is 2 to 51, and N picks one of the three cases 0, 1 or 2.
        Dim J As Integer = Int((5 - 0) * Rnd() + 0)
        Dim K As Integer = Int((10 - 0) * Rnd() + 0) + 2
        Dim L As Integer = Int((50 - 0) * Rnd() + 0) + 2
        Dim M As Integer
        Dim N As Integer = Int((3 - 0) * Rnd() + 0)

        ' Simplification shows L*C over L*M and expects C over M, with L as the common factor.
        If Niveau.SelectedIndex() = 1 Then
            ' Each level restarts the countdown from 180, and Timer1_Tick decrements this text.
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification.Visible = True
            masquerSimplification2.Visible = True
            masquerAddition.Visible = False

            Chrono.Visible = True
            ' Clearing the answer boxes and the reveal labels removes the previous attempt before
            ' the new question appears.
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            Nbre3.Text = ""
            Nbre4.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "="

            ' For N = 0 with K = 3 and L = 4, C = 6 and M = 7, so the question is 24/28 and the
            ' answer is 6/7. For N = 2 the same K gives M = 5, so the question is 24/20 and the
            ' answer is 6/5.
            If N = 0 Then
                C = 2 * K
                M = C + 1
            ElseIf N = 1 Then
                ' C is still 0 here because it was only declared, so C becomes 1. With K = 3 and L
                ' = 4 the question is 4/24 and the answer is 1/6.
                M = 2 * K
                C = C + 1
            ElseIf N = 2 Then
                C = 2 * K
                M = C - 1
            End If

            ' The integer products are turned into text when assigned, and the checker later
            ' compares these strings with the typed answer.
            Nbre1.Text = L * C
            Nbre2.Text = L * M
            ' Tampon5 keeps L so that a failed check can tell the user which factor was divided
            ' out.
            Tampon5.Text = L
            TamponOkN.Text = C
            TamponOkD.Text = M
        End If
        ' Same-denominator reduction turns a/b and c/d into a·d/(b·d) and c·b/(d·b), so both
        ' expected denominators equal F*B.
        If Niveau.SelectedIndex() = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquerSimplification.Visible = False
            masquerSimplification2.Visible = False
            reduire.Visible = True
            masquerAddition.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            Reponse2N.Enabled = True
            Reponse2D.Enabled = True
            simplifier.Visible = False
            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Reponse2N.Text = ""
            Reponse2D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "et"
            Signes2.Text = "et"

            ' With H = 1, F = 2, G = 3 and B = 4 the question shows 1/2 and 3/4, and the expected
            ' pair is 4/8 and 6/8.
            Nbre1.Text = H
            Nbre2.Text = F
            Nbre3.Text = G
            Nbre4.Text = B
            ' Tampon5 to Tampon8 are the four expected values, checked against Reponse1N,
            ' Reponse1D, Reponse2N and Reponse2D in that order.
            Tampon5.Text = H * B

            Tampon6.Text = F * B
            Tampon7.Text = G * F
            Tampon8.Text = F * B
        End If

        ' Comparison brings both fractions to denominator F*B as in level 2. The larger numerator
        ' over that denominator is the expected answer.
        If Niveau.SelectedIndex() = 3 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            reduire.Visible = True
            masquerSimplification2.Visible = True
            masquerAddition.Visible = False

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "et"
            Signes2.Text = "et"
            enonce.Text = "Le plus grand"
            Nbre1.Text = H
            Nbre2.Text = F
            Nbre3.Text = G
            Nbre4.Text = B
            Tampon5.Text = H * B
            Tampon6.Text = F * B
            Tampon7.Text = G * F
            Tampon8.Text = F * B
            masquerSimplification.Visible = False
            ' Int turns the stored text back into numbers for Math.Max. With 4/8 and 6/8 the
            ' expected answer becomes 6 over 8.
            TamponOkN.Text = Math.Max(Int(Tampon5.Text), Int(Tampon7.Text))
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        ' Addition with a shared denominator: both fractions use F, so the answer is H + G over F,
        ' left unreduced.
        If Niveau.SelectedIndex() = 4 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = True
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "+"
            Signes2.Text = "+"
            ' This level writes directly into Nbre5 to Nbre8 instead of Nbre1 to Nbre4. For this
            ' level BtnReponse only makes these labels visible.
            Nbre5.Text = H
            Nbre6.Text = F
            Nbre7.Text = G
            Nbre8.Text = F
            ' TamponOkN1 holds the unevaluated sum as text for the reveal. With H = 3, G = 5 and F
            ' = 7 it reads "3 + 5" over 7, and the answer is 8/7.
            TamponOkN1.Text = Int(Nbre5.Text).ToString + " + " + Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = (Int(Nbre5.Text) + Int(Nbre7.Text))
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' Subtraction with the shared denominator F. The numerators H + J + 5 and H - J + 5 differ
        ' by exactly 2J.
        If Niveau.SelectedIndex() = 5 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = True

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "-"
            Signes2.Text = "-"
            ' The smaller numerator is at least 0 - 4 + 5 = 1, so neither term is negative and the
            ' result 2J is never negative. With J = 0 the expected numerator is 0.
            Nbre5.Text = H + J + 5
            Nbre6.Text = F
            Nbre7.Text = H - J + 5
            Nbre8.Text = F
            TamponOkN1.Text = Int(Nbre5.Text).ToString + " - " + Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) - Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' Addition with different denominators, built from the same cross products as level 2 and
        ' then summed over F*B.
        If Niveau.SelectedIndex() = 6 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = False

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "+"
            Signes2.Text = "+"

            Nbre1.Text = H
            Nbre2.Text = F
            Nbre3.Text = G
            Nbre4.Text = B
            Tampon5.Text = H * B
            Tampon6.Text = F * B
            Tampon7.Text = G * F
            Tampon8.Text = F * B
            ' With H = 1, F = 2, G = 3 and B = 4 the reveal reads "4 + 6" over 8, and the expected
            ' answer is 10/8, left unreduced.
            TamponOkN1.Text = Tampon5.Text.ToString + " + " + Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString
            TamponOkN.Text = (Int(Tampon5.Text) + Int(Tampon7.Text))
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        ' Subtraction with different denominators. The operands are shifted by J and by constants
        ' so that the first fraction is the larger one.
        If Niveau.SelectedIndex() = 7 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = False

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "-"
            Signes2.Text = "-"
            ' Nbre1 = H+J+10 is larger than Nbre3 = H-J+5, and Nbre4 = F+J+10 is larger than Nbre2
            ' = F-J+5. So Nbre1*Nbre4 > Nbre3*Nbre2 and the numerator stays positive. Nbre2 is at
            ' least 1-4+5 = 2.
            Nbre1.Text = H + J + 10
            Nbre2.Text = F - J + 5
            Nbre3.Text = H - J + 5
            Nbre4.Text = F + J + 10
            ' The label strings are converted to numbers implicitly before multiplying. With H =
            ' 5, F = 3 and J = 2 the operands are 17/6 and 8/15, the products are 255, 90 and 48,
            ' and the answer is 207/90.
            Tampon5.Text = Nbre1.Text * Nbre4.Text
            Tampon6.Text = Nbre2.Text * Nbre4.Text
            Tampon7.Text = Nbre3.Text * Nbre2.Text
            Tampon8.Text = Nbre2.Text * Nbre4.Text
            TamponOkN1.Text = Tampon5.Text.ToString + " - " + Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString
            TamponOkN.Text = Int(Tampon5.Text) - Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        ' Multiplication multiplies numerators and denominators separately, giving H*G over F*B
        ' without reduction.
        If Niveau.SelectedIndex() = 8 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = True

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "x"
            Signes2.Text = "x"
            Nbre5.Text = H
            Nbre6.Text = F
            Nbre7.Text = G
            Nbre8.Text = B
            ' Here TamponOkD1 stores the computed denominator product, so only the numerator shows
            ' its factors. With 2/3 x 4/5 the reveal reads "2 x 4" over 15.
            TamponOkN1.Text = Int(Nbre5.Text).ToString + " x " + Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) * Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
        End If

        ' Division inverts the second fraction, so the expected answer is H*B over F*(G + 1).
        If Niveau.SelectedIndex() = 9 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            masquerAddition.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""

            Signes1.Text = ":"
            Signes2.Text = ":"
            Nbre1.Text = H
            Nbre2.Text = F
            ' G + 1 ranges from 1 to 20, so the inverted fraction never has a zero denominator.
            Nbre3.Text = G + 1
            Nbre4.Text = B

            ' Tampon7 takes the second denominator and Tampon8 the second numerator. This is the
            ' inversion that BtnReponse later displays with an x sign.
            Tampon5.Text = Nbre1.Text
            Tampon6.Text = Nbre2.Text
            Tampon7.Text = Nbre4.Text
            Tampon8.Text = Nbre3.Text

            ' With H = 2, F = 3, G = 4 and B = 7 the question is 2/3 : 5/7, the reveal reads "2 x
            ' 7" over "3 x 5", and the answer is 14/15.
            TamponOkN1.Text = Tampon5.Text.ToString + " x " + Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString + " x " + Tampon8.Text.ToString
            TamponOkN.Text = (Int(Tampon5.Text) * Int(Tampon7.Text))
            TamponOkD.Text = (Int(Tampon6.Text) * Int(Tampon8.Text))
        End If

    End Sub

    ''' <summary>
    ''' Checks the typed answer for the current level. It copies the hidden expected values into the
    ''' reveal labels, compares them as text and shows one outcome.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' The reveal is filled before any comparison, so the solution appears whether or not the
        ' answer was right.
        Nbre9.Text = TamponOkN1.Text
        Nbre10.Text = TamponOkD1.Text
        ReponseOkN.Text = TamponOkN.Text
        ReponseOkD.Text = TamponOkD.Text

        ' For levels 4, 5 and 8 the question already sits in Nbre5 to Nbre8, so only their
        ' visibility changes.
        If Niveau.SelectedIndex = 4 Or Niveau.SelectedIndex = 5 Or Niveau.SelectedIndex = 8 Then
            Nbre5.Visible = True
            Nbre6.Visible = True
            Nbre7.Visible = True
            Nbre8.Visible = True
            ' The comparison is string equality on the box text, so " 8" or "08" does not match
            ' "8". An unreduced answer must be typed exactly as generated.
            If Reponse1N.Text = ReponseOkN.Text And Reponse1D.Text = ReponseOkD.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False

            End If

            ' This test is the exact negation of the one above, so for any input exactly one of
            ' the two outcomes is shown.
            If Reponse1N.Text <> ReponseOkN.Text Or Reponse1D.Text <> ReponseOkD.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
            End If
        End If
        ' For levels 6 and 7 the cross-multiplied values are copied into Nbre5 to Nbre8 to show
        ' the common-denominator step.
        If Niveau.SelectedIndex = 6 Or Niveau.SelectedIndex = 7 Then
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            If Reponse1N.Text = ReponseOkN.Text And Reponse1D.Text = ReponseOkD.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
            End If

            If Reponse1N.Text <> ReponseOkN.Text Or Reponse1D.Text <> ReponseOkD.Text Then
                Timer1.Stop()

                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
            End If
        End If
        ' Same-denominator reduction checks the four boxes against Tampon5 to Tampon8 directly.
        ' ReponseOkN and ReponseOkD play no part in this check.
        If Niveau.SelectedIndex = 2 Then
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            ' A single wrong box makes the whole answer wrong. On either outcome all four boxes
            ' are disabled until a new exercise is drawn.
            If Reponse1N.Text = Tampon5.Text And Reponse1D.Text = Tampon6.Text And Reponse2N.Text = Tampon7.Text And Reponse2D.Text = Tampon8.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
                Reponse2N.Enabled = False
                Reponse2D.Enabled = False
            End If

            If Reponse1N.Text <> Tampon5.Text Or Reponse1D.Text <> Tampon6.Text Or Reponse2N.Text <> Tampon7.Text Or Reponse2D.Text <> Tampon8.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
                Reponse2N.Enabled = False
                Reponse2D.Enabled = False
            End If
        End If

        ' Simplification reveals the reduced fraction in Nbre3 and Nbre4, which were cleared when
        ' the exercise was drawn.
        If Niveau.SelectedIndex = 1 Then
            Nbre3.Text = TamponOkN.Text
            Nbre4.Text = TamponOkD.Text

            If Reponse1N.Text = TamponOkN.Text And Reponse1D.Text = TamponOkD.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
            End If

            If Reponse1N.Text <> TamponOkN.Text Or Reponse1D.Text <> TamponOkD.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                ' On a miss, simplifier states the factor L kept in Tampon5, so the user sees what
                ' both terms were divided by.
                simplifier.Visible = True
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False

                simplifier.Text = ("On a simplié par ") + Tampon5.Text.ToString
            End If
        End If
        ' Comparison expects the larger numerator and the shared denominator F*B, as stored in
        ' TamponOkN and TamponOkD.
        If Niveau.SelectedIndex = 3 Then
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            If Reponse1N.Text = TamponOkN.Text And Reponse1D.Text = TamponOkD.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
            End If

            If Reponse1N.Text <> TamponOkN.Text Or Reponse1D.Text <> TamponOkD.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
            End If
        End If

        ' Division switches the second sign to x and shows the inverted second fraction, turning
        ' the division into the multiplication that produced the answer.
        If Niveau.SelectedIndex = 9 Then
            Signes2.Text = "x"
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text

            If Reponse1N.Text = ReponseOkN.Text And Reponse1D.Text = ReponseOkD.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
            End If


            If Reponse1N.Text <> ReponseOkN.Text Or Reponse1D.Text <> ReponseOkD.Text Then
                Timer1.Stop()


                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws a fresh exercise at the selected level. The steps for each level match
    ''' Niveau_SelectedIndexChanged line for line, so a change to one must be copied to the other to
    ''' keep generation and checking consistent.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Randomize()
        Dim H As Integer = Int((20 - 0) * Rnd() + 0)
        Dim F As Integer = Int((20 - 0) * Rnd() + 0) + 1
        Dim G As Integer = Int((20 - 0) * Rnd() + 0)
        Dim B As Integer = Int((20 - 0) * Rnd() + 0) + 1
        Dim C As Integer
        Dim I As Integer = Int((20 - 0) * Rnd() + 0) + 1
        Dim J As Integer = Int((5 - 0) * Rnd() + 0)
        Dim K As Integer = Int((10 - 0) * Rnd() + 0) + 2
        Dim L As Integer = Int((50 - 0) * Rnd() + 0) + 2
        Dim M As Integer
        Dim N As Integer = Int((3 - 0) * Rnd() + 0)

        ' Another simplification case: N = 0, K = 5 and L = 2 give C = 10 and M = 11, a question
        ' of 20/22 and an answer of 10/11.
        If Niveau.SelectedIndex() = 1 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification.Visible = True
            masquerSimplification2.Visible = True
            masquerAddition.Visible = False

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            Nbre3.Text = ""
            Nbre4.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "="

            If N = 0 Then
                C = 2 * K
                M = C + 1
            ElseIf N = 1 Then
                ' C is still 0 when this case is reached, so it always produces numerator 1 over
                ' 2K, and the question is L over 2K·L.
                M = 2 * K
                C = C + 1
            ElseIf N = 2 Then
                C = 2 * K
                M = C - 1
            End If

            ' In each case C and M have no common factor (consecutive integers, or 1 and 2K), so
            ' C/M is fully reduced. Since L is at least 2, the displayed fraction never is.
            Nbre1.Text = L * C
            Nbre2.Text = L * M
            Tampon5.Text = L
            TamponOkN.Text = C
            TamponOkD.Text = M
        End If
        ' H or G can be zero here, giving a 0 numerator whose expected scaled value is also 0.
        If Niveau.SelectedIndex() = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquerSimplification.Visible = False
            masquerSimplification2.Visible = False
            reduire.Visible = True
            masquerAddition.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            Reponse2N.Enabled = True
            Reponse2D.Enabled = True
            simplifier.Visible = False
            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Reponse2N.Text = ""
            Reponse2D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "et"
            Signes2.Text = "et"

            Nbre1.Text = H
            Nbre2.Text = F
            Nbre3.Text = G
            Nbre4.Text = B
            ' With H = 0, F = 5, G = 2 and B = 3 the fractions 0/5 and 2/3 become 0/15 and 10/15.
            Tampon5.Text = H * B

            Tampon6.Text = F * B
            Tampon7.Text = G * F
            Tampon8.Text = F * B
        End If

        ' With H = 7, F = 4, G = 2 and B = 5 the fractions 7/4 and 2/5 become 35/20 and 8/20, so
        ' the expected answer is 35/20.
        If Niveau.SelectedIndex() = 3 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            reduire.Visible = True
            masquerSimplification2.Visible = True
            masquerAddition.Visible = False

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "et"
            Signes2.Text = "et"
            enonce.Text = "Le plus grand"
            Nbre1.Text = H
            Nbre2.Text = F
            Nbre3.Text = G
            Nbre4.Text = B
            Tampon5.Text = H * B
            Tampon6.Text = F * B
            Tampon7.Text = G * F
            Tampon8.Text = F * B
            ' Only the larger numerator is stored, because the denominator is the shared F*B
            ' either way.
            TamponOkN.Text = Math.Max(Int(Tampon5.Text), Int(Tampon7.Text))
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        ' Shared-denominator addition. F fills both Nbre6 and Nbre8, so the two denominators
        ' always match.
        If Niveau.SelectedIndex() = 4 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = True
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "+"
            Signes2.Text = "+"
            Nbre5.Text = H
            Nbre6.Text = F
            Nbre7.Text = G
            Nbre8.Text = F
            TamponOkN1.Text = Int(Nbre5.Text).ToString + " + " + Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = (Int(Nbre5.Text) + Int(Nbre7.Text))
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' With H = 6, J = 3 and F = 9 the question is 14/9 - 8/9, and the expected answer is 6/9.
        If Niveau.SelectedIndex() = 5 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = True

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "-"
            Signes2.Text = "-"
            Nbre5.Text = H + J + 5
            Nbre6.Text = F
            Nbre7.Text = H - J + 5
            Nbre8.Text = F
            TamponOkN1.Text = Int(Nbre5.Text).ToString + " - " + Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) - Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' For H = 2, F = 3, G = 1 and B = 5 the reveal reads "10 + 3" over 15, and the answer is
        ' 13/15.
        If Niveau.SelectedIndex() = 6 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = False

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "+"
            Signes2.Text = "+"

            Nbre1.Text = H
            Nbre2.Text = F
            Nbre3.Text = G
            Nbre4.Text = B
            Tampon5.Text = H * B
            Tampon6.Text = F * B
            Tampon7.Text = G * F
            Tampon8.Text = F * B
            TamponOkN1.Text = Tampon5.Text.ToString + " + " + Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString
            TamponOkN.Text = (Int(Tampon5.Text) + Int(Tampon7.Text))
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        ' With J = 0 the operands reduce to H+10 over F+5 minus H+5 over F+10.
        If Niveau.SelectedIndex() = 7 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = False

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "-"
            Signes2.Text = "-"
            Nbre1.Text = H + J + 10
            Nbre2.Text = F - J + 5
            Nbre3.Text = H - J + 5
            Nbre4.Text = F + J + 10
            Tampon5.Text = Nbre1.Text * Nbre4.Text
            Tampon6.Text = Nbre2.Text * Nbre4.Text
            Tampon7.Text = Nbre3.Text * Nbre2.Text
            Tampon8.Text = Nbre2.Text * Nbre4.Text
            TamponOkN1.Text = Tampon5.Text.ToString + " - " + Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString
            TamponOkN.Text = Int(Tampon5.Text) - Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        ' With H = 0 the expected numerator is 0 and the denominator is still F*B.
        If Niveau.SelectedIndex() = 8 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            masquerAddition.Visible = True

            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""

            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "x"
            Signes2.Text = "x"
            Nbre5.Text = H
            Nbre6.Text = F
            Nbre7.Text = G
            Nbre8.Text = B
            TamponOkN1.Text = Int(Nbre5.Text).ToString + " x " + Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) * Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
        End If

        ' Only the second fraction is inverted. Tampon5 and Tampon6 keep the first fraction as
        ' shown.
        If Niveau.SelectedIndex() = 9 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            masquerAddition.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            simplifier.Visible = False
            masquerSimplification2.Visible = True
            masquerSimplification.Visible = False
            reduire.Visible = False
            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""

            ' The colon is the division sign in the question, and only the check replaces the
            ' second one with x.
            Signes1.Text = ":"
            Signes2.Text = ":"
            Nbre1.Text = H
            Nbre2.Text = F
            Nbre3.Text = G + 1
            Nbre4.Text = B

            Tampon5.Text = Nbre1.Text
            Tampon6.Text = Nbre2.Text
            Tampon7.Text = Nbre4.Text
            Tampon8.Text = Nbre3.Text
            TamponOkN1.Text = Tampon5.Text.ToString + " x " + Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString + " x " + Tampon8.Text.ToString
            TamponOkN.Text = (Int(Tampon5.Text) * Int(Tampon7.Text))
            TamponOkD.Text = (Int(Tampon6.Text) * Int(Tampon8.Text))
        End If

    End Sub

    ''' <summary>
    ''' Counts Chrono down by one each tick: the text is converted to a number, decremented and
    ''' written back. A correct or wrong check stops the timer first, so zero is reached only when
    ''' no answer was checked in time.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' At zero the timer stops and all four answer boxes are disabled, including the second
        ' pair used by level 2. BtnReponse then only reveals the solution and judges whatever text
        ' the boxes already hold.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse1N.Enabled = False
            Reponse1D.Enabled = False
            Reponse2N.Enabled = False
            Reponse2D.Enabled = False

        End If
    End Sub
End Class
