''' <summary>
''' Runs a timed fraction drill on one form. The Niveau list picks one of nine exercise kinds, and
''' index 0 is only a prompt. Choosing a kind, or pressing BtnOperation, draws random integers,
''' fills the visible operand labels and stores the expected values in hidden labels (Tampon5–8,
''' TamponOkN/D, TamponOkN1/D1). BtnReponse later reads those hidden labels, reveals the working and
''' the expected fraction, and compares the typed numerator and denominator to them as exact
''' strings. Timer1 counts Chrono down from 180 and, at 0, locks the answer boxes with the time-up
''' result, which BtnReponse leaves in place.
''' </summary>
Public Class JeuxPAFraction


    ''' <summary>
    ''' Puts the form in its idle state before any level is chosen: no result, countdown,
    ''' simplification hint or answer button shows, and only the masquer panel is visible. The four
    ''' answer boxes start enabled because every level's judgment later disables them.
    ''' </summary>
    Private Sub JeuxPAFraction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        Reponse1N.Enabled = True
        Reponse1D.Enabled = True
        Reponse2N.Enabled = True
        Reponse2D.Enabled = True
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

        ' The order of these entries fixes the SelectedIndex values the handlers test: 0 prompt, 1
        ' simplification, 2 common denominator, 3 comparison, 4 and 5 same-denominator addition
        ' and subtraction, 6 and 7 addition and subtraction with different denominators, 8
        ' multiplication, 9 division. Inserting or reordering an entry shifts every level test
        ' below.
        Dim Choix, Simplification, ASimplifier, Comparaison, AddaboutSameNumerators, SubtractaboutSameNumerators, Addition, Soustraction, Multiplication, Division As String

        Choix = "Choice"
        Simplification = "Simplification"
        ASimplifier = "To reduce to the same denominator"
        Comparaison = "Comparison"
        AddaboutSameNumerators = "Addition with same denominator"
        SubtractaboutSameNumerators = "Subtraction with same denominator"
        Addition = "Addition"
        Soustraction = "Subtraction"
        Multiplication = "Multiplication"
        Division = "Division"


        Niveau.Items.AddRange(New Object() {Choix, Simplification, ASimplifier, Comparaison, AddaboutSameNumerators, SubtractaboutSameNumerators, Addition, Soustraction, Multiplication, Division})
        ' Moving from no selection to index 0 raises SelectedIndexChanged, but no branch handles
        ' 0. So no exercise is drawn and Timer1 stays stopped until the user picks a real level.
        Niveau.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a fresh exercise whenever the level changes. Each branch restarts Timer1 with Chrono
    ''' at 180, hides the previous verdict, clears the answer and solution labels, and then fills
    ''' the operand labels and the hidden expected-value labels that BtnReponse_Click reads.
    ''' BtnOperation_Click repeats this generation branch for branch. A change to one level
    ''' therefore keeps both entry points producing the same kind of exercise only if it is made in
    ''' both.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Niveau.SelectedIndexChanged

        Dim A, B, C, D, CommuNbre, NOk, NumOk, DOK, NOKP As Integer
        Dim j As Integer
        Dim Niveau3 As Integer

        ' Reseeds Rnd from the system timer so that two exercises drawn in a row don't repeat the
        ' same numbers.
        Randomize()

        ' Int(20 * Rnd) yields 0 to 19, so numerators A and C may be 0. The +1 on B and D keeps
        ' both denominators between 1 and 20, never zero.
        A = Int((20 * Rnd) + 0) '     premiere range A1
        B = Int((20 * Rnd) + 0) + 1 '     premiere range B1
        C = Int((20 * Rnd) + 0)     '     deuxieme range A2
        D = Int((20 * Rnd) + 0) + 1 'deuxieme range B2
        CommuNbre = Int((20 * Rnd) + 0) + 1
        ' Niveau3 ranges over 0–4, j over 2–11, NOKP over 2–51 and NOk over 0–2. NOk chooses which
        ' of the three simplification shapes below is used.
        Niveau3 = Int((5 * Rnd) + 0)
        j = Int((10 * Rnd) + 0) + 2
        NOKP = Int((50 * Rnd) + 0) + 2
        NOk = Int((3 * Rnd) + 0)

        ' Simplification shows a fraction built as a small fraction scaled by NOKP. The small
        ' fraction, held in TamponOkN/TamponOkD, is the expected answer.
        If (Niveau.SelectedIndex = 1) Then
            'Simplification
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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
            'apparition
            masquerSimplification.Visible = True
            masquerSimplification2.Visible = True
            masquerAddition.Visible = False
            Chrono.Visible = True
            'Chaines de langage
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

            ' In the NOk 0 and 2 cases the numerator and denominator are consecutive integers, so
            ' their only common divisor is 1 and the expected fraction cannot be reduced further.
            ' For j = 3, case 0 gives 6/7 and case 2 gives 6/5.
            If NOk = 0 Then
                'Plusgrand 
                'Troisieme range quotien plus grand
                NumOk = 2 * j
                DOK = NumOk + 1

            ElseIf NOk = 1 Then
                'Plus petit
                'quotien plus petit
                DOK = 2 * j
                NumOk = NumOk + 1
            ElseIf NOk = 2 Then
                'Plus petit
                'Troisieme range quotien plus petit
                NumOk = 2 * j
                DOK = NumOk - 1
            End If
            'NbrePermettent l'étude
            Nbre1.Text = NOKP * NumOk
            Nbre2.Text = NOKP * DOK
            ' Tampon5 keeps the scale factor so that a missed answer can name it. Example: NOKP =
            ' 4 with 6/7 displays 24/28, expects exactly 6 and 7, and a miss shows "One simplified
            ' by 4".
            Tampon5.Text = NOKP
            TamponOkN.Text = NumOk
            TamponOkD.Text = DOK
        End If

        ' Common-denominator level: the two fractions A/B and C/D must be rewritten over B*D. Both
        ' expected fractions live only in Tampon5–8; ReponseOkN/D stay empty because the check for
        ' this level reads Tampon5–8 directly.
        If (Niveau.SelectedIndex = 2) Then
            'SimplificationDeuxChamps
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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
            'Chaines de langage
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
            'NbrePermettent
            Nbre1.Text = A
            Nbre2.Text = B
            Nbre3.Text = C
            Nbre4.Text = D
            ' Cross-multiplying keeps each value: A/B becomes (A*D)/(B*D) and C/D becomes
            ' (C*B)/(B*D). The denominator is the product, not the least common multiple. For 1/2
            ' and 1/4 the expected answers are therefore 4/8 and 2/8, and 2/4 with 1/4 counts as a
            ' miss.
            Tampon5.Text = A * D
            Tampon6.Text = B * D
            Tampon7.Text = C * B
            Tampon8.Text = B * D
        End If


        ' Comparison level: the fractions are converted to the shared denominator B*D as in level
        ' 2, and the larger one, written in that converted form, is the expected single answer.
        If (Niveau.SelectedIndex = 3) Then
            'ComparaisonPlusGrand
            'decoupage
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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

            'Chaines de langage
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
            'Nbres permettent d'étude
            Nbre1.Text = A
            Nbre2.Text = B
            Nbre3.Text = C
            Nbre4.Text = D
            Tampon5.Text = A * D
            Tampon6.Text = B * D
            Tampon7.Text = C * B
            Tampon8.Text = B * D
            'le plus grand quotient
            TamponOkN.Text = Math.Max(Int(Tampon5.Text), Int(Tampon7.Text))
            TamponOkD.Text = Tampon6.Text.ToString()
            masquerSimplification.Visible = False
        End If


        ' Addition with a shared denominator: both operands are drawn over B, and the expected sum
        ' is left unsimplified.
        If (Niveau.SelectedIndex = 4) Then
            'additionDeFractionMemeDénominateur

            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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
            'Chaines de langage
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "+"
            Signes2.Text = "+"
            enonce.Text = "Your answer:"
            'Nbres defrac
            Nbre5.Text = A
            Nbre6.Text = B
            Nbre7.Text = C
            ' Reusing B for the second operand is what gives both fractions the same denominator.
            ' TamponOkD1 and TamponOkD therefore both hold that one denominator.
            Nbre8.Text = B
            ' TamponOkN1/D1 hold the working that BtnReponse shows in Nbre9/Nbre10, and
            ' TamponOkN/D hold the result. With A = 4, C = 5, B = 9 the working is "4 + 5" over 9
            ' and the expected answer is 9/9, not 1/1.
            TamponOkN1.Text = Int(Nbre5.Text).ToString() & " + " & Int(Nbre7.Text).ToString()
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) + Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' Subtraction with a shared denominator: the numerators are offset so that the first is
        ' never smaller than the second.
        If (Niveau.SelectedIndex = 5) Then
            'soustractionDeFractionMemeDénominateur

            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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

            'Chaines de langage
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "-"
            Signes2.Text = "-"
            enonce.Text = "Your answer:"
            'Nbrespermettents
            Nbre5.Text = A + Niveau3 + 5
            Nbre6.Text = B
            Nbre7.Text = A - Niveau3 + 5
            Nbre8.Text = B
            TamponOkN1.Text = Int(Nbre5.Text).ToString() & " - " & Int(Nbre7.Text).ToString()
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) - Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' Addition with different denominators: both fractions are converted to B*D as in level 2,
        ' and the expected sum keeps that denominator, unsimplified.
        If (Niveau.SelectedIndex = 6) Then
            'AdditionSimplifiee
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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

            'Chaines de langage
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
            'Nbrespermettents
            Nbre1.Text = A
            Nbre2.Text = B
            Nbre3.Text = C
            Nbre4.Text = D
            ' Example: A = 1, B = 2, C = 1, D = 3 gives Tampon5 = 3, Tampon6 = 6, Tampon7 = 2,
            ' Tampon8 = 6. The working is "3 + 2" over 6 and the expected answer is 5/6. Tampon8
            ' repeats the shared denominator only so that Nbre8 can display it.
            Tampon5.Text = A * D
            Tampon6.Text = B * D
            Tampon7.Text = C * B
            Tampon8.Text = B * D
            TamponOkN1.Text = Tampon5.Text.ToString() & " + " & Tampon7.Text.ToString()
            TamponOkD1.Text = Tampon6.Text.ToString()
            TamponOkN.Text = Int(Tampon5.Text) + Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString()
        End If
        ' Subtraction with different denominators: offsets applied to A and B guarantee a positive
        ' difference over the product of the two denominators.
        If (Niveau.SelectedIndex = 7) Then
            'soustractionSimplifiee

            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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

            'Chaines de langage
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
            'Nbrespermettents
            Nbre1.Text = A + Niveau3 + 10
            Nbre2.Text = B - Niveau3 + 5
            Nbre3.Text = A - Niveau3 + 5
            Nbre4.Text = B + Niveau3 + 10
            ' The label texts are multiplied through Visual Basic's string-to-number conversion.
            ' With A = 2, B = 3, Niveau3 = 1 the fractions are 13/7 and 6/14. That gives Tampon5 =
            ' 182, Tampon6 = 98 and Tampon7 = 42, so the working shows "182 - 42" over 98 and the
            ' expected answer is 140/98.
            Tampon5.Text = Nbre1.Text * Nbre4.Text
            Tampon6.Text = Nbre2.Text * Nbre4.Text
            Tampon7.Text = Nbre3.Text * Nbre2.Text
            Tampon8.Text = Nbre2.Text * Nbre4.Text
            TamponOkN1.Text = Tampon5.Text.ToString() & " - " & Tampon7.Text.ToString()
            TamponOkD1.Text = Tampon6.Text.ToString()
            TamponOkN.Text = Int(Tampon5.Text) - Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString()
        End If

        ' Multiplication: the numerator product over the denominator product, unsimplified. With A
        ' = 2, B = 3, C = 4, D = 5 the working is "2 x 4" over 15 and the expected answer is 8/15.
        ' A zero in A or C makes the expected numerator 0.
        If (Niveau.SelectedIndex = 8) Then
            'MultiplicationPa
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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
            'Chaines de langage
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "x"
            Signes2.Text = "x"
            enonce.Text = "Your answer:"

            'Nbrespermettent convertion
            Nbre5.Text = A
            Nbre6.Text = B
            Nbre7.Text = C
            Nbre8.Text = D
            'convertion
            TamponOkN1.Text = Int(Nbre5.Text).ToString() & " x " & Int(Nbre7.Text).ToString()
            ' The denominator working is stored already multiplied, so Nbre10 shows 15 rather than
            ' "3 x 5", unlike the numerator working.
            TamponOkD1.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) * Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
        End If

        ' Division: the second numerator is shown as C + 1, which ranges over 1 to 20, so the
        ' divisor is never zero and its reciprocal D/(C+1) always exists.
        If (Niveau.SelectedIndex = 9) Then
            'DiviserPa

            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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
            'Chaines de langage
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
            'Nbres permettent l'etude
            Nbre1.Text = A
            Nbre2.Text = B
            Nbre3.Text = C + 1
            Nbre4.Text = D
            ' Tampon5–8 hold A, B, D and C + 1, which turns the quotient into the first fraction
            ' times the reciprocal of the second. Example: 3/4 : 2/5 stores 3, 4, 5, 2. The
            ' working reads "3 x 5" over "4 x 2" and the expected answer is 15/8.
            Tampon5.Text = Nbre1.Text
            Tampon6.Text = Nbre2.Text
            Tampon7.Text = Nbre4.Text
            Tampon8.Text = Nbre3.Text
            TamponOkN1.Text = Tampon5.Text.ToString() & " x " & Tampon7.Text.ToString()
            TamponOkD1.Text = Tampon6.Text.ToString() & " x " & Tampon8.Text.ToString()
            TamponOkN.Text = Int(Tampon5.Text) * Int(Tampon7.Text)
            TamponOkD.Text = Int(Tampon6.Text) * Int(Tampon8.Text)
        End If
    End Sub


    ''' <summary>
    ''' Reveals the solution for the current level and judges what was typed. Every comparison is an
    ''' exact string match, so "06", or "6" followed by a space, is a miss against "6", and an
    ''' equivalent fraction counts only in the exact form stored earlier. Each verdict stops Timer1
    ''' and disables the answer boxes, so pressing again re-judges the same text without restarting
    ''' the countdown.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        ' Levels 4 to 9 have working text in TamponOkN1/D1, which is shown in Nbre9/Nbre10
        ' alongside the answer.
        If Niveau.SelectedIndex >= 4 Then
            Nbre9.Text = TamponOkN1.Text
            Nbre10.Text = TamponOkD1.Text
        End If
        ' Level 2 has two expected fractions and checks them against Tampon5–8, so only the other
        ' levels copy a single expected fraction into the ReponseOk labels.
        If Niveau.SelectedIndex <> 2 Then
            ReponseOkN.Text = TamponOkN.Text
            ReponseOkD.Text = TamponOkD.Text
        End If
        ' For the shared-denominator levels and multiplication, the operands are already in
        ' Nbre5–8, so revealing means making those labels visible.
        If (Niveau.SelectedIndex = 4) Or (Niveau.SelectedIndex = 5) Or (Niveau.SelectedIndex = 8) Then
            Nbre5.Visible = True
            Nbre6.Visible = True
            Nbre7.Visible = True
            Nbre8.Visible = True
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            ' This condition and the next are exact complements, equal on both parts against
            ' unequal on either part, so exactly one verdict is shown. Visual Basic And/Or
            ' evaluate both sides, which has no effect on plain text comparisons.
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

        ' For addition and subtraction with different denominators, the converted fractions from
        ' Tampon5–8 replace the empty Nbre5–8 so the learner sees the common-denominator step.
        If (Niveau.SelectedIndex = 6) Or (Niveau.SelectedIndex = 7) Then
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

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
        ' Simplification 
        '  repN repD
        If (Niveau.SelectedIndex = 2) Then
            ' The converted fractions are revealed in the same layout as the answer boxes: first
            ' fraction in Nbre5/Nbre6, second in Nbre7/Nbre8.
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' au repN repD repN repD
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

        If (Niveau.SelectedIndex = 1) Then
            ' Simplification reveals the reduced fraction in Nbre3/Nbre4, to the right of the "="
            ' sign set up when the exercise was drawn.
            Nbre3.Text = TamponOkN.Text
            Nbre4.Text = TamponOkD.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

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

                ' Only the simplification level explains a miss, by naming the common factor
                ' stored in Tampon5 when the exercise was drawn.
                simplifier.Visible = True
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
                simplifier.Text = "One simplified by " & Tampon5.Text.ToString()
            End If
        End If

        If (Niveau.SelectedIndex = 3) Then
            ' For comparison, both converted fractions are revealed so the learner can see which
            ' numerator is larger over the shared B*D.
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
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

        If (Niveau.SelectedIndex = 9) Then
            ' The second sign switches from ":" to "x" because the revealed Nbre5–8 show the first
            ' fraction times the reciprocal of the second.
            Signes2.Text = "x"
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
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
    ''' Draws a fresh exercise for the level already selected, with the same ranges and per-level
    ''' formulas as Niveau_SelectedIndexChanged, and restarts Chrono at 180. With index 0 selected
    ''' no branch runs and the current display stays as it was.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim A, B, C, D, CommuNbre, NOk, NumOk, DOK, NOKP As Integer
        Dim j As Integer
        Dim Niveau3 As Integer

        Randomize()

        A = Int((20 * Rnd) + 0) '     premiere range A1
        B = Int((20 * Rnd) + 0) + 1 '     premiere range B1
        C = Int((20 * Rnd) + 0)     '     deuxieme range A2
        D = Int((20 * Rnd) + 0) + 1 'deuxieme range B2
        CommuNbre = Int((20 * Rnd) + 0) + 1
        Niveau3 = Int((5 * Rnd) + 0)
        j = Int((10 * Rnd) + 0) + 2
        NOKP = Int((50 * Rnd) + 0) + 2
        ' Each press draws new values, so pressing after a verdict replaces the exercise, clears
        ' the answer boxes and re-enables them.
        NOk = Int((3 * Rnd) + 0)

        ' Repeats the simplification draw. For example, NOk = 2, j = 5 and NOKP = 3 give 30/27
        ' with expected answer 10/9.
        If (Niveau.SelectedIndex = 1) Then
            'Simplification
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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
            'apparition
            masquerSimplification.Visible = True
            masquerSimplification2.Visible = True
            masquerAddition.Visible = False
            Chrono.Visible = True
            'Chaines de langage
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

            If NOk = 0 Then
                'Plusgrand 
                'Troisieme range quotien plus grand
                NumOk = 2 * j
                DOK = NumOk + 1

            ElseIf NOk = 1 Then
                'Plus petit
                'quotien plus petit
                DOK = 2 * j
                NumOk = NumOk + 1
            ElseIf NOk = 2 Then
                'Plus petit
                'Troisieme range quotien plus petit
                NumOk = 2 * j
                DOK = NumOk - 1
            End If
            'NbrePermettent l'étude
            Nbre1.Text = NOKP * NumOk
            Nbre2.Text = NOKP * DOK
            Tampon5.Text = NOKP
            TamponOkN.Text = NumOk
            TamponOkD.Text = DOK
        End If

        ' Repeats the common-denominator draw. For example, 2/5 and 3/4 expect 8/20 and 15/20.
        If (Niveau.SelectedIndex = 2) Then
            'SimplificationDeuxChamps
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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


            'Chaines de langage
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
            'NbrePermettent
            Nbre1.Text = A
            Nbre2.Text = B
            Nbre3.Text = C
            Nbre4.Text = D
            Tampon5.Text = A * D
            Tampon6.Text = B * D
            Tampon7.Text = C * B
            Tampon8.Text = B * D
        End If


        ' Repeats the comparison draw. For example, 3/4 against 2/3 expects 9/12.
        If (Niveau.SelectedIndex = 3) Then
            'ComparaisonPlusGrand
            'decoupage
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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

            'Chaines de langage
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
            'Nbres permettent d'étude
            Nbre1.Text = A
            Nbre2.Text = B
            Nbre3.Text = C
            Nbre4.Text = D
            Tampon5.Text = A * D
            Tampon6.Text = B * D
            Tampon7.Text = C * B
            Tampon8.Text = B * D
            'le plus grand quotient
            TamponOkN.Text = Math.Max(Int(Tampon5.Text), Int(Tampon7.Text))
            TamponOkD.Text = Tampon6.Text.ToString()
            masquerSimplification.Visible = False
        End If


        ' Repeats the shared-denominator addition. For example, 2/7 + 6/7 expects 8/7 with working
        ' "2 + 6".
        If (Niveau.SelectedIndex = 4) Then
            'additionDeFractionMemeDénominateur

            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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
            'Chaines de langage
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "+"
            Signes2.Text = "+"
            enonce.Text = "Your answer:"
            'Nbres defrac
            Nbre5.Text = A
            Nbre6.Text = B
            Nbre7.Text = C
            Nbre8.Text = B
            TamponOkN1.Text = Int(Nbre5.Text).ToString() & " + " & Int(Nbre7.Text).ToString()
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) + Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' Repeats the shared-denominator subtraction. The expected numerator is always 2 * Niveau3
        ' and the denominator is B.
        If (Niveau.SelectedIndex = 5) Then
            'soustractionDeFractionMemeDénominateur

            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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

            'Chaines de langage
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "-"
            Signes2.Text = "-"
            enonce.Text = "Your answer:"
            'Nbrespermettents
            Nbre5.Text = A + Niveau3 + 5
            Nbre6.Text = B
            Nbre7.Text = A - Niveau3 + 5
            Nbre8.Text = B
            TamponOkN1.Text = Int(Nbre5.Text).ToString() & " - " & Int(Nbre7.Text).ToString()
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) - Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If

        ' Repeats the addition over B*D. For example, 1/4 + 1/6 expects 10/24, not 5/12.
        If (Niveau.SelectedIndex = 6) Then
            'AdditionSimplifiee
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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

            'Chaines de langage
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
            'Nbrespermettents
            Nbre1.Text = A
            Nbre2.Text = B
            Nbre3.Text = C
            Nbre4.Text = D
            Tampon5.Text = A * D
            Tampon6.Text = B * D
            Tampon7.Text = C * B
            Tampon8.Text = B * D
            TamponOkN1.Text = Tampon5.Text.ToString() & " + " & Tampon7.Text.ToString()
            TamponOkD1.Text = Tampon6.Text.ToString()
            TamponOkN.Text = Int(Tampon5.Text) + Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString()
        End If
        ' Repeats the offset subtraction. For A = 0, B = 1, Niveau3 = 4 the fractions are 14/2 -
        ' 1/15, giving Tampon5 = 210, Tampon6 = 30, Tampon7 = 2 and expected answer 208/30.
        If (Niveau.SelectedIndex = 7) Then
            'soustractionSimplifiee

            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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

            'Chaines de langage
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
            'Nbrespermettents
            Nbre1.Text = A + Niveau3 + 10
            Nbre2.Text = B - Niveau3 + 5
            Nbre3.Text = A - Niveau3 + 5
            Nbre4.Text = B + Niveau3 + 10
            Tampon5.Text = Nbre1.Text * Nbre4.Text
            Tampon6.Text = Nbre2.Text * Nbre4.Text
            Tampon7.Text = Nbre3.Text * Nbre2.Text
            Tampon8.Text = Nbre2.Text * Nbre4.Text
            TamponOkN1.Text = Tampon5.Text.ToString() & " - " & Tampon7.Text.ToString()
            TamponOkD1.Text = Tampon6.Text.ToString()
            TamponOkN.Text = Int(Tampon5.Text) - Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString()
        End If

        ' Repeats the multiplication. For example, 0/3 x 7/4 expects 0/12.
        If (Niveau.SelectedIndex = 8) Then
            'MultiplicationPa
            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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
            'Chaines de langage
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "x"
            Signes2.Text = "x"
            enonce.Text = "Your answer:"

            'Nbrespermettent convertion
            Nbre5.Text = A
            Nbre6.Text = B
            Nbre7.Text = C
            Nbre8.Text = D
            'convertion
            TamponOkN1.Text = Int(Nbre5.Text).ToString() & " x " & Int(Nbre7.Text).ToString()
            TamponOkD1.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) * Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
        End If

        ' Repeats the division. For example, 5/2 : 3/7 expects 35/6.
        If (Niveau.SelectedIndex = 9) Then
            'DiviserPa

            Timer1.Start()
            'timer
            Chrono.Text = "180"
            'masque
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
            'Chaines de langage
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
            'Nbres permettent l'etude
            Nbre1.Text = A
            Nbre2.Text = B
            Nbre3.Text = C + 1
            Nbre4.Text = D
            Tampon5.Text = Nbre1.Text
            Tampon6.Text = Nbre2.Text
            Tampon7.Text = Nbre4.Text
            Tampon8.Text = Nbre3.Text
            TamponOkN1.Text = Tampon5.Text.ToString() & " x " & Tampon7.Text.ToString()
            TamponOkD1.Text = Tampon6.Text.ToString() & " x " & Tampon8.Text.ToString()
            TamponOkN.Text = Int(Tampon5.Text) * Int(Tampon7.Text)
            TamponOkD.Text = Int(Tampon6.Text) * Int(Tampon8.Text)
        End If
    End Sub

    ''' <summary>
    ''' Counts down one unit per tick. Chrono.Text -= 1 converts the label text to a number,
    ''' subtracts and writes it back. Stopping Timer1 at 0 keeps the count from going negative and
    ''' leaves Chrono at 0, which BtnReponse_Click tests to keep this time-up verdict instead of
    ''' judging the answer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' All four answer boxes are disabled, covering the two-fraction level as well.
            ' BtnReponse can still reveal the solution afterwards.
            Reponse1N.Enabled = False
            Reponse1D.Enabled = False
            Reponse2N.Enabled = False
            Reponse2D.Enabled = False
        End If

    End Sub
End Class
