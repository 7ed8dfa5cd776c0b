''' <summary>
''' Runs a timed geometry quiz with two modes picked from the TypeDroite list. In the first, the
''' player says how the lines in one of twelve prebuilt figures are placed, using three radio
''' buttons; in the second, the player computes a missing length from two random whole-number
''' lengths. A round starts either when the list selection changes or when BtnOperation is clicked,
''' and both run the same setup: draw the puzzle, reset the result controls, and restart Timer1 with
''' Chrono at 180. The expected answer is kept in hidden controls, and BtnReponse compares the
''' player's input with them to show the found or missed images. Timer1_Tick counts Chrono down and
''' ends the round at zero, after which BtnReponse no longer grades until a new round starts.
''' </summary>
Public Class JeuxPADroite
    ''' <summary>
    ''' Puts the form in a neutral state with every figure, distance label, result image and hidden
    ''' holder invisible, then fills the mode list. Setting SelectedIndex to 0 raises
    ''' SelectedIndexChanged, but that handler has no branch for index 0, so no puzzle is drawn and
    ''' Timer1 is not started until the player picks a real mode.
    ''' </summary>
    Private Sub JeuxPADroite_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        CalculDistance1.Visible = False
        CalculDistance2.Visible = False
        DistanceAC.Visible = False
        DistanceAB.Visible = False
        DistanceBC.Visible = False
        ' Masquer1 stays visible at start and in position mode; only the distance-mode setup hides
        ' it.
        Masquer1.Visible = True
        Choix.Visible = False
        Droite1H.Visible = False
        Droite2P.Visible = False
        Droite3H.Visible = False
        Droite4S.Visible = False
        Droite5S.Visible = False
        Droite6S.Visible = False
        Droite7S.Visible = False
        Droite8S.Visible = False
        Droite9H.Visible = False
        Droite10P.Visible = False
        Droite11P.Visible = False
        Droite12P.Visible = False
        ' Tampon1Ok, Tampon2Ok and TamponSolution act as hidden storage for the round rather than
        ' as display. They hold the "ok" marker, the drawn figure number and the expected length
        ' text. They are kept invisible so the player cannot read the answer.
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        TamponSolution.Visible = False
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Solution.Enabled = True
        ' Empty texts here mean no answer has been typed, no solution is shown and no stale "ok"
        ' can count for a later round.
        Solution.Text = ""
        SolutionOk.Text = ""
        Tampon1Ok.Text = ""
        Tampon2Ok.Text = ""
        '*************************************************************************************
        '* LES DONNEES SONT CHARGEE A L'AIDE DE L'EVENEMENT : JeuxPADroite_Load en haut à droite
        '*************************************************************************************
        Dim ChoixSujet As String = "Choix"
        ' The order of these three entries fixes the indexes that every handler tests: 0 does
        ' nothing, 1 is the position mode and 2 is the distance mode. Inserting an item before
        ' them would shift those indexes.
        Dim ChoixPosition As String = "Position des droites"
        Dim ChoixDistance As String = "Calcul de distance"
        TypeDroite.Items.AddRange(New Object() {ChoixSujet, ChoixPosition, ChoixDistance})
        ' Shows the neutral "Choix" entry first, so the player must actively choose a mode.
        TypeDroite.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Starts a new round whenever the mode changes: index 1 draws a figure for the position
    ''' question, index 2 draws lengths for the distance question, and index 0 changes nothing.
    ''' BtnOperation_Click repeats this same setup step for step, so any change here must also be
    ''' made there to keep the two ways of starting a round identical.
    ''' </summary>
    Private Sub TypeDroite_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TypeDroite.SelectedIndexChanged
        If (TypeDroite.SelectedIndex = 1) Then
            Dim ChoixDroite1 As Integer
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Masquer1 and Choix are shown in this mode and hidden in distance mode.
            Masquer1.Visible = True
            Choix.Visible = True
            CalculDistance1.Visible = False
            CalculDistance2.Visible = False
            DistanceAC.Visible = False
            DistanceAB.Visible = False
            DistanceBC.Visible = False
            ' Unchecks the radio buttons so a choice left over from the previous round cannot be
            ' graded against the new figure.
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            Nbre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            ' The countdown restarts from 180 each time a round is drawn, even if a previous round
            ' was still running. Timer1_Tick lowers Chrono by one per tick.
            Timer1.Start()
            Chrono.Text = "180"
            ' Reseeds Rnd from the system timer so the sequence of figures differs from one run of
            ' the program to the next.
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(12 * Rnd()) is 0 to 11 and adding 1 gives 1 to
            ' 12, each about equally likely. For example, Rnd = 0.5 gives Int(6) + 1 = 7, which
            ' selects Droite7S.
            ChoixDroite1 = Int(12 * Rnd()) + 1
            ' Each branch shows exactly one of the twelve figure controls and hides the other
            ' eleven. It then stores the figure's number as text in Tampon2Ok, which BtnReponse
            ' compares against the string literals "1" to "12".
            If ChoixDroite1 = 1 Then
                Droite1H.Visible = True
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                ' The stored text must match the literal tested in BtnReponse exactly; writing the
                ' number in any other form would make every answer for this figure count as
                ' missed.
                Tampon2Ok.Text = "1"
            ElseIf ChoixDroite1 = 2 Then
                Droite1H.Visible = False
                Droite2P.Visible = True
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "2"
            ElseIf ChoixDroite1 = 3 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = True
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "3"
            ElseIf ChoixDroite1 = 4 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = True
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "4"
            ElseIf ChoixDroite1 = 5 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = True
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "5"
            ElseIf ChoixDroite1 = 6 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = True
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "6"
            ElseIf ChoixDroite1 = 7 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = True
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "7"
            ElseIf ChoixDroite1 = 8 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = True
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "8"
            ElseIf ChoixDroite1 = 9 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = True
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "9"
            ElseIf ChoixDroite1 = 10 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = True
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "10"
            ElseIf ChoixDroite1 = 11 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = True
                Droite12P.Visible = False
                Tampon2Ok.Text = "11"
            ElseIf ChoixDroite1 = 12 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = True
                Tampon2Ok.Text = "12"
            End If
            ' After any figure is drawn, the answer controls are re-enabled and cleared so a round
            ' that ended with Solution disabled can be played again.
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""
            ' Clearing the "ok" marker is required: BtnReponse only ever sets it and never clears
            ' it, so a value left from a won round would make this round count as found.
            Tampon1Ok.Text = ""
        End If
        '**************************************************************************
        '******* CALCUL DE LA DISTANCE ET DES TROIS COTES DU TRIANGLE ***************
        '**************************************************************************
        If TypeDroite.SelectedIndex = 2 Then
            ' Distance mode hides every position-mode control, including all twelve figures,
            ' before drawing the new lengths.
            Dim AB, BC, AC, Base As Integer
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Masquer1 is hidden only in this mode, which exposes whatever it covers in position
            ' mode.
            Masquer1.Visible = False
            Choix.Visible = False
            Droite1H.Visible = False
            Droite2P.Visible = False
            Droite3H.Visible = False
            Droite4S.Visible = False
            Droite5S.Visible = False
            Droite6S.Visible = False
            Droite7S.Visible = False
            Droite8S.Visible = False
            Droite9H.Visible = False
            Droite10P.Visible = False
            Droite11P.Visible = False
            Droite12P.Visible = False
            Nbre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            ' The same 180 countdown as position mode starts here, so both modes share one time
            ' limit.
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            ' Int(100 * Rnd()) is 0 to 99, so adding 10 makes AB and BC each range from 10 to 109.
            ' AC is their sum, so it ranges from 20 to 218 and always equals AB + BC exactly.
            AB = Int(100 * Rnd()) + 10
            BC = Int(100 * Rnd()) + 10
            AC = AB + BC
            ' All three labels are filled on every round, even though the chosen case hides
            ' DistanceAC. Each text is the whole number followed directly by "cm" with no space.
            DistanceAB.Text = AB.ToString + "cm"
            DistanceBC.Text = BC.ToString + "cm"
            DistanceAC.Text = AC.ToString + "cm"
            ' Base is 0 or 1 with about equal chance, and it decides whether the player adds or
            ' subtracts.
            Base = Int(2 * Rnd())
            ' With Base = 0, the player sees AB and BC and must find AC as their sum. For example,
            ' AB = 35 and BC = 50 give an expected answer of "85cm".
            If (Base = 0) Then
                ' The integer is converted implicitly to text for the label; Nbre1 and Nbre2 show
                ' the two operands of the sum.
                Nbre1.Text = AB
                Nbre2.Text = BC
                Distance1.Text = "AB"
                CalculDistance1.Visible = True
                CalculDistance2.Visible = False
                DistanceAC.Visible = False
                DistanceAB.Visible = True
                DistanceBC.Visible = True
                ' The expected answer is stored as text in the same "number plus cm" form that
                ' Solution.Text must match exactly.
                TamponSolution.Text = (AB + BC).ToString + "cm"
                Signe.Text = "+"
            Else
                Nbre1.Text = AC
                Nbre2.Text = AB
                Distance1.Text = "AC"
                CalculDistance1.Visible = False
                CalculDistance2.Visible = True
                DistanceAC.Visible = True
                DistanceAB.Visible = True
                DistanceBC.Visible = True
                ' The two label strings are converted to numbers for the subtraction and the
                ' result to Double. Because both inputs are whole numbers, the Double prints
                ' without a decimal part, so this gives "50cm" rather than "50.0cm" and matches
                ' the format of the other branch.
                TamponSolution.Text = (CDbl(Nbre1.Text - Nbre2.Text)).ToString + "cm"
                ' Signe shows the player which operation links Nbre1 and Nbre2 in this round.
                Signe.Text = "-"
            End If
            ' Same reset as position mode, except that Tampon1Ok is not cleared here because the
            ' distance grading never reads it.
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Grades the current round for whichever mode is selected. The position check and the distance
    ''' check are separate If blocks on the list index, so only the one matching the current mode
    ''' does any work. Index 0 falls through without any effect.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ' After time-up the solution is shown, but the time-up result stays.
        If TypeDroite.SelectedIndex = 2 And Chrono.Text = "0" Then
            SolutionOk.Text = TamponSolution.Text
        End If
        ' Once a result or the time-out is shown, the round is over until a new one starts.
        If ImageRater.Visible Or ImageTrouver.Visible Then
            Exit Sub
        End If
        ' Position grading has two steps: first decide whether the checked radio button fits the
        ' drawn figure and record "ok" in Tampon1Ok, then show the found or missed display from
        ' that marker.
        If TypeDroite.SelectedIndex = 1 Then
            ' Each figure has one accepted button. Figures whose control name ends in H (1, 3, 9)
            ' accept RadioButton1, those ending in P (2, 10, 11, 12) accept RadioButton2, and
            ' those ending in S (4 to 8) accept RadioButton3. If no button is checked, Tampon1Ok
            ' stays empty and the round counts as missed.
            If (Tampon2Ok.Text = "1" And RadioButton1.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "2" And RadioButton2.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "3" And RadioButton1.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "4" And RadioButton3.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "5" And RadioButton3.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "6" And RadioButton3.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "7" And RadioButton3.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "8" And RadioButton3.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "9" And RadioButton1.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "10" And RadioButton2.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "11" And RadioButton2.Checked = True) Then Tampon1Ok.Text = "ok"
            If (Tampon2Ok.Text = "12" And RadioButton2.Checked = True) Then Tampon1Ok.Text = "ok"
            '**************
            'GESTION DU JEU
            '**************
            If (Tampon2Ok.Text = "1" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Disabling Solution together with showing ImageTrouver ends the round: the early
                ' exit at the top of this handler then ignores further clicks.
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            ' This missed block runs for every figure number other than "1" when the answer was
            ' wrong, so it alone already decides the missed outcome for most rounds.
            If (Tampon2Ok.Text <> "1" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            If (Tampon2Ok.Text = "2" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            ' Unlike the block for "1", this missed block leaves Tampon2Ok's visibility alone;
            ' this changes nothing on screen because the round setup has already hidden it.
            If (Tampon2Ok.Text <> "2" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            If (Tampon2Ok.Text = "3" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            If (Tampon2Ok.Text <> "3" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            ' Figures 4 to 8 all accept RadioButton3, yet each keeps its own found/missed pair
            ' because the found test also checks the stored number.
            If (Tampon2Ok.Text = "4" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            If (Tampon2Ok.Text <> "4" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            If (Tampon2Ok.Text = "5" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            If (Tampon2Ok.Text <> "5" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            If (Tampon2Ok.Text = "6" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            If (Tampon2Ok.Text <> "6" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            ' The pairs for 7 and 8 follow the same pattern. A found result needs both the
            ' matching number and the "ok" marker, so the marker alone cannot light the found
            ' display for another figure.
            If (Tampon2Ok.Text = "7" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            If (Tampon2Ok.Text <> "7" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            If (Tampon2Ok.Text = "8" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            If (Tampon2Ok.Text <> "8" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            If (Tampon2Ok.Text = "9" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            If (Tampon2Ok.Text <> "9" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            ' The pairs for 10 to 12 complete the set. Every number from 1 to 12 that the setup
            ' can store has a found block, so a correct answer never falls through without a
            ' result.
            If (Tampon2Ok.Text = "10" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            If (Tampon2Ok.Text <> "10" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            If (Tampon2Ok.Text = "11" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            If (Tampon2Ok.Text <> "11" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
            If (Tampon2Ok.Text = "12" And Tampon1Ok.Text = "ok") Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
            End If
            ' The last missed pair uses the same conditions as the others; by this point either
            ' one found block or several identical missed blocks have run.
            If (Tampon2Ok.Text <> "12" And Tampon1Ok.Text <> "ok") Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
        End If
        ' Distance grading reveals the expected length and then compares the player's text with
        ' it.
        If TypeDroite.SelectedIndex = 2 Then
            ' The expected length is shown after every graded answer, whether it was right or
            ' wrong.
            SolutionOk.Text = TamponSolution.Text
            ' The match is an exact string comparison, including the "cm" suffix with no space.
            ' For an expected "85cm", typing "85" or "85 cm" counts as missed, and so does an
            ' empty Solution.
            If Solution.Text = TamponSolution.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Solution.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
                Nbre2.Visible = True
            End If
            ' This is the exact complement of the test above, so exactly one of the two blocks
            ' runs on each graded answer.
            If Solution.Text <> TamponSolution.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Nbre2.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TamponSolution.Visible = False
                Solution.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws a fresh puzzle in the currently selected mode without changing the selection, using
    ''' the same setup as TypeDroite_SelectedIndexChanged; index 0 does nothing. Clicking it in the
    ''' middle of a round discards that puzzle and restarts the countdown at 180.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation.Click
        If TypeDroite.SelectedIndex = 1 Then
            Dim ChoixDroite1 As Integer
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = True
            Choix.Visible = True
            CalculDistance1.Visible = False
            CalculDistance2.Visible = False
            DistanceAC.Visible = False
            DistanceAB.Visible = False
            DistanceBC.Visible = False
            CalculDistance1.Visible = False
            CalculDistance2.Visible = False
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            Nbre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            ' As in the selection handler, the timer is started before the puzzle is drawn, and
            ' Chrono is reset so the countdown always begins from 180.
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            ' Same draw as the selection handler: 1 to 12, each about equally likely, stored in
            ' Tampon2Ok as text.
            ChoixDroite1 = Int(12 * Rnd()) + 1
            ' Each branch shows one figure, hides the other eleven and records its number for
            ' grading.
            If ChoixDroite1 = 1 Then
                Droite1H.Visible = True
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "1"
            ElseIf ChoixDroite1 = 2 Then
                Droite1H.Visible = False
                Droite2P.Visible = True
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "2"
            ElseIf ChoixDroite1 = 3 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = True
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "3"
            ElseIf ChoixDroite1 = 4 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = True
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "4"
            ElseIf ChoixDroite1 = 5 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = True
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "5"
            ElseIf ChoixDroite1 = 6 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = True
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "6"
            ElseIf ChoixDroite1 = 7 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = True
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "7"
            ElseIf ChoixDroite1 = 8 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = True
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "8"
            ElseIf ChoixDroite1 = 9 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = True
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "9"
            ElseIf ChoixDroite1 = 10 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = True
                Droite11P.Visible = False
                Droite12P.Visible = False
                Tampon2Ok.Text = "10"
            ElseIf ChoixDroite1 = 11 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = True
                Droite12P.Visible = False
                Tampon2Ok.Text = "11"
            ElseIf ChoixDroite1 = 12 Then
                Droite1H.Visible = False
                Droite2P.Visible = False
                Droite3H.Visible = False
                Droite4S.Visible = False
                Droite5S.Visible = False
                Droite6S.Visible = False
                Droite7S.Visible = False
                Droite8S.Visible = False
                Droite9H.Visible = False
                Droite10P.Visible = False
                Droite11P.Visible = False
                Droite12P.Visible = True
                Tampon2Ok.Text = "12"
            End If
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""
            ' Clearing the "ok" marker stops a win from the previous round from being graded as a
            ' win again.
            Tampon1Ok.Text = ""
        End If
        '**************************************************************************
        '******* CALCUL DE LA DISTANCE ET DES TROIS COTES DU TRIANGLE ***************
        '**************************************************************************
        If TypeDroite.SelectedIndex = 2 Then
            ' Distance setup identical to the selection handler; the lengths drawn here replace
            ' any earlier ones shown on the labels.
            Dim AB, BC, AC, Base As Integer
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False
            Choix.Visible = False
            Droite1H.Visible = False
            Droite2P.Visible = False
            Droite3H.Visible = False
            Droite4S.Visible = False
            Droite5S.Visible = False
            Droite6S.Visible = False
            Droite7S.Visible = False
            Droite8S.Visible = False
            Droite9H.Visible = False
            Droite10P.Visible = False
            Droite11P.Visible = False
            Droite12P.Visible = False
            Nbre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            Randomize()
            ' AB and BC range from 10 to 109 each, and AC = AB + BC ranges from 20 to 218.
            AB = Int(100 * Rnd()) + 10
            BC = Int(100 * Rnd()) + 10
            AC = AB + BC
            DistanceAB.Text = AB.ToString + "cm"
            DistanceBC.Text = BC.ToString + "cm"
            DistanceAC.Text = AC.ToString + "cm"
            ' 0 asks for the sum AB + BC, 1 asks for the difference AC − AB.
            Base = Int(2 * Rnd())
            ' For example, AB = 12 and BC = 40 give an expected answer of "52cm".
            If (Base = 0) Then
                Nbre1.Text = AB
                Nbre2.Text = BC
                Distance1.Text = "AB"
                CalculDistance1.Visible = True
                CalculDistance2.Visible = False
                DistanceAC.Visible = False
                DistanceAB.Visible = True
                DistanceBC.Visible = True
                TamponSolution.Text = (AB + BC).ToString + "cm"
                Signe.Text = "+"
            Else
                Nbre1.Text = AC
                Nbre2.Text = AB
                Distance1.Text = "AC"
                CalculDistance1.Visible = False
                CalculDistance2.Visible = True
                DistanceAC.Visible = True
                DistanceAB.Visible = True
                DistanceBC.Visible = True
                ' Subtracts the two displayed values after converting them to numbers, so the
                ' answer matches exactly what the player sees on the labels.
                TamponSolution.Text = (CDbl(Nbre1.Text - Nbre2.Text)).ToString + "cm"
                Signe.Text = "-"
            End If
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Counts the round down by one on each tick. Chrono.Text is converted to a number, reduced by
    ''' one and written back as text, so starting from "180" it reaches "0" after 180 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' The text is compared as a number. At zero the timer stops and the time out message
        ' appears; a click on the answer button then only shows the length solution until a
        ' new round.
        If Chrono.Text = 0 Then
            ' Stopping the timer here keeps the count at zero, which is the value BtnReponse tests
            ' when it reveals the length after time-out.
            Timer1.Stop()
            ' Showing ImageRater is what makes BtnReponse exit before grading. TexteRater is left
            ' hidden and TempsFini is shown instead, so the player sees a time-out rather than a
            ' wrong answer. Solution stays enabled, but nothing typed into it is graded anymore.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
        End If
    End Sub
End Class
