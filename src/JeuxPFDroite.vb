''' <summary>
''' Runs a timed quiz with two modes, chosen in the TypeDroite list. Index 1 shows one of twelve
''' controls, Droite1H to Droite12P, and the player answers with one of three radio buttons. Index 2
''' gives two of the lengths AB, BC and AC, with AC built as AB plus BC, and asks the player to
''' compute a third. A round starts when the list selection changes or BtnOperation is clicked: it
''' draws a random question, resets the result controls and starts Timer1 with Chrono at 120. Hidden
''' labels carry the round's state to the other handlers: Tampon2Ok holds the drawn number,
''' Tampon1Ok the "ok" flag for a right choice, and TamponSolution the expected distance text.
''' BtnReponse judges the answer from that state, Timer1_Tick counts Chrono down, and a visible
''' ImageTrouver or ImageRater marks the round as finished.
''' </summary>
Public Class JeuxPFDroite
    ''' <summary>
    ''' Puts the form in an idle state: all result, drawing and distance controls hidden, radio
    ''' buttons cleared and text buffers emptied, so no question is posed until a mode is picked in
    ''' TypeDroite.
    ''' </summary>
    Private Sub JeuxPFDroite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' Masquer1 is visible at start and in the line-position mode, and is hidden only when a
        ' distance round begins.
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
        ' Tampon1Ok, Tampon2Ok and TamponSolution are hidden here and no handler ever sets them
        ' visible; they only hold text that BtnReponse compares.
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        TamponSolution.Visible = False
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        ' Solution stays enabled until BtnReponse judges an answer and disables it; only the start
        ' of a new round enables it again.
        Solution.Enabled = True
        Solution.Text = ""
        SolutionOk.Text = ""
        Tampon1Ok.Text = ""
        Tampon2Ok.Text = ""
        Dim TexteChoix = "Choix"
        Dim PosDroite = "Position des droites"
        Dim CalculDistance = "Calcul de distance"
        ' The positions of these three entries matter, because every handler branches on
        ' SelectedIndex: 0 is the placeholder, 1 the line-position quiz and 2 the distance quiz.
        Me.TypeDroite.Items.AddRange(New Object() {TexteChoix, PosDroite, CalculDistance})
        ' Setting the index to 0 raises SelectedIndexChanged, but that handler acts only on 1 and
        ' 2, so no round is set up and Timer1 is not started from here.
        Me.TypeDroite.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Picking a mode starts its first round at once. The body is the same as BtnOperation_Click,
    ''' so any change to how a round is set up must be made in both places. Index 0 matches neither
    ''' branch, so selecting it leaves the screen and Timer1 as they were.
    ''' </summary>
    Private Sub TypeDroite_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeDroite.SelectedIndexChanged
        ' Line-position round: clears the previous result and the radio buttons, then shows
        ' exactly one of the twelve Droite controls.
        If TypeDroite.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Masquer1 and Choix are shown only in this mode; the distance round hides both.
            Masquer1.Visible = True
            Choix.Visible = True
            CalculDistance1.Visible = False
            CalculDistance2.Visible = False
            DistanceAC.Visible = False
            DistanceAB.Visible = False
            DistanceBC.Visible = False
            ' The radio buttons must be unchecked here. A choice left over from the last round
            ' would otherwise be judged against the new drawing, and with none checked BtnReponse
            ' counts the answer as a miss.
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            Nbre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            ' Chrono holds the countdown as text. Timer1_Tick converts it to a number on each
            ' tick, so it must stay a plain integer string such as 120.
            Timer1.Start()
            Chrono.Text = "120"

            ' Randomize reseeds Rnd from the system timer, so each run does not replay the same
            ' sequence of questions.
            Randomize()
            Dim Nbre As Integer
            ' Rnd returns a value in [0, 1), so 12 * Rnd() lies in [0, 12). Int truncates that to
            ' 0..11, and adding 1 gives 1..12. For example, Rnd() = 0.55 gives Int(6.6) + 1 = 7,
            ' which shows Droite7S.
            Nbre = Int(12 * Rnd()) + 1
            ' Each branch hides the other eleven drawings explicitly, because the previous round
            ' may have left any of them visible. It then stores the drawn number in Tampon2Ok, the
            ' key BtnReponse uses to find the expected radio button.
            If Nbre = 1 Then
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
                ' Tampon2Ok gets the number as text, "1" to "12". BtnReponse compares it with
                ' string literals, so both places must keep this exact format.
                Tampon2Ok.Text = "1"
            ElseIf Nbre = 2 Then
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
            ElseIf Nbre = 3 Then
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
            ElseIf Nbre = 4 Then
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
            ElseIf Nbre = 5 Then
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
            ElseIf Nbre = 6 Then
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
            ElseIf Nbre = 7 Then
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
            ElseIf Nbre = 8 Then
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
            ElseIf Nbre = 9 Then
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
            ElseIf Nbre = 10 Then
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
            ElseIf Nbre = 11 Then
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
            ElseIf Nbre = 12 Then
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
            ' These resets run after the If chain, whatever number was drawn: TempsFini from a
            ' timed-out round is hidden, and the answer box is cleared and enabled again.
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""
            ' Tampon1Ok must be emptied here. A leftover "ok" from a correct previous round would
            ' make BtnReponse count the new round as correct, whatever button is checked.
            Tampon1Ok.Text = ""
        End If
        ' Distance round: hides the drawings and the Masquer1 and Choix controls, then poses one
        ' of two calculations built from three random lengths.
        If TypeDroite.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            ' Masquer1 and Choix belong to the line-position mode and stay hidden for the whole
            ' distance round.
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
            Chrono.Text = "120"

            Randomize()
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim Nbre As Integer
            ' Int(100 * Rnd()) is 0..99, so each length is 10..109. Nombre3, their sum, is 20..218
            ' and is used as AC, so AC = AB + BC holds by construction. For example, 23 and 34
            ' give AB = 23cm, BC = 34cm and AC = 57cm.
            Nombre1 = Int(100 * Rnd()) + 10
            Nombre2 = Int(100 * Rnd()) + 10
            Nombre3 = Nombre1 + Nombre2
            ' All three labels get their length with a cm suffix; the branch below decides which
            ' of them the player sees.
            DistanceAB.Text = Nombre1.ToString() + "cm"
            DistanceBC.Text = Nombre2.ToString() + "cm"
            DistanceAC.Text = Nombre3.ToString() + "cm"
            ' Int(2 * Rnd()) is 0 or 1, each with about even odds, and chooses between an addition
            ' question and a subtraction question.
            Nbre = Int(2 * Rnd())
            ' Addition case: the operands are AB and BC, and the expected answer is their sum.
            ' Assigning the Integer values to Nbre1.Text and Nbre2.Text relies on implicit
            ' conversion to String.
            If Nbre = 0 Then
                Nbre1.Text = Nombre1
                Nbre2.Text = Nombre2
                Distance1.Text = "AB"
                CalculDistance1.Visible = True
                CalculDistance2.Visible = False
                DistanceAC.Visible = False
                DistanceAB.Visible = True
                DistanceBC.Visible = True
                ' TamponSolution holds the answer text that BtnReponse compares with and then
                ' shows in SolutionOk; with 23 and 34 it becomes "57cm".
                TamponSolution.Text = (Nombre1 + Nombre2).ToString() + "cm"
                Signe.Text = "+"
            Else
                ' Subtraction case: the operands are AC and AB, so the expected answer is AC minus
                ' AB, which equals Nombre2. With AC = 57 and AB = 23, the answer is 34.
                Nbre1.Text = Nombre3
                Nbre2.Text = Nombre1
                Distance1.Text = "AC"
                CalculDistance1.Visible = False
                CalculDistance2.Visible = True
                DistanceAC.Visible = True
                DistanceAB.Visible = True
                DistanceBC.Visible = True
                ' The two Text values are strings that are converted to numbers for the
                ' subtraction, so this line depends on Nbre1 and Nbre2 having just been filled
                ' with integers. The result is turned back into text with the cm suffix, for
                ' example "34cm".
                TamponSolution.Text = (Nbre1.Text - Nbre2.Text).ToString() + "cm"
                Signe.Text = "-"
            End If
            ' As in the other mode, the time-out marker is hidden and the answer box is emptied
            ' and enabled. Tampon1Ok is not reset because this mode never reads it.
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Solution.Enabled = True
            Solution.Text = ""
            SolutionOk.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Judges the answer against the state the current round set up. A right answer shows
    ''' ImageTrouver and TexteTrouver, a wrong one shows ImageRater and TexteRater, and both stop
    ''' Timer1 and disable Solution. At index 0 nothing is judged, because each mode block tests for
    ''' 1 or 2.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' After time-up the solution is shown, but the time-up result stays.
        If TypeDroite.SelectedIndex = 2 And Chrono.Text = "0" Then
            ' Chrono reads "0" only after Timer1_Tick has ended the round and shown ImageRater. In
            ' the distance mode, revealing the answer here is therefore all a click does once time
            ' is up.
            SolutionOk.Text = TamponSolution.Text
        End If
        ' Once a result or the time-out is shown, the round is over until a new one starts.
        If ImageRater.Visible Or ImageTrouver.Visible Then
            Exit Sub
        End If
        ' The line-position check runs in two passes. The first sets Tampon1Ok to "ok" only when
        ' the checked radio button matches the drawn number. The second shows the result from
        ' Tampon2Ok and that flag.
        If Me.TypeDroite.SelectedIndex = 1 Then
            ' The expected button follows the letter at the end of each drawing's name. Numbers 1,
            ' 3 and 9 (the H drawings) need RadioButton1, numbers 2, 10, 11 and 12 (the P
            ' drawings) need RadioButton2, and numbers 4 to 8 (the S drawings) need RadioButton3.
            ' If no button or the wrong one is checked, no branch fires and Tampon1Ok keeps the
            ' empty text set at round start.
            If (Tampon2Ok.Text = "1" And RadioButton1.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "2" And RadioButton2.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "3" And RadioButton1.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "4" And RadioButton3.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "5" And RadioButton3.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "6" And RadioButton3.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "7" And RadioButton3.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "8" And RadioButton3.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "9" And RadioButton1.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "10" And RadioButton2.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "11" And RadioButton2.Checked = True) Then
                Tampon1Ok.Text = "ok"
            ElseIf (Tampon2Ok.Text = "12" And RadioButton2.Checked = True) Then
                Tampon1Ok.Text = "ok"
            End If
            ' On a correct answer, exactly one success block fires: the one whose number equals
            ' Tampon2Ok, because Tampon1Ok is "ok" only in that case.
            If (Tampon2Ok.Text = "1" And Tampon1Ok.Text = "ok") Then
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
            ' Each failure block fires when Tampon2Ok is not its own number and Tampon1Ok is not
            ' "ok". On a correct answer none of them fires. On a miss the flag is empty, so the
            ' blocks for all eleven other numbers fire and repeat the same result. For example,
            ' with drawing 5 and RadioButton1 checked, the block for 5 is skipped but the block
            ' for 1 already shows ImageRater.
            If Not (Tampon2Ok.Text = "1") And Not (Tampon1Ok.Text = "ok") Then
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
            ' The same success and failure pair repeats for numbers 2 to 12. Adding a drawing
            ' means adding a pair here as well as an entry in the first pass above.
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
            If Not (Tampon2Ok.Text = "2") And Not (Tampon1Ok.Text = "ok") Then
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
            If Not (Tampon2Ok.Text = "3") And Not (Tampon1Ok.Text = "ok") Then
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
            If Not (Tampon2Ok.Text = "4") And Not (Tampon1Ok.Text = "ok") Then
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
            If Not (Tampon2Ok.Text = "5") And Not (Tampon1Ok.Text = "ok") Then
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
            If Not (Tampon2Ok.Text = "6") And Not (Tampon1Ok.Text = "ok") Then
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
            If Not (Tampon2Ok.Text = "7") And Not (Tampon1Ok.Text = "ok") Then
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
            If Not (Tampon2Ok.Text = "8") And Not (Tampon1Ok.Text = "ok") Then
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
            If Not (Tampon2Ok.Text = "9") And Not (Tampon1Ok.Text = "ok") Then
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
            If Not (Tampon2Ok.Text = "10") And Not (Tampon1Ok.Text = "ok") Then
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
            If Not (Tampon2Ok.Text = "11") And Not (Tampon1Ok.Text = "ok") Then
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
            ' After this last pair the round's outcome is shown, and the ImageTrouver and
            ' ImageRater guard above makes any further click return before judging again.
            If Not (Tampon2Ok.Text = "12") And Not (Tampon1Ok.Text = "ok") Then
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
        ' The distance check compares whole strings, and the expected answer carries the cm
        ' suffix, for example "57cm". Typing only 57 therefore does not match.
        If TypeDroite.SelectedIndex = 2 Then
            ' The expected answer is written to SolutionOk before the comparison, so it is shown
            ' after every judged attempt, right or wrong.
            SolutionOk.Text = TamponSolution.Text
            ' The two If blocks have opposite conditions, so exactly one runs per click.
            ' TamponSolution always holds a number followed by cm once a round has started, so an
            ' empty Solution box counts as wrong.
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
    ''' Starts a new round in the selected mode with the same steps as
    ''' TypeDroite_SelectedIndexChanged: reset the result controls, restart the 120 countdown, draw
    ''' a new question and refill the state labels. At index 0 it does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If TypeDroite.SelectedIndex = 1 Then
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
            Timer1.Start()
            Chrono.Text = "120"

            Randomize()
            Dim Nbre As Integer
            ' Same draw as when the mode is picked: a number from 1 to 12 chooses the single
            ' drawing to show and is stored in Tampon2Ok for BtnReponse.
            Nbre = Int(12 * Rnd()) + 1
            If Nbre = 1 Then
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
            ElseIf Nbre = 2 Then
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
            ElseIf Nbre = 3 Then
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
            ElseIf Nbre = 4 Then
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
            ElseIf Nbre = 5 Then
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
            ElseIf Nbre = 6 Then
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
            ElseIf Nbre = 7 Then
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
            ElseIf Nbre = 8 Then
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
            ElseIf Nbre = 9 Then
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
            ElseIf Nbre = 10 Then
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
            ElseIf Nbre = 11 Then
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
            ElseIf Nbre = 12 Then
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
            ' Clears the correct-choice flag that the first pass of BtnReponse sets, so a correct
            ' answer from the last round does not carry over.
            Tampon1Ok.Text = ""
        End If
        ' Distance round, with the same steps as when the mode is picked from the list.
        If TypeDroite.SelectedIndex = 2 Then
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
            Chrono.Text = "120"

            Randomize()
            Dim Nombre1 As Integer
            Dim Nombre2 As Integer
            Dim Nombre3 As Integer
            Dim Nbre As Integer
            ' Both lengths are in 10..109, so no operand is zero or negative and the subtraction
            ' case always gives a positive answer.
            Nombre1 = Int(100 * Rnd()) + 10
            Nombre2 = Int(100 * Rnd()) + 10
            Nombre3 = Nombre1 + Nombre2
            DistanceAB.Text = Nombre1.ToString() + "cm"
            DistanceBC.Text = Nombre2.ToString() + "cm"
            DistanceAC.Text = Nombre3.ToString() + "cm"
            Nbre = Int(2 * Rnd())
            If Nbre = 0 Then
                Nbre1.Text = Nombre1
                Nbre2.Text = Nombre2
                Distance1.Text = "AB"
                CalculDistance1.Visible = True
                CalculDistance2.Visible = False
                DistanceAC.Visible = False
                DistanceAB.Visible = True
                DistanceBC.Visible = True
                ' The addition case stores Nombre1 + Nombre2 directly, while the subtraction case
                ' below recomputes from the label texts. Both produce a whole number followed by
                ' cm.
                TamponSolution.Text = (Nombre1 + Nombre2).ToString() + "cm"
                Signe.Text = "+"
            Else
                Nbre1.Text = Nombre3
                Nbre2.Text = Nombre1
                Distance1.Text = "AC"
                CalculDistance1.Visible = False
                CalculDistance2.Visible = True
                DistanceAC.Visible = True
                DistanceAB.Visible = True
                DistanceBC.Visible = True
                ' Nbre1.Text - Nbre2.Text is AC minus AB, which equals Nombre2. For example, AC =
                ' 100 and AB = 45 give "55cm".
                TamponSolution.Text = (Nbre1.Text - Nbre2.Text).ToString() + "cm"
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
    ''' Counts the round down by one on each tick. The tick period is set where Timer1 is
    ''' configured, so the time allowed is 120 of those periods.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono.Text is converted to a number, decremented and stored back as text, so "120"
        ' becomes "119".
        Chrono.Text -= 1
        ' The comparison with 0 is numeric after conversion. Stopping Timer1 here keeps Chrono at
        ' "0" instead of letting it go negative.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ' ImageRater is shown without TexteRater, and TempsFini marks the loss as a time-out.
            ' A visible ImageRater also makes BtnReponse return before judging; the only click
            ' effect left is revealing the answer in the distance mode.
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
        End If
    End Sub
End Class
