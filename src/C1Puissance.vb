''' <summary>
''' Runs a timed exercise on integer powers with three lessons picked from the choix list. Lesson 1
''' asks for the value of a base raised to an exponent. Lesson 2 asks for the base and the sum of
''' two signed exponents, and lesson 3 asks for the base and their difference. Picking a lesson, or
''' pressing BtnOperation, draws random numbers, fills the display labels and stores the expected
''' answers in the Tampon1, Tampon2, Tampon1Ok and Tampon2Ok controls, which Load hides. These
''' controls are the only state passed between handlers: BtnReponse_Click reads them to judge the
''' typed answers and show the solution, while Timer1_Tick counts Chrono down and ends the attempt
''' at zero.
''' </summary>
Public Class C1Puissance

    ''' <summary>
    ''' Puts the form in its idle state before any lesson is chosen: result images and texts, the
    ''' hidden answer stores and the lesson 2 and 3 display controls are hidden, and the lesson list
    ''' is filled.
    ''' </summary>
    Private Sub C1Puissance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon1.Visible = False
        Tampon2.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        ' masquer and Masquer2 start visible. BtnReponse_Click hides Masquer2 when an answer is
        ' checked, and every new exercise shows it again.
        masquer.Visible = True
        Masquer2.Visible = True
        NbreEntier3.Visible = False
        NbreEntier4.Visible = False
        NbreEntier5.Visible = False
        NbreEntier6.Visible = False
        Puissance3.Visible = False
        Puissance4.Visible = False
        Puissance5.Visible = False
        Puissance6.Visible = False
        Reponse2.Visible = False
        ReponseOk2.Visible = False
        ReponseOk22.Visible = False
        ReponseOk3.Visible = False
        ReponseOk33.Visible = False
        Equal2.Visible = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        x1.Visible = False
        x2.Visible = False
        Equal3.Visible = False
        Equal4.Visible = False
        Chrono.Visible = True
        Tampon1.Text = ""
        NbreEntier.Text = ""
        ' Item order fixes the index that every handler tests: 1, 2 and 3 select the three
        ' lessons. Index 0 is this placeholder, and no branch handles it, so it generates nothing.
        Dim sign As String = "Choix"
        Dim MonChoix2 As String = "Puissance leçon 1"
        Dim MonChoix3 As String = "Puissance leçon 2"
        Dim MonChoix4 As String = "Puissance leçon 3"
        choix.Items.AddRange(New String() {sign, MonChoix2, MonChoix3, MonChoix4})
        ' Setting SelectedIndex here raises SelectedIndexChanged with index 0, which matches no
        ' branch, so no numbers are drawn and the timer stays stopped until a lesson is picked.
        choix.SelectedIndex() = 0
    End Sub

    ''' <summary>
    ''' Choosing a lesson starts its first exercise. Each branch resets visibility for that lesson,
    ''' clears old inputs and answers, restarts the countdown at 180, draws random values and writes
    ''' the expected answers into the Tampon controls. BtnOperation_Click repeats the same three
    ''' branches, so a change to how exercises are built or checked must be made in both handlers.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged
        If choix.SelectedIndex = 1 Then
            ' Starting the timer again while it runs has no extra effect. Resetting Chrono.Text to
            ' "180" is what restarts the countdown that Timer1_Tick decrements.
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
            ' Re-enabled here because BtnReponse_Click and Timer1_Tick disable the inputs when an
            ' attempt ends.
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            NbreEntier3.Visible = False
            NbreEntier4.Visible = False
            NbreEntier5.Visible = False
            NbreEntier6.Visible = False
            Puissance3.Visible = False
            Puissance4.Visible = False
            Puissance5.Visible = False
            Puissance6.Visible = False
            Reponse2.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk5.Visible = False
            ReponseOk55.Visible = False
            Equal2.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            NbreEntier5.Visible = False
            NbreEntier6.Visible = False
            Puissance5.Visible = False
            Puissance6.Visible = False
            x1.Visible = False
            x2.Visible = False
            Equal3.Visible = False
            Equal4.Visible = False
            Equal.Visible = True
            Chrono.Visible = True
            ' Tampon1 and the typed answers are cleared so that an earlier exercise's stored
            ' solution or input cannot leak into this one. Tampon2 is overwritten below.
            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk2.Text = ""
            ReponseOk22.Text = ""
            ReponseOk3.Text = ""
            ReponseOk33.Text = ""
            ReponseOk.Text = ""
            NbreEntier.Text = ""

            ' Each sign array maps index 0 to "-" and index 1 to "+". Only these two slots are
            ' filled, matching the 0..1 indexes drawn below.
            Dim Signe(2), SigneP(2), SigneQ(2), SigneF(2), Tampon(3) As String
            Dim A, B, C, D1, H, G, n, J, K, L, M As Integer
            Dim A1, B1, C1, C2, E1, E2, F1, F2 As String
            ' Randomize reseeds Rnd from the system timer. Rnd returns a value in [0, 1), so Int(k
            ' * Rnd()) yields a whole number from 0 to k - 1.
            Randomize()
            Signe(0) = "-" : Signe(1) = "+"
            SigneP(0) = "-" : SigneP(1) = "+"
            SigneQ(0) = "-" : SigneQ(1) = "+"
            SigneF(0) = "-" : SigneF(1) = "+"
            Tampon(0) = "P" : Tampon(1) = "Q" : Tampon(2) = "F"

            Randomize()
            ' In lesson 1 the base A is 0..89 and the exponent B is 0..4.
            A = Int((90 * Rnd()) + 0)
            B = Int((5 * Rnd()) + 0)
            C = Int((50 * Rnd()) + 0)
            D1 = Int((50 * Rnd()) + 0)
            H = Int((50 * Rnd()) + 0)
            J = Int((50 * Rnd()) + 0)
            n += 1
            ' n, G, M and L each end up as 0 or 1 and pick a sign from the arrays above. K ends up
            ' 0..2.
            n = Int((2 * Rnd()) + 0)
            G += 1
            G = Int((2 * Rnd()) + 0)
            M += 1
            M = Int((2 * Rnd()) + 0)
            L += 1
            L = Int((2 * Rnd()) + 0)

            K += 1
            K = Int((3 * Rnd()) + 0)
            B1 = Signe(n) & A.ToString
            C1 = SigneP(G) & " " & B.ToString
            F1 = SigneQ(M) & " " & C.ToString
            E1 = SigneF(L) & " " & D1.ToString
            A1 = Signe(n) & A.ToString
            C2 = SigneP(G) & B.ToString
            ' F2 and E2 join a sign with no space, for example M = 0 and C = 37 give "-37".
            ' Lessons 2 and 3 display these strings as exponents and compute with them.
            F2 = SigneQ(M) & C.ToString
            E2 = SigneF(L) & D1.ToString
            ' NbreEntier shows the base and Puissance the exponent of the question.
            NbreEntier.Text = A.ToString
            Puissance.Text = B.ToString
            ' A ^ B is a Double, and ToString prints a whole-number Double without decimals, so 3
            ' ^ 0 gives "1". This branch excludes A = 0, which is handled last.
            If B = 0 And A <> 0 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            ' Tampon1 is the worked line shown after answering, for example A = 7 gives "7 x 1  =
            ' 7". Tampon2 is the bare number the typed answer must equal.
            If B = 1 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = A.ToString & " x 1  = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            If B = 2 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                ' For example, A = 3 gives "3 x 3 = 9" and Tampon2 "9". The largest case, 89 ^ 4 =
                ' 62742241, still prints as plain digits.
                Tampon1.Text = A.ToString & " x " & A.ToString & " = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            If B = 3 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = A.ToString & " x " & A.ToString & " x " & A.ToString & " = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            If B = 4 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = A.ToString & " x " & A.ToString & " x " & A.ToString & " x " & A.ToString & " = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            If B = 5 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = A.ToString & " x " & A.ToString & " x " & A.ToString & " x " & A.ToString & " x " & A.ToString & " = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            ' Checked last so that it overrides whatever an exponent branch wrote: any power of 0
            ' is stored as 0. When A and B are both 0 this is the only branch that writes, so
            ' Tampon2 would otherwise keep the previous exercise's value. The Integer 0 becomes
            ' the text "0".
            If A = 0 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = 0
                Tampon2.Text = 0
            End If
        End If

        ' Lesson 2 shows the NbreEntier5/6, Puissance5/6, Equal3/4 and ReponseOk4/44/5/55 set
        ' along with x1 and x2, and hides the lesson 3 controls.
        If choix.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Masquer2.Visible = True
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NbreEntier3.Visible = False
            NbreEntier4.Visible = False
            Puissance3.Visible = False
            Puissance4.Visible = False
            NbreEntier5.Visible = True
            NbreEntier6.Visible = True
            Puissance5.Visible = True
            Puissance6.Visible = True
            x1.Visible = True
            x2.Visible = True
            Equal3.Visible = True
            Equal4.Visible = True
            ReponseOk4.Visible = True
            ReponseOk44.Visible = True
            ReponseOk5.Visible = True
            ReponseOk55.Visible = True
            Reponse2.Visible = True
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            Equal2.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            Equal.Visible = False
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ' Lesson 2 reveals its solution in these four labels, so they are cleared for the new
            ' exercise.
            ReponseOk4.Text = ""
            ReponseOk44.Text = ""
            ReponseOk5.Text = ""
            ReponseOk55.Text = ""
            ReponseOk.Text = ""
            NbreEntier.Text = ""

            Dim Signe(2), SigneP(2), SigneQ(2), SigneF(2), Tampon(3) As String
            Dim A, B, C, D1, H, G, n, J, K, L, M As Integer
            Dim A1, B1, C1, C2, E1, E2, F1, F2 As String
            Randomize()
            Signe(0) = "-" : Signe(1) = "+"
            SigneP(0) = "-" : SigneP(1) = "+"
            SigneQ(0) = "-" : SigneQ(1) = "+"
            SigneF(0) = "-" : SigneF(1) = "+"
            Tampon(0) = "P" : Tampon(1) = "Q" : Tampon(2) = "F"

            Randomize()
            ' A is 1..90, as base 0 has no negative powers, and the exponents C and D1 are each
            ' 0..89. B is drawn but not shown in this lesson.
            A = Int((90 * Rnd()) + 0) + 1
            B = Int((20 * Rnd()) + 0)
            C = Int((90 * Rnd()) + 0)
            D1 = Int((90 * Rnd()) + 0)
            H = Int((50 * Rnd()) + 0)
            J = Int((50 * Rnd()) + 0)
            n += 1
            n = Int((2 * Rnd()) + 0)
            G += 1
            G = Int((2 * Rnd()) + 0)
            M += 1
            M = Int((2 * Rnd()) + 0)
            L += 1
            L = Int((2 * Rnd()) + 0)

            K += 1
            K = Int((3 * Rnd()) + 0)
            B1 = Signe(n) & A.ToString
            C1 = SigneP(G) & " " & B.ToString
            F1 = SigneQ(M) & " " & C.ToString
            E1 = SigneF(L) & " " & D1.ToString
            A1 = Signe(n) & A.ToString
            C2 = SigneP(G) & B.ToString
            F2 = SigneQ(M) & C.ToString
            E2 = SigneF(L) & D1.ToString
            ' All four base labels show the same A. The first pair of exponents shows F2 and the
            ' second pair shows E2.
            NbreEntier.Text = A.ToString
            NbreEntier2.Text = A.ToString
            NbreEntier5.Text = A.ToString
            NbreEntier6.Text = A.ToString
            Puissance.Text = F2 'Calculer les changements de signes et les puissanses
            Puissance2.Text = F2
            Puissance5.Text = E2
            Puissance6.Text = E2
            Tampon1.Text = A.ToString
            ' E2 is a signed string such as "-5" or "+7" and is compared numerically with 0. When
            ' D1 is 0, E2 is "-0" or "+0" and the second branch runs.
            If E2 < 0 Then
                Tampon2.Text = F2.ToString & " + " & "(" & E2.ToString & ")"
                ' Tampon1Ok holds the expected base. Tampon2Ok holds the expected exponent: Val
                ' reads the leading sign, so F2 "+7" and E2 "-5" give 7 + -5 = 2, stored as "2".
                Tampon1Ok.Text = A.ToString
                Tampon2Ok.Text = Val(F2) + Val(E2)
            End If
            If E2 >= 0 Then
                Tampon2.Text = F2.ToString & " + " & "(" & E2.ToString & ")"
                Tampon1Ok.Text = A.ToString
                Tampon2Ok.Text = Val(F2) + Val(E2)
            End If
        End If

        ' Lesson 3 uses the NbreEntier3/4, Puissance3/4, Equal2 and PictureBox1/2 set with the
        ' ReponseOk2/22/3/33 labels, and hides the lesson 2 controls.
        If choix.SelectedIndex = 3 Then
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
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            NbreEntier3.Visible = True
            NbreEntier4.Visible = True
            Puissance3.Visible = True
            Puissance4.Visible = True
            Reponse2.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True
            Equal.Visible = True
            Equal2.Visible = True
            PictureBox1.Visible = True
            PictureBox2.Visible = True
            NbreEntier5.Visible = False
            NbreEntier6.Visible = False
            Puissance5.Visible = False
            Puissance6.Visible = False
            x1.Visible = False
            x2.Visible = False
            Equal3.Visible = False
            Equal4.Visible = False
            ReponseOk4.Visible = False
            ReponseOk44.Visible = False
            ReponseOk5.Visible = False
            ReponseOk55.Visible = False
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk2.Text = ""
            ReponseOk22.Text = ""
            ReponseOk3.Text = ""
            ReponseOk33.Text = ""
            ReponseOk.Text = ""
            NbreEntier.Text = ""

            Dim Signe(2), SigneP(2), SigneQ(2), SigneF(2), Tampon(3) As String
            Dim A, B, C, D1, H, G, n, J, K, L, M As Integer
            Dim A1, B1, C1, C2, E1, E2, F1, F2 As String
            Randomize()
            Signe(0) = "-" : Signe(1) = "+"
            SigneP(0) = "-" : SigneP(1) = "+"
            SigneQ(0) = "-" : SigneQ(1) = "+"
            SigneF(0) = "-" : SigneF(1) = "+"
            Tampon(0) = "P" : Tampon(1) = "Q" : Tampon(2) = "F"

            Randomize()
            A = Int((90 * Rnd()) + 0) + 1
            B = Int((20 * Rnd()) + 0)
            C = Int((90 * Rnd()) + 0)
            D1 = Int((90 * Rnd()) + 0)
            H = Int((50 * Rnd()) + 0)
            J = Int((50 * Rnd()) + 0)
            n += 1
            n = Int((2 * Rnd()) + 0)
            G += 1
            G = Int((2 * Rnd()) + 0)
            M += 1
            M = Int((2 * Rnd()) + 0)
            L += 1
            L = Int((2 * Rnd()) + 0)

            K += 1
            K = Int((3 * Rnd()) + 0)
            B1 = Signe(n) & A.ToString
            C1 = SigneP(G) & " " & B.ToString
            F1 = SigneQ(M) & " " & C.ToString
            E1 = SigneF(L) & " " & D1.ToString
            A1 = Signe(n) & A.ToString
            C2 = SigneP(G) & B.ToString
            F2 = SigneQ(M) & C.ToString
            E2 = SigneF(L) & D1.ToString
            NbreEntier.Text = A.ToString
            NbreEntier2.Text = A.ToString
            NbreEntier3.Text = A.ToString
            NbreEntier4.Text = A.ToString
            Puissance.Text = F2 'Calculer les changements de signes et les puissanses
            Puissance2.Text = F2
            Puissance3.Text = E2
            Puissance4.Text = E2
            ' Tampon1 holds the base, and it is later shown in ReponseOk2 as part of the solution.
            Tampon1.Text = A.ToString
            ' Tampon2 shows F2 minus E2 with the sign folded in: a negative E2 is written as "+
            ' D1", and otherwise as "- D1". For example, F2 "-3" and E2 "-8" give "-3 + 8", while
            ' E2 "+0" takes the second branch and gives "-3 - 0".
            If E2 < 0 Then
                Tampon2.Text = F2.ToString & " + " & D1.ToString & ""
                Tampon1Ok.Text = A.ToString
                ' The minus operator converts both signed strings to numbers, so "-3" - "-8" = 5.
                ' The result is stored as "5", with no leading "+".
                Tampon2Ok.Text = F2 - E2
            End If
            If E2 >= 0 Then
                Tampon2.Text = F2.ToString & " - " & D1.ToString & ""
                Tampon1Ok.Text = A.ToString
                Tampon2Ok.Text = F2 - E2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends the attempt. The typed answer is compared with the stored one as exact text, the timer
    ''' stops, the solution is copied into the lesson's result labels, and either the found or the
    ''' missed image and text are shown.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Disabled before checking so the answer cannot be edited after the solution appears. The
        ' next generated exercise re-enables it.
        Masquer2.Visible = False
        Reponse.Enabled = False
        Reponse2.Enabled = False
        If choix.SelectedIndex = 1 Then
            ' ReponseOk receives the worked expansion, for example "3 x 3 = 9".
            ReponseOk.Text = Tampon1.Text
            ' The check is exact text: "9" matches, but " 9" or "09" does not. This test and the
            ' <> test below are complementary, so exactly one of them runs.
            If Reponse.Text = Tampon2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
            End If
            If Reponse.Text <> Tampon2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If
        End If

        If choix.SelectedIndex = 2 Then
            ' The expression and the two expected answers are copied into the lesson 2 solution
            ' labels.
            ReponseOk4.Text = Tampon1.Text
            ReponseOk44.Text = Tampon2.Text
            ReponseOk5.Text = Tampon1Ok.Text
            ReponseOk55.Text = Tampon2Ok.Text
            ' Both the base and the exponent must match. Tampon2Ok never carries a "+" sign, so
            ' typing "+2" where the answer is 2 counts as wrong.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
            ' Using Or makes this test the exact complement of the And test above.
            If Reponse.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
        End If

        ' Same check as lesson 2, but the solution goes into the lesson 3 labels.
        If choix.SelectedIndex = 3 Then
            ReponseOk2.Text = Tampon1.Text
            ReponseOk22.Text = Tampon2.Text
            ReponseOk3.Text = Tampon1Ok.Text
            ReponseOk33.Text = Tampon2Ok.Text
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
            If Reponse.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a new exercise for the lesson currently selected. Index 0 matches no branch and does
    ''' nothing. The branches mirror the selection handler, except that lesson 3 restarts the
    ''' countdown at 60 and some visibility lists differ slightly.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If choix.SelectedIndex = 1 Then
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
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Masquer2.Visible = True
            NbreEntier3.Visible = False
            NbreEntier4.Visible = False
            Puissance3.Visible = False
            Puissance4.Visible = False
            Reponse2.Visible = False
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            Equal2.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk2.Text = ""
            ReponseOk22.Text = ""
            ReponseOk3.Text = ""
            ReponseOk33.Text = ""
            ReponseOk.Text = ""
            NbreEntier.Text = ""

            Dim Signe(2), SigneP(2), SigneQ(2), SigneF(2), Tampon(3) As String
            Dim A, B, C, D1, H, G, n, J, K, L, M As Integer
            Dim A1, B1, C1, C2, E1, E2, F1, F2 As String
            Randomize()
            Signe(0) = "-" : Signe(1) = "+"
            SigneP(0) = "-" : SigneP(1) = "+"
            SigneQ(0) = "-" : SigneQ(1) = "+"
            SigneF(0) = "-" : SigneF(1) = "+"
            Tampon(0) = "P" : Tampon(1) = "Q" : Tampon(2) = "F"

            Randomize()
            ' Same ranges as the lesson 1 selection branch: A is 0..89 and B is 0..4.
            A = Int((90 * Rnd()) + 0)
            B = Int((5 * Rnd()) + 0)
            C = Int((50 * Rnd()) + 0)
            D1 = Int((50 * Rnd()) + 0)
            H = Int((50 * Rnd()) + 0)
            J = Int((50 * Rnd()) + 0)
            n += 1
            n = Int((2 * Rnd()) + 0)
            G += 1
            G = Int((2 * Rnd()) + 0)
            M += 1
            M = Int((2 * Rnd()) + 0)
            L += 1
            L = Int((2 * Rnd()) + 0)

            K += 1
            K = Int((3 * Rnd()) + 0)
            B1 = Signe(n) & A.ToString
            C1 = SigneP(G) & " " & B.ToString
            F1 = SigneQ(M) & " " & C.ToString
            E1 = SigneF(L) & " " & D1.ToString
            A1 = Signe(n) & A.ToString
            C2 = SigneP(G) & B.ToString
            F2 = SigneQ(M) & C.ToString
            E2 = SigneF(L) & D1.ToString
            NbreEntier.Text = A.ToString
            Puissance.Text = B.ToString
            ' Same rule as the selection handler: the result is a whole-number Double printed
            ' without decimals, and A = 0 is left to the last branch.
            If B = 0 And A <> 0 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            If B = 1 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = A.ToString & " x 1  = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            If B = 2 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = A.ToString & " x " & A.ToString & " = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            If B = 3 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = A.ToString & " x " & A.ToString & " x " & A.ToString & " = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            If B = 4 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = A.ToString & " x " & A.ToString & " x " & A.ToString & " x " & A.ToString & " = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            If B = 5 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = A.ToString & " x " & A.ToString & " x " & A.ToString & " x " & A.ToString & " x " & A.ToString & " = " & (A ^ B).ToString
                Tampon2.Text = (A ^ B).ToString
            End If
            ' Overrides the exponent branches for base 0, and is the only branch that writes when
            ' A and B are both 0.
            If A = 0 Then
                NbreEntier2.Text = A.ToString
                Puissance2.Text = B.ToString
                Tampon1.Text = 0
                Tampon2.Text = 0
            End If
        End If

        ' Lesson 2 again: the sign-folded exponents are added, with the same visibility as when
        ' the lesson is picked from the list.
        If choix.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            Masquer2.Visible = True
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NbreEntier3.Visible = False
            NbreEntier4.Visible = False
            Puissance3.Visible = False
            Puissance4.Visible = False
            NbreEntier5.Visible = True
            NbreEntier6.Visible = True
            Puissance5.Visible = True
            Puissance6.Visible = True
            x1.Visible = True
            x2.Visible = True
            Equal3.Visible = True
            Equal4.Visible = True
            ReponseOk4.Visible = True
            ReponseOk44.Visible = True
            ReponseOk5.Visible = True
            ReponseOk55.Visible = True
            Reponse2.Visible = True
            ReponseOk2.Visible = False
            ReponseOk22.Visible = False
            ReponseOk3.Visible = False
            ReponseOk33.Visible = False
            Equal2.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            Equal.Visible = False
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk4.Text = ""
            ReponseOk44.Text = ""
            ReponseOk5.Text = ""
            ReponseOk55.Text = ""
            ReponseOk.Text = ""
            NbreEntier.Text = ""

            Dim Signe(2), SigneP(2), SigneQ(2), SigneF(2), Tampon(3) As String
            Dim A, B, C, D1, H, G, n, J, K, L, M As Integer
            Dim A1, B1, C1, C2, E1, E2, F1, F2 As String
            Randomize()
            Signe(0) = "-" : Signe(1) = "+"
            SigneP(0) = "-" : SigneP(1) = "+"
            SigneQ(0) = "-" : SigneQ(1) = "+"
            SigneF(0) = "-" : SigneF(1) = "+"
            Tampon(0) = "P" : Tampon(1) = "Q" : Tampon(2) = "F"

            Randomize()
            A = Int((90 * Rnd()) + 0) + 1
            B = Int((20 * Rnd()) + 0)
            C = Int((90 * Rnd()) + 0)
            D1 = Int((90 * Rnd()) + 0)
            H = Int((50 * Rnd()) + 0)
            J = Int((50 * Rnd()) + 0)
            n += 1
            n = Int((2 * Rnd()) + 0)
            G += 1
            G = Int((2 * Rnd()) + 0)
            M += 1
            M = Int((2 * Rnd()) + 0)
            L += 1
            L = Int((2 * Rnd()) + 0)

            K += 1
            K = Int((3 * Rnd()) + 0)
            B1 = Signe(n) & A.ToString
            C1 = SigneP(G) & " " & B.ToString
            F1 = SigneQ(M) & " " & C.ToString
            E1 = SigneF(L) & " " & D1.ToString
            A1 = Signe(n) & A.ToString
            C2 = SigneP(G) & B.ToString
            F2 = SigneQ(M) & C.ToString
            E2 = SigneF(L) & D1.ToString
            NbreEntier.Text = A.ToString
            NbreEntier2.Text = A.ToString
            NbreEntier5.Text = A.ToString
            NbreEntier6.Text = A.ToString
            Puissance.Text = F2 'Calculer les changements de signes et les puissanses
            Puissance2.Text = F2
            Puissance5.Text = E2
            Puissance6.Text = E2
            Tampon1.Text = A.ToString
            ' For example, F2 "+12" and E2 "-4" give Tampon2 "+12 + (-4)" and Tampon2Ok "8".
            If E2 < 0 Then
                Tampon2.Text = F2.ToString & " + " & "(" & E2.ToString & ")"
                Tampon1Ok.Text = A.ToString
                Tampon2Ok.Text = Val(F2) + Val(E2)
            End If
            If E2 >= 0 Then
                Tampon2.Text = F2.ToString & " + " & "(" & E2.ToString & ")"
                Tampon1Ok.Text = A.ToString
                Tampon2Ok.Text = Val(F2) + Val(E2)
            End If
        End If

        ' Lesson 3 from this button shows Equal2 and the picture boxes but, unlike the selection
        ' branch, does not set the visibility of the lesson 2 controls.
        If choix.SelectedIndex = 3 Then
            Timer1.Start()
            ' The countdown restarts at 60 here, but at 180 when lesson 3 is picked from the list.
            Chrono.Text = "60"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            Masquer2.Visible = True
            NbreEntier3.Visible = True
            NbreEntier4.Visible = True
            Puissance3.Visible = True
            Puissance4.Visible = True
            Reponse2.Visible = True
            ReponseOk2.Visible = True
            ReponseOk22.Visible = True
            ReponseOk3.Visible = True
            ReponseOk33.Visible = True
            Equal2.Visible = True
            PictureBox1.Visible = True
            PictureBox2.Visible = True
            Chrono.Visible = True
            Tampon1.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ReponseOk2.Text = ""
            ReponseOk22.Text = ""
            ReponseOk3.Text = ""
            ReponseOk33.Text = ""
            ReponseOk.Text = ""
            NbreEntier.Text = ""

            Dim Signe(2), SigneP(2), SigneQ(2), SigneF(2), Tampon(3) As String
            Dim A, B, C, D1, H, G, n, J, K, L, M As Integer
            Dim A1, B1, C1, C2, E1, E2, F1, F2 As String
            Randomize()
            Signe(0) = "-" : Signe(1) = "+"
            SigneP(0) = "-" : SigneP(1) = "+"
            SigneQ(0) = "-" : SigneQ(1) = "+"
            SigneF(0) = "-" : SigneF(1) = "+"
            Tampon(0) = "P" : Tampon(1) = "Q" : Tampon(2) = "F"

            Randomize()
            A = Int((90 * Rnd()) + 0) + 1
            B = Int((50 * Rnd()) + 0)
            C = Int((90 * Rnd()) + 0)
            D1 = Int((90 * Rnd()) + 0)
            H = Int((50 * Rnd()) + 0)
            J = Int((50 * Rnd()) + 0)
            n += 1
            n = Int((2 * Rnd()) + 0)
            G += 1
            G = Int((2 * Rnd()) + 0)
            M += 1
            M = Int((2 * Rnd()) + 0)
            L += 1
            L = Int((2 * Rnd()) + 0)

            K += 1
            K = Int((3 * Rnd()) + 0)
            B1 = Signe(n) & A.ToString
            C1 = SigneP(G) & " " & B.ToString
            F1 = SigneQ(M) & " " & C.ToString
            E1 = SigneF(L) & " " & D1.ToString
            A1 = Signe(n) & A.ToString
            C2 = SigneP(G) & B.ToString
            F2 = SigneQ(M) & C.ToString
            E2 = SigneF(L) & D1.ToString
            NbreEntier.Text = A.ToString
            NbreEntier2.Text = A.ToString
            NbreEntier3.Text = A.ToString
            NbreEntier4.Text = A.ToString
            Puissance.Text = F2 'Calculer les changements de signes et les puissanses
            Puissance2.Text = F2
            Puissance3.Text = E2
            Puissance4.Text = E2
            Tampon1.Text = A.ToString
            ' The same sign folding as in the selection handler: E2 "+6" with F2 "+10" gives "+10
            ' - 6" and Tampon2Ok "4".
            If E2 < 0 Then
                Tampon2.Text = F2.ToString & " + " & D1.ToString & ""
                Tampon1Ok.Text = A.ToString
                Tampon2Ok.Text = F2 - E2
            End If
            If E2 >= 0 Then
                Tampon2.Text = F2.ToString & " - " & D1.ToString & ""
                Tampon1Ok.Text = A.ToString
                Tampon2Ok.Text = F2 - E2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chrono.Text itself stores the remaining count. The subtraction converts the text to a
    ''' number, and the assignment writes it back as text, so "180" becomes "179".
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        ' Compared as a number, so a countdown from "180" reaches 0 after 180 ticks. Every lesson
        ' branch of BtnReponse_Click stops the timer, so this timeout only fires when no answer
        ' was checked in time. It then shows ImageRater and TempsFini and locks both inputs.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
        End If
    End Sub
End Class
