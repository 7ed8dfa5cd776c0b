''' <summary>
''' Runs a timed fraction exercise on a Windows form. The Niveau selector picks one of nine exercise
''' kinds, and Niveau_SelectedIndexChanged and BtnOperation_Click draw random integers and build a
''' problem. BtnReponse_Click checks the typed answer, and Timer1_Tick counts Chrono down from 180.
''' The expected values are kept between calls in hidden label controls (the Tampon and TamponOk
''' labels), so the check depends on the last generating call having filled them for the same Niveau
''' index. Answers are graded by comparing the text of the input boxes with the stored text. Either
''' outcome stops Timer1 and disables the inputs until a new problem is drawn.
''' </summary>
Public Class FC1Fraction

    ''' <summary>
    ''' Puts the form in its idle state before any level is picked: feedback pictures and texts, the
    ''' countdown and both action buttons are hidden, the masquer cover is shown, and then the level
    ''' entries are loaded.
    ''' </summary>
    Private Sub FC1Fraction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        ' masquer is the only cover shown at start; every level branch in both generating handlers
        ' hides it again.
        masquer.Visible = True
        masquerAddition.Visible = False
        masquerSimplification.Visible = False
        masquerSimplification2.Visible = False
        reduire.Visible = False
        BtnOperation.Visible = False
        BtnReponse.Visible = False
        ' The inputs start enabled; they are disabled only by a graded answer in BtnReponse_Click
        ' or by the countdown reaching zero in Timer1_Tick.
        Reponse1N.Enabled = True
        Reponse1D.Enabled = True
        Reponse2N.Enabled = True
        Reponse2D.Enabled = True
        ' These hidden labels carry the expected values from the generating handlers to
        ' BtnReponse_Click; nothing in the form ever makes them visible.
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
        ' The order of these entries is the contract with every handler below: index 1 is
        ' simplification through index 9 division, and index 0 has no branch in any handler, so
        ' picking it draws nothing visible and starts no timer.
        Me.Niveau.Items.AddRange(New Object() {"Choice", "Simplification", "To reduce to the same denominator", "Comparison", "Addition with same denominator", "Subtraction with same denominator", "Addition", "Subtraction", "Multiplication", "Division"})
        ' Moving the selection from none to 0 raises SelectedIndexChanged during load; that call
        ' only draws random numbers, because no branch handles index 0.
        Niveau.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a new problem whenever the level changes. All random values are drawn up front
    ''' whatever the level. At most one If block, chosen by SelectedIndex, then runs: it sets which
    ''' panels show, clears old answers and feedback, and writes the operands to the Nbre labels. It
    ''' also stores the expected result in the hidden Tampon and TamponOk labels for
    ''' BtnReponse_Click to read.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged
        ' Reseeds VB's Rnd from the system timer before the draws below.
        Randomize()
        'Define some parameter variables
        Dim A1 As Integer = Int(Rnd() * 20 + 0)
        ' Int(Rnd() * 20) gives 0 to 19, so A1 and B1 may be 0; adding 1 keeps A2 and B2 in 1 to
        ' 20, so neither is ever zero.
        Dim A2 As Integer = Int(Rnd() * 20 + 0) + 1
        Dim B1 As Integer = Int(Rnd() * 20 + 0)
        Dim B2 As Integer = Int(Rnd() * 20 + 0) + 1
        Dim C1, C2, n, Operation, Numerateur, Denominateur As Integer
        Dim A As Integer
        C1 = Int(Rnd() * 20 + 0) + 1
        ' C2 is 0 to 4 and is read only by the two subtraction levels, 5 and 7.
        C2 = Int(Rnd() * 5 + 0)
        ' n is 2 to 11, so the value 2n used in the simplification level runs from 4 to 22.
        n = Int(Rnd() * 10 + 0) + 2
        ' A is the common factor hidden in the simplification problem; it is 2 to 51, so the shown
        ' fraction always has a factor of at least 2 to cancel.
        A = Int(Rnd() * 50 + 0) + 2
        ' Operation is 0, 1 or 2 and picks the shape of the simplification fraction.
        Operation = Int(Rnd() * 3 + 0)
        ' Level 1, simplification: shows a fraction whose numerator and denominator share the
        ' factor A and expects it reduced.
        If Niveau.SelectedIndex = 1 Then

            ' Chrono is the count that Timer1_Tick decrements; resetting it to 180 gives each new
            ' problem a full count even if Timer1 was still running from the previous one.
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
            ' Old inputs and the values revealed by the last check are cleared, so the new problem
            ' starts blank.
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            Nbre3.Text = ""
            Nbre4.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "="
            enonce.Text = "Your answer:"

            'Simplify
            If Operation = 0 Then
                ' 2n and 2n+1 are consecutive integers, so they share no factor and the stored
                ' pair is fully reduced; with n = 3 and A = 4 the problem is 24/28 and the
                ' expected answer 6/7.
                Numerateur = 2 * n
                Denominateur = Numerateur + 1
            ElseIf Operation = 1 Then
                Denominateur = 2 * n
                Numerateur = Numerateur + 1
            ElseIf Operation = 2 Then
                ' 2n and 2n-1 are also consecutive: with n = 3 and A = 4 the problem is 24/20 and
                ' the expected answer 6/5.
                Numerateur = 2 * n
                Denominateur = Numerateur - 1
            End If

            ' Multiplying both parts by A builds the problem shown; the integers go into the label
            ' text through VB's implicit conversion.
            Nbre1.Text = A * Numerateur
            Nbre2.Text = A * Denominateur
            ' A is kept so that a wrong answer can name the factor in the hint. TamponOkN and
            ' TamponOkD hold the reduced fraction that BtnReponse_Click compares against.
            Tampon5.Text = A
            TamponOkN.Text = Numerateur
            TamponOkD.Text = Denominateur
        End If

        ' Level 2, same denominator: both fractions are rewritten over the product of their
        ' denominators, not their least common multiple. The student must enter all four numbers
        ' exactly as stored.
        If Niveau.SelectedIndex = 2 Then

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
            Signes1.Text = "and"
            Signes2.Text = "and"
            enonce.Text = "Your answer:"

            Nbre1.Text = A1
            Nbre2.Text = A2
            Nbre3.Text = B1
            Nbre4.Text = B2
            ' With A1 = 3, A2 = 4, B1 = 5, B2 = 6 the stored pairs are 18/24 and 20/24. Tampon6
            ' and Tampon8 always hold the same product A2*B2.
            Tampon5.Text = A1 * B2
            Tampon6.Text = A2 * B2
            Tampon7.Text = B1 * A2
            Tampon8.Text = A2 * B2
        End If

        ' Level 3, comparison: the expected answer is the larger fraction written over the common
        ' denominator A2*B2, not in its original form.
        If Niveau.SelectedIndex = 3 Then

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
            masquerSimplification.Visible = False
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
            Signes1.Text = "and"
            Signes2.Text = "and"
            enonce.Text = "Largest"

            Nbre1.Text = A1
            Nbre2.Text = A2
            Nbre3.Text = B1
            Nbre4.Text = B2

            Tampon5.Text = A1 * B2
            Tampon6.Text = A2 * B2
            Tampon7.Text = B1 * A2
            Tampon8.Text = A2 * B2

            ' Int turns the label text back into a number and Math.Max picks the larger numerator.
            ' With A1 = 3, A2 = 4, B1 = 5, B2 = 6 the numerators are 18 and 20, so the answer is
            ' 20/24. If they are equal, the answer is that shared numerator.
            TamponOkN.Text = Math.Max(Int(Tampon5.Text), Int(Tampon7.Text))
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        ' Level 4, addition with a shared denominator: both fractions use A2 as denominator, so
        ' the answer is (A1 + B1)/A2 with no reduction.
        If Niveau.SelectedIndex = 4 Then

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
            enonce.Text = "Your answer:"

            'Addition
            Nbre5.Text = A1
            Nbre6.Text = A2
            Nbre7.Text = B1
            Nbre8.Text = A2
            ' TamponOkN1 keeps the unevaluated sum as text, such as 3 + 5, so the check can show
            ' that step in Nbre9 beside the final answer.
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " + " & Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) + Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' Level 5, subtraction with a shared denominator A2.
        If Niveau.SelectedIndex = 5 Then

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
            enonce.Text = "Your answer:"

            'Soustraction
            Nbre5.Text = A1 + C2 + 5
            ' The numerators sit C2 above and below A1 + 5, so their difference is 2*C2, from 0 to
            ' 8, and the second numerator is at least 1. With A1 = 7 and C2 = 3 they are 15 and 9,
            ' and the expected numerator is 6.
            Nbre6.Text = A2
            Nbre7.Text = A1 - C2 + 5
            Nbre8.Text = A2
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " - " & Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) - Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' Level 6, addition with different denominators: the fractions are brought to A2*B2 as in
        ' level 2 and the numerators are added, without reducing.
        If Niveau.SelectedIndex = 6 Then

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
            enonce.Text = "Your answer:"
            Signes1.Text = "+"
            Signes2.Text = "+"

            Nbre1.Text = A1
            Nbre2.Text = A2
            Nbre3.Text = B1
            Nbre4.Text = B2
            Tampon5.Text = A1 * B2
            Tampon6.Text = A2 * B2
            Tampon7.Text = B1 * A2
            Tampon8.Text = A2 * B2

            ' Tampon5 through Tampon8 are shown in Nbre5 to Nbre8 after grading, so they must hold
            ' the rewritten fractions rather than the original operands.
            TamponOkN1.Text = Tampon5.Text.ToString & " + " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString

            ' With A1 = 3, A2 = 4, B1 = 5, B2 = 6 the step is 18 + 20 over 24 and the expected
            ' answer 38/24. An equivalent reduced answer such as 19/12 does not match the text
            ' comparison.
            TamponOkN.Text = Int(Tampon5.Text) + Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        ' Level 7, subtraction with different denominators, built from A1, A2 and C2 only.
        If Niveau.SelectedIndex = 7 Then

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
            enonce.Text = "Your answer:"
            Signes1.Text = "-"
            Signes2.Text = "-"

            ' The offsets keep the first numerator above the second and the second denominator
            ' above the first, so the cross products give a positive result. With A1 = 3, A2 = 4
            ' and C2 = 2 the fractions are 15/7 and 6/16, which become 240/112 minus 42/112, so
            ' the expected answer is 198/112.
            Nbre1.Text = A1 + C2 + 10
            Nbre2.Text = A2 - C2 + 5
            Nbre3.Text = A1 - C2 + 5
            Nbre4.Text = A2 + C2 + 10
            ' Multiplying two label texts relies on VB converting each string to a number; the
            ' product is stored back as text.
            Tampon5.Text = Nbre1.Text * Nbre4.Text
            Tampon6.Text = Nbre2.Text * Nbre4.Text
            Tampon7.Text = Nbre3.Text * Nbre2.Text
            Tampon8.Text = Nbre2.Text * Nbre4.Text
            TamponOkN1.Text = Tampon5.Text.ToString & " - " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString

            TamponOkN.Text = Int(Tampon5.Text) - Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        ' Level 8, multiplication: numerators and denominators are multiplied straight across.
        ' With A1 = 3, A2 = 4, B1 = 5, B2 = 6 the answer is 15/24, and a zero A1 or B1 gives
        ' numerator 0.
        If Niveau.SelectedIndex = 8 Then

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
            enonce.Text = "Your answer:"

            'Multiplication
            Nbre5.Text = A1
            Nbre6.Text = A2
            Nbre7.Text = B1
            Nbre8.Text = B2
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " x " & Int(Nbre7.Text).ToString
            ' The denominator step is already evaluated, while the numerator step stays as text
            ' such as 3 x 5.
            TamponOkD1.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) * Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
        End If

        ' Level 9, division: the second fraction is inverted and multiplied, so the answer is
        ' A1*B2 over A2*(B1 + 1).
        If Niveau.SelectedIndex = 9 Then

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
            enonce.Text = "Your answer:"

            Nbre1.Text = A1
            Nbre2.Text = A2
            ' Adding 1 keeps the divisor's numerator, which becomes a denominator after inversion,
            ' in 1 to 20 and never zero.
            Nbre3.Text = B1 + 1
            Nbre4.Text = B2
            ' Tampon7 takes the divisor's denominator and Tampon8 its numerator, which stores the
            ' inverted divisor. For 3/4 divided by 5/6 (B1 = 4, B2 = 6) the expected answer is
            ' 18/20.
            Tampon5.Text = Nbre1.Text
            Tampon6.Text = Nbre2.Text
            Tampon7.Text = Nbre4.Text
            Tampon8.Text = Nbre3.Text
            TamponOkN1.Text = Tampon5.Text.ToString & " x " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString & " x " & Tampon8.Text.ToString
            TamponOkN.Text = Int(Tampon5.Text) * Int(Tampon7.Text)
            TamponOkD.Text = Int(Tampon6.Text) * Int(Tampon8.Text)
        End If

    End Sub

    ''' <summary>
    ''' Grades the answer for the current level. It first copies the stored step and result into the
    ''' visible Nbre9, Nbre10 and ReponseOk labels, then runs the block for SelectedIndex. Each
    ''' block shows the stored working and compares the input text to the stored text. In both
    ''' outcomes it stops Timer1 and disables the inputs, so the result stands until
    ''' BtnOperation_Click or a level change draws a new problem.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Revealing the expected values before comparing is what lets the blocks for levels 4 to 9
        ' compare the input against ReponseOkN and ReponseOkD.
        Nbre9.Text = TamponOkN1.Text
        Nbre10.Text = TamponOkD1.Text
        ReponseOkN.Text = TamponOkN.Text
        ReponseOkD.Text = TamponOkD.Text

        ' Levels 4, 5 and 8 already wrote their operands to Nbre5 through Nbre8 when the problem
        ' was built, so here those labels are only made visible.
        If Niveau.SelectedIndex = 4 Or Niveau.SelectedIndex = 5 Or Niveau.SelectedIndex = 8 Then
            Nbre5.Visible = True
            Nbre6.Visible = True
            Nbre7.Visible = True
            Nbre8.Visible = True


            ' The comparison is on text, so the input must match the stored digits exactly. A
            ' leading zero, a space, or an equivalent fraction in other terms counts as wrong.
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
            ' This condition is the exact negation of the one above, so exactly one of the two
            ' outcomes runs on each click.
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
        ' Levels 6 and 7 reveal the fractions rewritten over the common denominator in Nbre5 to
        ' Nbre8 before grading.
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

        ' Level 2 has two answer pairs and grades all four boxes against Tampon5 to Tampon8. One
        ' wrong box fails the whole problem, and Reponse2N and Reponse2D are locked along with the
        ' first pair.
        If Niveau.SelectedIndex = 2 Then
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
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

        If Niveau.SelectedIndex = 1 Then
            ' For simplification, Nbre3 and Nbre4 receive the reduced fraction so it appears next
            ' to the original.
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
                ' Only a wrong simplification gets this hint, which names the common factor A
                ' saved in Tampon5 when the problem was built.
                simplifier.Visible = True
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
                simplifier.Text = "One simplified by " & Tampon5.Text.ToString
            End If
        End If

        ' Level 3 reveals both fractions over A2*B2, so the student can see which numerator is
        ' larger.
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
        If Niveau.SelectedIndex = 9 Then
            ' Signes2 switches from the division sign to x because Nbre5 to Nbre8 now show the
            ' inverted divisor taken from Tampon7 and Tampon8.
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
    ''' Draws another problem at the current level when BtnOperation is pressed. The random draws
    ''' and the nine branches repeat those of Niveau_SelectedIndexChanged. A change to how a level
    ''' is generated or displayed therefore has to be made in both handlers, or BtnReponse_Click
    ''' will read values built differently depending on which one ran last.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Randomize()
        'Define some parameter variables
        Dim A1 As Integer = Int(Rnd() * 20 + 0)
        ' Same ranges as the level handler: A2 and B2 in 1 to 20, numerators A1 and B1 in 0 to 19.
        Dim A2 As Integer = Int(Rnd() * 20 + 0) + 1
        Dim B1 As Integer = Int(Rnd() * 20 + 0)
        Dim B2 As Integer = Int(Rnd() * 20 + 0) + 1
        Dim C1, C2, n, Operation, Numerateur, Denominateur As Integer
        Dim A As Integer
        C1 = Int(Rnd() * 20 + 0) + 1
        C2 = Int(Rnd() * 5 + 0)
        n = Int(Rnd() * 10 + 0) + 2
        A = Int(Rnd() * 50 + 0) + 2
        Operation = Int(Rnd() * 3 + 0)
        ' The countdown and feedback reset is needed here too, because the previous problem may
        ' have stopped Timer1 and disabled the inputs.
        If Niveau.SelectedIndex = 1 Then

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
            enonce.Text = "Your answer:"

            'Simplify
            If Operation = 0 Then
                ' Operation 0 example: n = 2 and A = 10 show 40/50, and the expected answer is
                ' 4/5.
                Numerateur = 2 * n
                Denominateur = Numerateur + 1
            ElseIf Operation = 1 Then
                Denominateur = 2 * n
                Numerateur = Numerateur + 1
            ElseIf Operation = 2 Then
                ' Operation 2 example: n = 5 and A = 3 show 30/27, and the expected answer is
                ' 10/9.
                Numerateur = 2 * n
                Denominateur = Numerateur - 1
            End If
            Nbre1.Text = A * Numerateur
            Nbre2.Text = A * Denominateur
            Tampon5.Text = A
            TamponOkN.Text = Numerateur
            TamponOkD.Text = Denominateur
        End If

        ' Level 2 again; Reponse2N and Reponse2D are re-enabled here because this is the only
        ' level that grades the second answer pair.
        If Niveau.SelectedIndex = 2 Then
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
            Signes1.Text = "and"
            Signes2.Text = "and"
            enonce.Text = "Your answer:"

            Nbre1.Text = A1
            Nbre2.Text = A2
            Nbre3.Text = B1
            Nbre4.Text = B2
            ' With A1 = 0, A2 = 2, B1 = 1, B2 = 3 the stored pairs are 0/6 and 2/6, so a zero
            ' numerator must be typed as 0.
            Tampon5.Text = A1 * B2
            Tampon6.Text = A2 * B2
            Tampon7.Text = B1 * A2
            Tampon8.Text = A2 * B2
        End If

        If Niveau.SelectedIndex = 3 Then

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
            Signes1.Text = "and"
            Signes2.Text = "and"
            enonce.Text = "Largest"

            Nbre1.Text = A1
            Nbre2.Text = A2
            Nbre3.Text = B1
            Nbre4.Text = B2

            Tampon5.Text = A1 * B2
            Tampon6.Text = A2 * B2
            Tampon7.Text = B1 * A2
            Tampon8.Text = A2 * B2

            ' With A1 = 2, A2 = 3, B1 = 1, B2 = 5 the numerators are 10 and 3, so the expected
            ' answer is 10/15.
            TamponOkN.Text = Math.Max(Int(Tampon5.Text), Int(Tampon7.Text))
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        If Niveau.SelectedIndex = 4 Then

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
            enonce.Text = "Your answer:"

            'Addition
            Nbre5.Text = A1
            Nbre6.Text = A2
            Nbre7.Text = B1
            Nbre8.Text = A2
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " + " & Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            ' With A1 = 2, B1 = 9 and A2 = 7 the expected answer is 11/7, and the step text reads
            ' 2 + 9.
            TamponOkN.Text = Int(Nbre5.Text) + Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        If Niveau.SelectedIndex = 5 Then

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
            enonce.Text = "Your answer:"

            'Soustraction
            Nbre5.Text = A1 + C2 + 5
            Nbre6.Text = A2
            Nbre7.Text = A1 - C2 + 5
            Nbre8.Text = A2
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " - " & Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            ' With C2 = 0 both numerators are equal and the expected numerator is 0.
            TamponOkN.Text = Int(Nbre5.Text) - Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        If Niveau.SelectedIndex = 6 Then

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
            enonce.Text = "Your answer:"
            Signes1.Text = "+"
            Signes2.Text = "+"

            Nbre1.Text = A1
            Nbre2.Text = A2
            Nbre3.Text = B1
            Nbre4.Text = B2
            Tampon5.Text = A1 * B2
            Tampon6.Text = A2 * B2
            Tampon7.Text = B1 * A2
            Tampon8.Text = A2 * B2

            TamponOkN1.Text = Tampon5.Text.ToString & " + " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString

            ' The numerator is evaluated as a number, while TamponOkN1 keeps the sum as text for
            ' the revealed step.
            TamponOkN.Text = Int(Tampon5.Text) + Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        If Niveau.SelectedIndex = 7 Then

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
            enonce.Text = "Your answer:"
            Signes1.Text = "-"
            Signes2.Text = "-"

            ' With A1 = 0, A2 = 1 and C2 = 4, Nbre2 and Nbre3 take their smallest possible values,
            ' 2 and 1. The fractions are 14/2 and 1/15, and the expected answer is 208/30.
            Nbre1.Text = A1 + C2 + 10
            Nbre2.Text = A2 - C2 + 5
            Nbre3.Text = A1 - C2 + 5
            Nbre4.Text = A2 + C2 + 10
            Tampon5.Text = Nbre1.Text * Nbre4.Text
            Tampon6.Text = Nbre2.Text * Nbre4.Text
            Tampon7.Text = Nbre3.Text * Nbre2.Text
            Tampon8.Text = Nbre2.Text * Nbre4.Text
            TamponOkN1.Text = Tampon5.Text.ToString & " - " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString

            TamponOkN.Text = Int(Tampon5.Text) - Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString

        End If

        If Niveau.SelectedIndex = 8 Then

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
            enonce.Text = "Your answer:"

            'Multiplication
            Nbre5.Text = A1
            Nbre6.Text = A2
            Nbre7.Text = B1
            Nbre8.Text = B2
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " x " & Int(Nbre7.Text).ToString
            ' The denominator is evaluated at once, while the numerator step stays as text such as
            ' 3 x 5.
            TamponOkD1.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) * Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
        End If

        If Niveau.SelectedIndex = 9 Then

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
            enonce.Text = "Your answer:"
            Signes1.Text = ":"
            Signes2.Text = ":"

            Nbre1.Text = A1
            Nbre2.Text = A2
            ' As in the level handler, B1 + 1 is 1 to 20, so the inverted divisor never has a zero
            ' denominator.
            Nbre3.Text = B1 + 1
            Nbre4.Text = B2
            Tampon5.Text = Nbre1.Text
            Tampon6.Text = Nbre2.Text
            Tampon7.Text = Nbre4.Text
            Tampon8.Text = Nbre3.Text
            TamponOkN1.Text = Tampon5.Text.ToString & " x " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString & " x " & Tampon8.Text.ToString
            TamponOkN.Text = Int(Tampon5.Text) * Int(Tampon7.Text)
            TamponOkD.Text = Int(Tampon6.Text) * Int(Tampon8.Text)
        End If

    End Sub

    ''' <summary>
    ''' Runs on each Timer1 tick and counts Chrono down by one. The handler does not look at the
    ''' level, so at zero it locks both answer pairs whatever exercise is open.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono.Text is a string, so this relies on VB converting it to a number and back;
        ' starting from 180, it reaches 0 after 180 ticks unless a check stops Timer1 first.
        Chrono.Text -= 1
        ' At zero the time-out message and the failure picture appear and the answer pairs are
        ' locked. The expected answer is not revealed.
        If Chrono.Text = 0 Then
            ' Stopping here keeps later ticks from taking the count below zero, where the equality
            ' test above would never match again.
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
