''' <summary>
''' Fraction exercise form. The exercise type is Niveau.SelectedIndex: 1 simplification, 2 common
''' denominator, 3 comparison, 4 and 5 addition and subtraction with the same denominator, 6 to 9
''' addition, subtraction, multiplication and division. Index 0, "Choix", matches no branch in any
''' handler.
''' </summary>
Public Class JeuxPFFraction
    ''' <summary>
    ''' All feedback labels, worked-solution boxes and buttons start hidden, and masquer covers the
    ''' play area until an exercise is picked. The mask boxes can hide other controls because the
    ''' designer adds them to Controls first, which puts them on top of the z-order.
    ''' </summary>
    Private Sub JeuxPFFraction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both result images and both result texts start hidden, so no grading outcome is on
        ' screen before BtnReponse_Click first runs.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        ' Chrono and TempsFini stay hidden until an exercise branch starts the countdown, and
        ' Timer1_Tick shows TempsFini when the count runs out.
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        ' Each exercise branch turns on its own mix of masquerAddition, masquerSimplification and
        ' masquerSimplification2, so all three start off here and only the chosen layout shows
        ' them.
        masquerAddition.Visible = False
        masquerSimplification.Visible = False
        masquerSimplification2.Visible = False
        ' reduire is turned on again only by the common-denominator and comparison branches.
        reduire.Visible = False
        ' With both buttons hidden, no answer can be checked and no new exercise drawn until an
        ' exercise branch of the two drawing handlers makes them visible.
        BtnOperation.Visible = False
        BtnReponse.Visible = False
        ' The four answer boxes start enabled. Grading and time-out disable them, and the drawing
        ' branches enable them again. Reponse2N and Reponse2D are enabled again only by the
        ' common-denominator branch.
        Reponse1N.Enabled = True
        Reponse1D.Enabled = True
        Reponse2N.Enabled = True
        Reponse2D.Enabled = True
        ' The TamponOk and Tampon boxes are kept hidden. The drawing handlers write the expected
        ' answer and the worked-step values into their Text, and BtnReponse_Click reads them back,
        ' so they carry the exercise state from one click to the next.
        TamponOkN.Visible = False
        TamponOkD.Visible = False
        TamponOkN1.Visible = False
        TamponOkD1.Visible = False
        Tampon5.Visible = False
        Tampon6.Visible = False
        Tampon7.Visible = False
        Tampon8.Visible = False
        RaterReste.Visible = False
        ' simplifier carries the factor message, which BtnReponse_Click shows after a wrong
        ' simplification answer.
        simplifier.Visible = False
        simplifier.Visible = False

        ' The order of these strings fixes the SelectedIndex values that every handler tests.
        ' Inserting or moving an entry shifts every exercise to another branch.
        Dim signe0 As String = "Choix"
        ' signe01 lands at index 1, so it is the simplification branches that test SelectedIndex =
        ' 1.
        Dim signe01 As String = "Simplification"
        Dim signe001 As String = "Réduire au même dénominateur"
        Dim signe002 As String = "Comparaison"
        '/////////////////////////////////////AJOUTS SIGNES NIVEAUX /////////////////
        Dim signe003 As String = "Addition avec même dénominateur"
        Dim signe004 As String = "Soustraction avec même dénominateur"
        ' signe1 to signe4 land at indices 6 to 9. Those are the branches whose two operands have
        ' separately drawn denominators.
        Dim signe1 As String = "Addition"
        Dim signe2 As String = "Soustraction"
        Dim signe3 As String = "Multiplication"
        Dim signe4 As String = "Division"
        '//////////////////////////////////////////////////////////////////////////
        Niveau.Items.AddRange(New String() {signe0, signe01, signe001, signe002, signe003, signe004, signe1, signe2, signe3, signe4})
        ' Setting index 0 raises SelectedIndexChanged once. No branch handles 0, so only the
        ' random draws run.
        Niveau.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Draws a new exercise of the chosen type, resets the countdown to 120 and clears the previous
    ''' answer and solution. BtnOperation_Click repeats this body line for line, so a change to one
    ''' exercise must be made in both.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Niveau.SelectedIndexChanged

        ' Randomize seeds Rnd from the system timer. Int(20 * Rnd()) gives 0 to 19, and the +1 on
        ' the denominators keeps them in 1 to 20, so a drawn denominator is never zero. Choix is 0
        ' to 4, Ajout 2 to 11, simpli 2 to 51 and Choix3 0 to 2.
        Randomize()
        ' Nombre8 and Nombre9 can be 0, so an exercise can show a fraction such as 0/7, and the
        ' branches that use them directly accept that.
        Dim Nombre8 As Integer = Int(20 * Rnd() + 0)
        Dim Denominateur8 As Integer = Int(20 * Rnd() + 0) + 1
        Dim Nombre9 As Integer = Int(20 * Rnd() + 0)
        Dim Denominateur9 As Integer = Int(20 * Rnd() + 0) + 1
        ' Nombre10 starts at 0 and gets a value only inside the simplification branch, where
        ' Choix3 picks how it is set.
        Dim Nombre10 As Integer
        Dim Denominateur10 As Integer = Int(20 * Rnd() + 0) + 1
        Dim Choix As Integer = Int(5 * Rnd() + 0)
        ' Ajout feeds only the simplification branch, where 2 * Ajout becomes the even term of the
        ' reduced fraction.
        Dim Ajout As Integer = Int(10 * Rnd() + 0) + 2
        ' simpli is the factor multiplied into both terms of the simplification exercise. Its
        ' minimum of 2 means there is always a factor to cancel.
        Dim simpli As Integer = Int(50 * Rnd() + 0) + 2
        ' Ajout2 is the other term of the reduced fraction and, like Nombre10, is set only in the
        ' simplification branch.
        Dim Ajout2 As Integer
        ' Choix3 picks one of three fraction shapes in the simplification branch: even over the
        ' next odd number, 1 over an even number, or even over the odd number just below it, which
        ' is larger than 1.
        Dim Choix3 As Integer = Int(3 * Rnd() + 0)
        '------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 1 Then
            ' Timer1 ticks every 1000 ms and counts Chrono down from 120, which gives two minutes.
            ' Starting it again for a new exercise only resets the count.
            Timer1.Start()
            ' Chrono holds the remaining seconds as text. Timer1_Tick converts it, subtracts 1 and
            ' writes it back, and the grading code treats 0 as time-up.
            Chrono.Text = "120"
            ' Outcome displays from the previous exercise are hidden so that only the grading of
            ' the new one can show.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Uncovering the play area here is what first reveals the exercise once a type is
            ' chosen.
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' The first answer pair is enabled again because grading and time-out both leave it
            ' disabled.
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            ' Hiding simplifier removes the factor message left by a wrong answer on the previous
            ' exercise.
            simplifier.Visible = False
            ' Simplification takes one answer fraction, so both simplification masks are shown and
            ' masquerAddition is hidden.
            masquerSimplification.Visible = True
            masquerSimplification2.Visible = True
            masquerAddition.Visible = False
            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            ' These boxes may still hold a solution written by BtnReponse_Click for an earlier
            ' exercise, so they are emptied before the new one shows.
            Nbre9.Text = ""
            Nbre10.Text = ""
            Nbre3.Text = ""
            Nbre4.Text = ""
            ' ReponseOkN and ReponseOkD are emptied here, and BtnReponse_Click refills them from
            ' TamponOkN and TamponOkD when it runs.
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "="
            enonce.Text = "Ta réponse:"


            ' Each branch builds a fully reduced fraction. Numerator and denominator are either
            ' consecutive integers or 1 over a number, so they share no factor, and the greatest
            ' common divisor of the displayed fraction is exactly simpli. A partly reduced answer
            ' therefore fails the check.
            If Choix3 = 0 Then
                ' Example: Ajout 3 gives 6/7, and simpli 4 turns it into the displayed 24/28.
                Nombre10 = 2 * Ajout
                Ajout2 = Nombre10 + 1
            ElseIf Choix3 = 1 Then
                ' Example: Ajout 5 gives Ajout2 10. With simpli 3 the display is 3/30 and the
                ' expected answer is 1/10.
                Ajout2 = 2 * Ajout
                ' Nombre10 is still 0 here, so this branch gives 1 over an even number from 4 to
                ' 22.
                Nombre10 = Nombre10 + 1

            ElseIf Choix3 = 2 Then
                ' Example: Ajout 4 gives 8/7, a fraction above 1, and simpli 2 shows it as 16/14.
                Nombre10 = 2 * Ajout
                Ajout2 = Nombre10 - 1
            End If
            '--------------------------------------------------------------------------
            Nbre1.Text = simpli * Nombre10
            ' The largest terms come from simpli 51 and Ajout 11 in the first shape: 51 * 22 =
            ' 1122 over 51 * 23 = 1173.
            Nbre2.Text = simpli * Ajout2
            ' Tampon5 keeps simpli so that BtnReponse_Click can name the cancelled factor after a
            ' wrong answer.
            Tampon5.Text = simpli

            ' TamponOkN and TamponOkD hold the reduced fraction that BtnReponse_Click compares the
            ' typed answer against and then shows in Nbre3 and Nbre4.
            TamponOkN.Text = Nombre10
            TamponOkD.Text = Ajout2

        End If
        '-----------------------------------------------------------------------------------------

        '--------------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 2 Then
            ' Choosing this type restarts the two-minute count, like every other exercise branch.
            Timer1.Start()
            Chrono.Text = "120"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Both simplification masks come off because this exercise needs two answer fractions,
            ' entered in the Reponse1 and Reponse2 boxes.
            masquerSimplification.Visible = False
            masquerSimplification2.Visible = False
            reduire.Visible = True
            masquerAddition.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1N.Enabled = True
            Reponse1D.Enabled = True
            ' This branch alone enables Reponse2N and Reponse2D again, which form the second
            ' answer fraction.
            Reponse2N.Enabled = True
            Reponse2D.Enabled = True
            simplifier.Visible = False
            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            ' The second answer pair is emptied too, since it is part of this exercise's answer.
            Reponse2N.Text = ""
            Reponse2D.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ' Nbre5 to Nbre8 are emptied because BtnReponse_Click writes the worked
            ' common-denominator fractions into them.
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            Signes1.Text = "et"
            Signes2.Text = "et"
            enonce.Text = "Ta réponse:"


            ' The two given fractions go in Nbre1/Nbre2 and Nbre3/Nbre4. Each denominator is 1 to
            ' 20 and each numerator 0 to 19.
            Nbre1.Text = Nombre8
            Nbre2.Text = Denominateur8
            Nbre3.Text = Nombre9
            Nbre4.Text = Denominateur9

            ' Both fractions are brought to the product of the denominators, not the least common
            ' multiple. For 1/2 and 3/4 the expected answers are 4/8 and 6/8, so 2/4 and 3/4 is
            ' marked wrong.
            Tampon5.Text = Nombre8 * Denominateur9
            ' Tampon6 and Tampon8 always hold the same product, at most 20 * 20 = 400. This branch
            ' sets no TamponOkN or TamponOkD, and BtnReponse_Click grades it against Tampon5 to
            ' Tampon8 directly.
            Tampon6.Text = Denominateur8 * Denominateur9
            ' Each numerator is scaled by the other fraction's denominator. For 3/4 and 5/6,
            ' Tampon5 is 18, Tampon7 is 20 and the shared denominator is 24.
            Tampon7.Text = Nombre9 * Denominateur8
            Tampon8.Text = Denominateur8 * Denominateur9

        End If


        '--------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            ' reduire is shown here as in the common-denominator branch, but only Reponse1N and
            ' Reponse1D are enabled for the answer.
            reduire.Visible = True
            ' masquerSimplification2 is shown here, and masquerSimplification is hidden further
            ' down. This is the same pair of states that branches 4 to 9 set.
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
            ' enonce changes to ask for the larger fraction instead of a plain answer.
            enonce.Text = "Le plus grand"


            Nbre1.Text = Nombre8
            Nbre2.Text = Denominateur8
            Nbre3.Text = Nombre9
            Nbre4.Text = Denominateur9
            ' These are the same cross products as in the common-denominator branch. They put both
            ' fractions over Denominateur8 * Denominateur9, so their numerators can be compared
            ' directly.
            Tampon5.Text = Nombre8 * Denominateur9
            Tampon6.Text = Denominateur8 * Denominateur9
            Tampon7.Text = Nombre9 * Denominateur8
            Tampon8.Text = Denominateur8 * Denominateur9
            ' The expected answer is the larger fraction, written over Denominateur8 *
            ' Denominateur9. For 1/2 against 3/4 the answer is 6/8. Equal fractions give their
            ' shared numerator, and numerators can be 0.
            TamponOkN.Text = Math.Max(Int(Tampon5.Text), Int(Tampon7.Text))
            ' The expected denominator is that common product, so the answer must be written in
            ' the unreduced common form to match.
            TamponOkD.Text = Tampon6.Text.ToString
            masquerSimplification.Visible = False
        End If

        '-------------------------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            ' masquerAddition goes on in the same-denominator modes. Branches 6, 7 and 9 hide it
            ' again.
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
            enonce.Text = "Ta réponse:"


            ' In same-denominator mode the operands go in Nbre5 to Nbre8, while masquerAddition
            ' hides Nbre1 to Nbre4. Nbre8 reuses Denominateur8 so that both fractions share it.
            Nbre5.Text = Nombre8
            ' Nbre6 and Nbre8 both hold Denominateur8, so the two given fractions always share a
            ' denominator of 1 to 20.
            Nbre6.Text = Denominateur8
            Nbre7.Text = Nombre9
            Nbre8.Text = Denominateur8

            ' TamponOkN1 is the worked numerator as text, such as "3 + 4", and BtnReponse_Click
            ' shows it in Nbre9. Int converts each Text back to a number before it is written out
            ' again.
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " + " & Int(Nbre7.Text).ToString
            ' TamponOkD1 is the shared denominator, which BtnReponse_Click shows in Nbre10.
            TamponOkD1.Text = Int(Nbre8.Text)
            ' The sum is not reduced: 3/5 + 4/5 expects 7 and 5.
            TamponOkN.Text = Int(Nbre5.Text) + Int(Nbre7.Text)
            ' The expected denominator stays the shared one. The numerator sum can reach 19 + 19 =
            ' 38, so answers above 1, such as 38/20, occur.
            TamponOkD.Text = Int(Nbre8.Text)


        End If
        '-----------------------------------------------------------------------------------------

        If Niveau.SelectedIndex = 5 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            enonce.Text = "Ta réponse:"

            ' The numerators differ by 2 * Choix, so the difference is 0 to 8 and never negative,
            ' and the smaller numerator is at least 1. Example: Nombre8 3, Choix 2 and denominator
            ' 7 give 10/7 - 6/7 = 4/7. With Choix 0 the expected numerator is 0.
            Nbre5.Text = Nombre8 + Choix + 5
            ' Both fractions share Denominateur8, as in the same-denominator addition.
            Nbre6.Text = Denominateur8
            Nbre7.Text = Nombre8 - Choix + 5
            Nbre8.Text = Denominateur8

            ' For the 10/7 - 6/7 example, TamponOkN1 reads "10 - 6" and TamponOkD1 reads "7".
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " - " & Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            ' The largest difference comes from Choix 4. With Nombre8 19 the operands are 28/d and
            ' 20/d, so the expected numerator is 8.
            TamponOkN.Text = Int(Nbre5.Text) - Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If


        '----------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 6 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            ' masquerAddition is hidden, so the operands sit in Nbre1 to Nbre4 and Nbre5 to Nbre8
            ' stay free for the worked step.
            masquerAddition.Visible = False
            Chrono.Visible = True
            Reponse1N.Text = ""
            Reponse1D.Text = ""
            ' Nbre5 to Nbre8 are emptied because BtnReponse_Click fills them with the
            ' cross-multiplied fractions.
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""
            Nbre8.Text = ""
            Nbre9.Text = ""
            Nbre10.Text = ""
            ReponseOkN.Text = ""
            ReponseOkD.Text = ""
            enonce.Text = "Ta réponse:"
            Signes1.Text = "+"
            Signes2.Text = "+"

            ' Each given fraction keeps its own denominator from 1 to 20, so the two can differ.
            Nbre1.Text = Nombre8
            Nbre2.Text = Denominateur8
            Nbre3.Text = Nombre9
            Nbre4.Text = Denominateur9
            ' The answer uses cross products over Denominateur8 * Denominateur9 and is not
            ' reduced. For 1/2 + 3/4 the expected answer is 10 over 8.
            Tampon5.Text = Nombre8 * Denominateur9
            ' The common denominator is at most 400. The expected numerator is at most 19 * 20 +
            ' 19 * 20 = 760.
            Tampon6.Text = Denominateur8 * Denominateur9
            Tampon7.Text = Nombre9 * Denominateur8
            Tampon8.Text = Denominateur8 * Denominateur9
            ' Example: 2/3 + 1/5 gives Tampon5 10 and Tampon7 3. The worked step reads "10 + 3"
            ' over "15", and the expected answer is 13/15.
            TamponOkN1.Text = Tampon5.Text.ToString & " + " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString
            ' Int turns each stored text back into a number, so the sum is arithmetic rather than
            ' the two strings joined together.
            TamponOkN.Text = Int(Tampon5.Text) + Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        '----------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 7 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            ' As in addition, the operands use Nbre1 to Nbre4.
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
            enonce.Text = "Ta réponse:"
            Signes1.Text = "-"
            Signes2.Text = "-"

            ' The offsets keep the result positive. Nbre1 exceeds Nbre3 by 2 * Choix + 5, and
            ' Nbre4 exceeds Nbre2 by the same amount, so Nbre1 * Nbre4 > Nbre3 * Nbre2. Nbre2 is
            ' at least 2. Example: Nombre8 0, Denominateur8 1 and Choix 0 give 10/6 - 5/11 = (110
            ' - 30)/66 = 80/66.
            Nbre1.Text = Nombre8 + Choix + 10
            ' Nbre2 ranges from 2 to 25 and Nbre4 from 11 to 34, so neither denominator is 0.
            Nbre2.Text = Denominateur8 - Choix + 5
            ' Nbre3 ranges from 1 to 24 and Nbre1 from 10 to 33.
            Nbre3.Text = Nombre8 - Choix + 5
            Nbre4.Text = Denominateur8 + Choix + 10
            ' The Text values are converted to numbers for the multiplication, and the product is
            ' written back as text.
            Tampon5.Text = Nbre1.Text * Nbre4.Text
            ' Tampon6 and Tampon8 are both Nbre2 * Nbre4. The highest value is 25 * 30 = 750,
            ' reached with Denominateur8 20 and Choix 0.
            Tampon6.Text = Nbre2.Text * Nbre4.Text
            ' Tampon7 scales the second numerator by the first denominator, Nbre3 * Nbre2.
            Tampon7.Text = Nbre3.Text * Nbre2.Text
            Tampon8.Text = Nbre2.Text * Nbre4.Text
            TamponOkN1.Text = Tampon5.Text.ToString & " - " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString
            TamponOkN.Text = Int(Tampon5.Text) - Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        '---------------------------------------------------------------------------------------

        If Niveau.SelectedIndex = 8 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            ' masquerAddition goes on again, so the multiplication operands sit in Nbre5 to Nbre8,
            ' as in branches 4 and 5.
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
            enonce.Text = "Ta réponse:"

            ' Unlike branch 4, the second fraction takes Denominateur9, so the two denominators
            ' are drawn separately.
            Nbre5.Text = Nombre8
            Nbre6.Text = Denominateur8
            Nbre7.Text = Nombre9
            Nbre8.Text = Denominateur9
            ' The product is not reduced: 2/3 x 4/5 expects 8 and 15. Nbre9 will show the
            ' numerator as "a x b", while Nbre10 receives the denominator product already worked
            ' out.
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " x " & Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
            ' Either numerator can be 0. For example, 0/4 x 7/9 expects 0 over 36. The expected
            ' terms reach at most 19 * 19 = 361 over 20 * 20 = 400.
            TamponOkN.Text = Int(Nbre5.Text) * Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
        End If
        '----------------------------------------------------------------------

        If Niveau.SelectedIndex = 9 Then
            Timer1.Start()
            Chrono.Text = "120"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' masquerAddition is hidden, so the operands sit in Nbre1 to Nbre4, and
            ' BtnReponse_Click can write the reciprocal form into Nbre5 to Nbre8.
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
            enonce.Text = "Ta réponse:"

            ' The dividend keeps Nombre8 and Denominateur8 unchanged.
            Nbre1.Text = Nombre8
            Nbre2.Text = Denominateur8
            ' The +1 keeps the divisor's numerator in 1 to 20. That numerator becomes the
            ' denominator after inversion, so the expected denominator is never zero.
            Nbre3.Text = Nombre9 + 1
            ' Denominateur9, from 1 to 20, becomes the second factor of the expected numerator.
            Nbre4.Text = Denominateur9
            ' Division is shown as multiplication by the reciprocal, so Tampon7 takes the
            ' divisor's denominator and Tampon8 its numerator. For 2/3 : 4/5 the expected answer
            ' is 2 x 5 = 10 over 3 x 4 = 12, not reduced. Nombre8 can be 0, which gives numerator
            ' 0.
            Tampon5.Text = Nbre1.Text
            ' Tampon5 and Tampon6 copy the dividend. Tampon7 and Tampon8 hold the divisor turned
            ' upside down, Nbre4 over Nbre3.
            Tampon6.Text = Nbre2.Text
            Tampon7.Text = Nbre4.Text
            Tampon8.Text = Nbre3.Text
            ' Both worked strings keep the "a x b" form, so for 2/3 : 4/5, Nbre9 and Nbre10 show
            ' "2 x 5" over "3 x 4".
            TamponOkN1.Text = Tampon5.Text.ToString & " x " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString & " x " & Tampon8.Text.ToString
            ' The expected numerator is at most 19 * 20 = 380, and the expected denominator at
            ' most 20 * 20 = 400.
            TamponOkN.Text = Int(Tampon5.Text) * Int(Tampon7.Text)
            TamponOkD.Text = Int(Tampon6.Text) * Int(Tampon8.Text)

        End If
        '----------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Shows the worked solution and grades the answer. The check compares text, not numbers, so
    ''' "06", a space or a line break typed in these multiline boxes does not match "6". In each
    ''' branch the two Ifs are complementary, so exactly one outcome shows. Both stop the timer and
    ''' lock the answer boxes. At index 0 only the copy of the expected answer runs.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click
        ' Branches 4 to 9 grade against ReponseOkN and ReponseOkD, so this copy must run before
        ' them.
        If Niveau.SelectedIndex >= 4 Then
            ' Nbre9 and Nbre10 take the worked numerator and denominator. For indices 1 to 3 they
            ' keep the empty text set by the drawing handlers.
            Nbre9.Text = TamponOkN1.Text
            Nbre10.Text = TamponOkD1.Text
        End If
        ' Index 2 is excluded because its drawing branch never fills TamponOkN or TamponOkD, and
        ' its grading below uses Tampon5 to Tampon8.
        If Niveau.SelectedIndex <> 2 Then
            ' For indices 1 and 3 this copy is not read by the grading, which compares against
            ' TamponOkN and TamponOkD directly, and they hold the same values.
            ReponseOkN.Text = TamponOkN.Text
            ReponseOkD.Text = TamponOkD.Text
        End If

        ' ADDITION AVEC MEME DENOMINATEUR----------------------------------------------------------------------------------

        If Niveau.SelectedIndex = 4 Or Niveau.SelectedIndex = 5 Or Niveau.SelectedIndex = 8 Then
            ' The operands are set visible before the time-up exit, so they show whether or not
            ' grading runs.
            Nbre5.Visible = True
            Nbre6.Visible = True
            Nbre7.Visible = True
            Nbre8.Visible = True
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            ' Example: for 3/5 + 4/5, typing 7 and 5 shows ImageTrouver. The equal fraction 14/10
            ' shows ImageRater, because the check needs the unreduced sum exactly.
            If Reponse1N.Text = ReponseOkN.Text And Reponse1D.Text = ReponseOkD.Text Then
                ' Stopping Timer1 freezes Chrono, so a graded answer can no longer turn into a
                ' time-out.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Locking the boxes keeps the graded answer from being edited, and the next draw
                ' enables them again.
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
            End If

            ' A mismatch in either term lands here, and so does an empty box.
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


        ' ADDITION ET SOUSTRACTION---------------------------------------------------

        If Niveau.SelectedIndex = 6 Or Niveau.SelectedIndex = 7 Then
            ' Nbre5 to Nbre8 show the cross-multiplied fractions as the worked step.
            Nbre5.Text = Tampon5.Text
            ' These copies come before the time-up exit, so the cross-multiplied step shows even
            ' when time is up.
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub

            ' Example: for 2/3 + 1/5 the expected text is 13 and 15, and the typed pair must match
            ' it character for character.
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

            ' An answer equal in value but over another denominator, such as 26/30 for 13/15, also
            ' lands here.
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

        ' REDUIRE AU MEME DENOMINATEUR ---------------------------------------------------------------------

        If Niveau.SelectedIndex = 2 Then
            ' The worked step shows both fractions over the common product in Nbre5 to Nbre8.
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub


            ' All four boxes must match Tampon5 to Tampon8. This is the only branch that also
            ' locks Reponse2N and Reponse2D.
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
            ' One wrong box among the four is enough to land here, and so is any box left empty.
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



        '------------------------------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 1 Then
            ' Nbre3 and Nbre4 show the reduced fraction. The message with the factor appears only
            ' after a wrong answer.
            Nbre3.Text = TamponOkN.Text
            ' The reduced fraction fills Nbre3 and Nbre4 before the time-up exit, so the solution
            ' shows even after time runs out.
            Nbre4.Text = TamponOkD.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' Example: for 24/28 the expected text is 6 and 7. Typing 12 and 14 fails because that
            ' fraction is only partly reduced.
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
                simplifier.Visible = True
                Reponse1N.Enabled = False
                Reponse1D.Enabled = False
                ' Tampon5 holds simpli, so for 24/28 the message names the factor 4.
                simplifier.Text = "On a simplié par " & Tampon5.Text.ToString
            End If
        End If
        'l'élève compare---------------------------------
        '-------------------------------------------------------------------------
        If Niveau.SelectedIndex = 3 Then
            ' Nbre5 to Nbre8 show both fractions over the common denominator, so the two
            ' numerators can be compared side by side.
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub


            ' Example: for 3/4 against 2/3 the common forms are 9/12 and 8/12, so the expected
            ' answer is 9 and 12, and typing 3 and 4 fails.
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
        '-------------------------------------------------------------------------
        If Niveau.SelectedIndex = 9 Then
            ' The second sign changes to "x" so that the worked step reads as multiplication by
            ' the reciprocal.
            Signes2.Text = "x"
            ' With Nbre5 to Nbre8 set, the worked step reads as the dividend times the reversed
            ' divisor, such as 2/3 x 5/4.
            Nbre5.Text = Tampon5.Text
            Nbre6.Text = Tampon6.Text
            Nbre7.Text = Tampon7.Text
            Nbre8.Text = Tampon8.Text
            ' After time-up the solution is shown, but the time-up result stays.
            If Chrono.Text = 0 Then Exit Sub
            ' The check uses ReponseOkN and ReponseOkD, which were copied above from the unreduced
            ' products.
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
    ''' Draws another exercise of the type already selected in Niveau. The body repeats
    ''' Niveau_SelectedIndexChanged, and the two must stay identical.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        ' Each click makes fresh draws with the same ranges as the selection handler. When Niveau
        ' is back at index 0, only these draws run and no control changes.
        Randomize()
        Dim Nombre8 As Integer = Int(20 * Rnd() + 0)
        Dim Denominateur8 As Integer = Int(20 * Rnd() + 0) + 1
        Dim Nombre9 As Integer = Int(20 * Rnd() + 0)
        Dim Denominateur9 As Integer = Int(20 * Rnd() + 0) + 1
        Dim Nombre10 As Integer
        Dim Denominateur10 As Integer = Int(20 * Rnd() + 0) + 1
        Dim Choix As Integer = Int(5 * Rnd() + 0)
        Dim Ajout As Integer = Int(10 * Rnd() + 0) + 2
        Dim simpli As Integer = Int(50 * Rnd() + 0) + 2
        Dim Ajout2 As Integer
        Dim Choix3 As Integer = Int(3 * Rnd() + 0)
        '------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 1 Then
            ' Clicking restarts the countdown at 120, even if the previous exercise was never
            ' answered.
            Timer1.Start()
            Chrono.Text = "120"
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
            enonce.Text = "Ta réponse:"


            ' Example: Ajout 2 gives 4/5, and simpli 10 shows it as 40/50.
            If Choix3 = 0 Then
                Nombre10 = 2 * Ajout
                Ajout2 = Nombre10 + 1
            ElseIf Choix3 = 1 Then
                Ajout2 = 2 * Ajout
                ' As in Niveau_SelectedIndexChanged, Nombre10 is 0 here, which gives 1 over an
                ' even number.
                Nombre10 = Nombre10 + 1

            ElseIf Choix3 = 2 Then
                ' Example: Ajout 11 gives 22/21, and simpli 2 shows it as 44/42.
                Nombre10 = 2 * Ajout
                Ajout2 = Nombre10 - 1
            End If
            '--------------------------------------------------------------------------
            Nbre1.Text = simpli * Nombre10
            ' Both displayed terms are multiples of simpli, and the expected answer is the pair
            ' before the multiplication.
            Nbre2.Text = simpli * Ajout2
            Tampon5.Text = simpli

            TamponOkN.Text = Nombre10
            TamponOkD.Text = Ajout2

        End If
        '-----------------------------------------------------------------------------------------

        '--------------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            enonce.Text = "Ta réponse:"


            Nbre1.Text = Nombre8
            Nbre2.Text = Denominateur8
            Nbre3.Text = Nombre9
            Nbre4.Text = Denominateur9

            ' Example: 2/5 and 1/3 become 6/15 and 5/15, which are the four values that must be
            ' typed.
            Tampon5.Text = Nombre8 * Denominateur9
            Tampon6.Text = Denominateur8 * Denominateur9
            Tampon7.Text = Nombre9 * Denominateur8
            Tampon8.Text = Denominateur8 * Denominateur9

        End If


        '--------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 3 Then
            Timer1.Start()
            Chrono.Text = "120"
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


            Nbre1.Text = Nombre8
            Nbre2.Text = Denominateur8
            Nbre3.Text = Nombre9
            Nbre4.Text = Denominateur9
            Tampon5.Text = Nombre8 * Denominateur9
            Tampon6.Text = Denominateur8 * Denominateur9
            Tampon7.Text = Nombre9 * Denominateur8
            Tampon8.Text = Denominateur8 * Denominateur9
            ' Example: the equal fractions 1/2 and 2/4 give cross products 4 and 4, so the
            ' expected answer is 4/8.
            TamponOkN.Text = Math.Max(Int(Tampon5.Text), Int(Tampon7.Text))
            TamponOkD.Text = Tampon6.Text.ToString
            masquerSimplification.Visible = False
        End If

        '-------------------------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 4 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            enonce.Text = "Ta réponse:"


            ' Example: 0/6 + 5/6 expects 5 over 6, since Nombre8 can be 0.
            Nbre5.Text = Nombre8
            Nbre6.Text = Denominateur8
            Nbre7.Text = Nombre9
            Nbre8.Text = Denominateur8

            TamponOkN1.Text = Int(Nbre5.Text).ToString & " + " & Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) + Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)


        End If
        '-----------------------------------------------------------------------------------------

        If Niveau.SelectedIndex = 5 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            enonce.Text = "Ta réponse:"

            ' Example: Nombre8 0 and Choix 4 give 9/d - 1/d, so the expected numerator is 8.
            Nbre5.Text = Nombre8 + Choix + 5
            Nbre6.Text = Denominateur8
            Nbre7.Text = Nombre8 - Choix + 5
            Nbre8.Text = Denominateur8

            TamponOkN1.Text = Int(Nbre5.Text).ToString & " - " & Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) - Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre8.Text)
        End If


        '----------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 6 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            enonce.Text = "Ta réponse:"
            Signes1.Text = "+"
            Signes2.Text = "+"

            ' Both numerators can be 0 and both denominators 1, so 0/1 + 0/1 can come up and
            ' expects 0 over 1.
            Nbre1.Text = Nombre8
            Nbre2.Text = Denominateur8
            Nbre3.Text = Nombre9
            Nbre4.Text = Denominateur9
            Tampon5.Text = Nombre8 * Denominateur9
            Tampon6.Text = Denominateur8 * Denominateur9
            Tampon7.Text = Nombre9 * Denominateur8
            Tampon8.Text = Denominateur8 * Denominateur9
            TamponOkN1.Text = Tampon5.Text.ToString & " + " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString
            TamponOkN.Text = Int(Tampon5.Text) + Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        '----------------------------------------------------------------------------------------
        If Niveau.SelectedIndex = 7 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            enonce.Text = "Ta réponse:"
            Signes1.Text = "-"
            Signes2.Text = "-"

            ' Example: Nombre8 5, Denominateur8 8 and Choix 2 give 17/11 - 8/20.
            Nbre1.Text = Nombre8 + Choix + 10
            Nbre2.Text = Denominateur8 - Choix + 5
            Nbre3.Text = Nombre8 - Choix + 5
            Nbre4.Text = Denominateur8 + Choix + 10
            ' For that example Tampon5 is 340, Tampon6 is 220 and Tampon7 is 88, so the expected
            ' answer is 252 over 220.
            Tampon5.Text = Nbre1.Text * Nbre4.Text
            Tampon6.Text = Nbre2.Text * Nbre4.Text
            Tampon7.Text = Nbre3.Text * Nbre2.Text
            Tampon8.Text = Nbre2.Text * Nbre4.Text
            TamponOkN1.Text = Tampon5.Text.ToString & " - " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString
            TamponOkN.Text = Int(Tampon5.Text) - Int(Tampon7.Text)
            TamponOkD.Text = Tampon6.Text.ToString
        End If

        '---------------------------------------------------------------------------------------

        If Niveau.SelectedIndex = 8 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            enonce.Text = "Ta réponse:"

            Nbre5.Text = Nombre8
            Nbre6.Text = Denominateur8
            Nbre7.Text = Nombre9
            Nbre8.Text = Denominateur9
            ' Example: 7/20 x 3/20 shows "7 x 3" and 400 in the worked step and expects 21 over
            ' 400.
            TamponOkN1.Text = Int(Nbre5.Text).ToString & " x " & Int(Nbre7.Text).ToString
            TamponOkD1.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
            TamponOkN.Text = Int(Nbre5.Text) * Int(Nbre7.Text)
            TamponOkD.Text = Int(Nbre6.Text) * Int(Nbre8.Text)
        End If
        '----------------------------------------------------------------------

        If Niveau.SelectedIndex = 9 Then
            Timer1.Start()
            Chrono.Text = "120"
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
            enonce.Text = "Ta réponse:"
            Signes1.Text = ":"
            Signes2.Text = ":"

            Nbre1.Text = Nombre8
            Nbre2.Text = Denominateur8
            ' Nombre9 0 makes the divisor's numerator 1, so its reciprocal has denominator 1.
            Nbre3.Text = Nombre9 + 1
            Nbre4.Text = Denominateur9
            ' Example: 5/6 : 1/2 becomes 5/6 x 2/1. The worked text reads "5 x 2" over "6 x 1",
            ' and the expected answer is 10 over 6.
            Tampon5.Text = Nbre1.Text
            Tampon6.Text = Nbre2.Text
            Tampon7.Text = Nbre4.Text
            Tampon8.Text = Nbre3.Text
            TamponOkN1.Text = Tampon5.Text.ToString & " x " & Tampon7.Text.ToString
            TamponOkD1.Text = Tampon6.Text.ToString & " x " & Tampon8.Text.ToString
            TamponOkN.Text = Int(Tampon5.Text) * Int(Tampon7.Text)
            TamponOkD.Text = Int(Tampon6.Text) * Int(Tampon8.Text)

        End If
        '----------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Chrono.Text -= 1 converts the text to a number and writes the result back. The = 0 test is
    ''' numeric, so the time-out fires when the count reaches 0.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The first tick after a Start turns the "120" set by the drawing handlers into 119.
        Chrono.Text -= 1
        ' The count is checked after the decrement, so the time-out runs on the tick that reaches
        ' 0, the 120th tick after Start.
        If Chrono.Text = 0 Then
            ' Stopping here leaves Chrono at 0, and each BtnReponse_Click branch reads that value
            ' to skip grading.
            Timer1.Stop()
            ' ImageRater is shown with TempsFini rather than TexteRater, so a time-out reads
            ' differently from a wrong answer.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' The answer boxes are locked. BtnReponse stays visible, so the solution
            ' can still be shown after the time-out.
            Reponse1N.Enabled = False
            ' All four answer boxes are locked, including the second pair, which only the
            ' common-denominator exercise uses.
            Reponse1D.Enabled = False
            Reponse2N.Enabled = False
            Reponse2D.Enabled = False
        End If
    End Sub
End Class
