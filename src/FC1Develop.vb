''' <summary>
''' Drill form for expanding algebraic products. Choosing lesson 1 or 2 in choix, or clicking
''' BtnOperation, draws random coefficients and signs, then fills the controls: the exercise goes to
''' Enonce, the worked step to ReponseOk1 and the exact expected text to ReponseOk2, and the
''' countdown restarts. BtnReponse_Click compares the typed Reponse text with ReponseOk2 and shows
''' the found or missed picture and text. Timer1_Tick counts Chrono down and ends the round when it
''' reaches zero. The handlers share no fields, only control state, so checking an answer depends on
''' a generator handler having filled ReponseOk2 earlier for the current lesson.
''' </summary>
Public Class FC1Develop

    Private Sub FC1Develop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The countdown only starts once a lesson is chosen or Next is pressed.
        Chrono.Text = "180"
        ' Every result marker starts hidden, and both cover panels start shown, so nothing about
        ' an exercise is visible before a lesson runs.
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
        masquer.Visible = True
        Masquer2.Visible = True
        ' The countdown label stays hidden until a lesson branch sets Chrono.Visible back to True.
        Chrono.Visible = False
        Tampon1.Text = ""
        Reponse.Text = ""
        Tampon2.Text = ""
        ReponseOk1.Text = ""
        ReponseOk2.Text = ""
        Reponse.Text = ""


        Dim v0, v1, v2 As String
        v0 = "Choice"
        v1 = "Develop and reduce : lesson 1"
        v2 = "Develop and reduce : lesson 2"

        ' The list positions matter: index 0 is the placeholder, 1 and 2 are the lessons that
        ' every other handler tests for.
        choix.Items.AddRange(New String() {v0, v1, v2})
        ' Selecting index 0 raises SelectedIndexChanged, which has no branch for 0, so loading the
        ' form generates no exercise and starts no timer.
        choix.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Generates a fresh exercise whenever the lesson changes; its body is identical to
    ''' BtnOperation_Click, so any change to the exercise format must be made in both handlers or
    ''' ReponseOk2 will differ depending on how the round began.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged
        Dim P1 As Integer
        Dim BtnPm1, BtnPm2, BtnPm3, BtnPm4, Btnm1, Btnm2, Btnm3, Btnm4 As String
        Dim BtnPm As Integer
        Dim aP1 As Integer
        Dim P11, Q11, R11, S11 As Integer
        Dim BtnP(2) As String
        Dim BtnP_2(2) As String
        Dim BtnP_3(2) As String
        Dim BtnP_4(2) As String
        Dim BtnP_7(2) As String
        Dim Btn123(3) As String
        ' Locals are reset to 0 on every call, which the sign-table filling below relies on.
        Dim N3, N1, N122, N121, N, Nn As Integer
        If choix.SelectedIndex = 1 Then
            ' Start restarts the countdown from the value set on the next line, so changing
            ' lessons mid-round gives a full new 180 ticks.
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
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""

            Enonce.Text = ""


            Randomize()
            ' Because N3, Nn, N122, N1, N and BtnPm are still 0 here, each sign table gets "-" at
            ' index 0 and "+" at index 1, and the 0 or 1 drawn later selects one of them.
            BtnP(N3 + 0) = "-"
            BtnP(N3 + 1) = "+"

            BtnP_2(Nn + 0) = "-"
            BtnP_2(Nn + 1) = "+"

            BtnP_3(N122 + 0) = "-"
            BtnP_3(N122 + 1) = "+"

            BtnP_4(N1 + 0) = "-"
            BtnP_4(N1 + 1) = "+"

            BtnP_7(N + 0) = "-"
            BtnP_7(N + 1) = "+"

            Btn123(BtnPm + 0) = "P"
            Btn123(BtnPm + 1) = "Q"
            Btn123(BtnPm + 2) = "F"

            Randomize()
            ' P1 falls in 1 to 20, and aP1, P11 and Q11 fall in 1 to 10, so no coefficient is ever
            ' zero or negative before a sign is attached.
            P1 = Int(20 * Rnd() + 0) + 1
            aP1 = Int(10 * Rnd() + 0) + 1
            P11 = Int(10 * Rnd() + 0) + 1
            Q11 = Int(10 * Rnd() + 0) + 1
            R11 = Int(20 * Rnd() + 0) * 2 + 1 'exposant doit etre le nombre impair
            S11 = Int(10 * Rnd() + 0) + 1

            N3 = N3 + 1
            ' The value kept is Int(2 * Rnd()), which is 0 or 1, so each term's sign is "-" or "+"
            ' with equal chance.
            N3 = Int(2 * Rnd() + 0)
            Nn = Nn + 1
            Nn = Int(2 * Rnd() + 0)
            N1 = N1 + 1
            N1 = Int(2 * Rnd() + 0)
            N122 = N122 + 1
            N122 = Int(2 * Rnd() + 0)
            N121 = N121 + 1
            N121 = Int(2 * Rnd() + 0)
            ' BtnPm is 1, 2 or 3 and chooses which of the three exercise forms below is written.
            BtnPm = Int(3 * Rnd() + 0) + 1

            BtnPm1 = BtnP(N3) + P1.ToString
            BtnPm2 = BtnP_2(Nn) + " " + aP1.ToString
            BtnPm3 = BtnP_3(N122) + " " + P11.ToString
            BtnPm4 = BtnP_4(N121) + " " + Q11.ToString
            ' The Btnm strings glue the sign straight onto the number, for example "-7" or "+3".
            ' Lesson 2 multiplies them as strings, which converts them to numbers, so "-7" * "+3"
            ' gives -21.
            Btnm1 = BtnP(N3) + P1.ToString
            Btnm2 = BtnP_2(Nn) + aP1.ToString
            Btnm3 = BtnP_3(N122) + P11.ToString
            Btnm4 = BtnP_4(N121) + Q11.ToString


            ' Difference of squares: with P1 = 3 and aP1 = 2 the exercise is (3a - 2)(3a + 2) and
            ' ReponseOk2 is "9a² - 4".
            If BtnPm = 1 Then
                Enonce.Text = "(" + P1.ToString + "a - " + aP1.ToString + ")" + "(" + P1.ToString + "a + " + aP1.ToString + ")"
                ReponseOk1.Text = "(" + P1.ToString + "a - " + aP1.ToString + ")" + "(" + P1.ToString + "a + " + aP1.ToString + ")" + "  =  " + "(" + P1.ToString + "a)² - " + "(" + aP1.ToString + ")²"
                ReponseOk2.Text = (P1 * P1).ToString + "a² - " + (aP1 * aP1).ToString
            End If
            ' Square of a difference: with P1 = 3 and aP1 = 2 the exercise is (3a - 2)² and
            ' ReponseOk2 is "9a² - 12a + 4".
            If BtnPm = 2 Then
                Enonce.Text = "(" + P1.ToString + "a - " + aP1.ToString + ")²"
                ReponseOk1.Text = "(" + P1.ToString + "a - " + aP1.ToString + ")²" + "  =  " + "(" + P1.ToString + "a)² - " + "2x" + P1.ToString + "a" + "x" + aP1.ToString + " + " + "(" + aP1.ToString + ")²"
                ReponseOk2.Text = (P1 * P1).ToString + "a² - " + (2 * P1 * aP1).ToString + "a + " + (aP1 * aP1).ToString
            End If
            ' Square of a sum uses the same layout as form 2 with plus signs, for example (3a +
            ' 2)² gives "9a² + 12a + 4".
            If BtnPm = 3 Then
                Enonce.Text = "(" + P1.ToString + "a + " + aP1.ToString + ")²"
                ReponseOk1.Text = "(" + P1.ToString + "a + " + aP1.ToString + ")²" + "  =  " + "(" + P1.ToString + "a)² + " + "2x" + P1.ToString + "a" + "x" + aP1.ToString + " + " + "(" + aP1.ToString + ")²"
                ReponseOk2.Text = (P1 * P1).ToString + "a² + " + (2 * P1 * aP1).ToString + "a + " + (aP1 * aP1).ToString
            End If

        End If

        ' Lesson 2 uses the signed strings Btnm1 to Btnm4, so each coefficient can be positive or
        ' negative.
        If choix.SelectedIndex = 2 Then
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
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""

            Enonce.Text = ""


            Randomize()
            BtnP(N3 + 0) = "-"
            BtnP(N3 + 1) = "+"

            BtnP_2(Nn + 0) = "-"
            BtnP_2(Nn + 1) = "+"

            BtnP_3(N122 + 0) = "-"
            BtnP_3(N122 + 1) = "+"

            BtnP_4(N1 + 0) = "-"
            BtnP_4(N1 + 1) = "+"

            BtnP_7(N + 0) = "-"
            BtnP_7(N + 1) = "+"

            Btn123(BtnPm + 0) = "P"
            Btn123(BtnPm + 1) = "Q"
            Btn123(BtnPm + 2) = "F"

            Randomize()
            P1 = Int(20 * Rnd() + 0) + 1
            aP1 = Int(10 * Rnd() + 0) + 1
            P11 = Int(10 * Rnd() + 0) + 1
            Q11 = Int(10 * Rnd() + 0) + 1
            R11 = Int(20 * Rnd() + 0) * 2 + 1 'exposant doit etre le nombre impair
            S11 = Int(10 * Rnd() + 0) + 1

            N3 = N3 + 1
            N3 = Int(2 * Rnd() + 0)
            Nn = Nn + 1
            Nn = Int(2 * Rnd() + 0)
            N1 = N1 + 1
            N1 = Int(2 * Rnd() + 0)
            N122 = N122 + 1
            N122 = Int(2 * Rnd() + 0)
            N121 = N121 + 1
            N121 = Int(2 * Rnd() + 0)
            BtnPm = Int(3 * Rnd() + 0) + 1

            BtnPm1 = BtnP(N3) + P1.ToString
            BtnPm2 = BtnP_2(Nn) + " " + aP1.ToString
            BtnPm3 = BtnP_3(N122) + " " + P11.ToString
            BtnPm4 = BtnP_4(N121) + " " + Q11.ToString
            Btnm1 = BtnP(N3) + P1.ToString
            Btnm2 = BtnP_2(Nn) + aP1.ToString
            Btnm3 = BtnP_3(N122) + P11.ToString
            Btnm4 = BtnP_4(N121) + Q11.ToString
            If BtnPm = 1 Then
                ' The product (m1 a m2 b)(m3 a m4 b) expands to m1·m3 a² + (m1·m4 + m2·m3) ab +
                ' m2·m4 b², and the branches below write exactly that.
                Enonce.Text = "(" + Btnm1.ToString + "a " + Btnm2.ToString + "b)" + "(" + Btnm3.ToString + "a " + Btnm4.ToString + "b) "
                ' The worked line keeps the two ab partial products separate and in brackets, so
                ' it shows their signs before they are combined.
                ReponseOk1.Text = Btnm1.ToString + "a(" + Btnm3.ToString + "a " + Btnm4.ToString + "b) " + Btnm2.ToString + "b(" + Btnm3.ToString + "a " + Btnm4.ToString + "b)  =  " + (Btnm1 * Btnm3).ToString + "a² + (" + (Btnm1 * Btnm4).ToString + ")ab + (" + (Btnm2 * Btnm3).ToString + ")ab + (" + (Btnm2 * Btnm4).ToString + ")b²"

                ' The b² coefficient is never zero, but the ab coefficient can be, as in (+1a
                ' +1b)(+1a -1b). In that case the first branch leaves out the ab term.
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 = 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² " + If(Btnm2 * Btnm4 > 0, "+ ", "") + (Btnm2 * Btnm4).ToString + "b²"
                End If
                ' A negative coefficient already carries its minus from ToString, so only positive
                ' ones get "+ " inserted. For example, with +2, -3, +4, +5 the ab coefficient is
                ' 10 - 12 = -2 and the b² coefficient is -15, which gives "8a² -2ab -15b²".
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 < 0 And Btnm2 * Btnm4 < 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² " + (Btnm1 * Btnm4 + Btnm2 * Btnm3).ToString + "ab " + (Btnm2 * Btnm4).ToString + "b²"
                End If
                ' Both coefficients positive: (+1a +2b)(+3a +4b) gives 3a² + (4 + 6)ab + 8b²,
                ' written as "3a² + 10ab + 8b²".
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 > 0 And Btnm2 * Btnm4 > 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² + " + (Btnm1 * Btnm4 + Btnm2 * Btnm3).ToString + "ab + " + (Btnm2 * Btnm4).ToString + "b²"
                End If
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 > 0 And Btnm2 * Btnm4 < 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² + " + (Btnm1 * Btnm4 + Btnm2 * Btnm3).ToString + "ab " + (Btnm2 * Btnm4).ToString + "b²"
                End If
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 < 0 And Btnm2 * Btnm4 > 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² " + (Btnm1 * Btnm4 + Btnm2 * Btnm3).ToString + "ab + " + (Btnm2 * Btnm4).ToString + "b²"
                End If


            End If
            ' Single factor over a binomial. With -2, +3 and -4 the result is "-6a + 8b". Neither
            ' factor can be zero, so m1·m4 is never 0 and exactly one of the two branches below
            ' sets ReponseOk2.
            If BtnPm = 2 Then
                Enonce.Text = Btnm1.ToString + "(" + Btnm3.ToString + "a " + Btnm4.ToString + "b)"
                ' Btnm1 is joined as text here rather than multiplied, so the worked line shows
                ' the signed factor as drawn, such as "-2x(+3)a".
                ReponseOk1.Text = Btnm1.ToString + "(" + Btnm3.ToString + "a " + Btnm4.ToString + "b) = " + Btnm1 + "x" + "(" + Btnm3.ToString + ")a" + " + " + "(" + Btnm1 + ")x" + "(" + Btnm4.ToString + ")b"
                If Btnm1 * Btnm4 < 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a " + (Btnm1 * Btnm4).ToString + "b"
                End If
                If Btnm1 * Btnm4 > 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a + " + (Btnm1 * Btnm4).ToString + "b"
                End If

            End If
            ' The factor multiplies "a" times a binomial in a. With +2, +3 and -4 the result is
            ' 6a² - 8a, written as "6a² -8a".
            If BtnPm = 3 Then
                Enonce.Text = Btnm1.ToString + "a(" + Btnm3.ToString + "a " + Btnm4.ToString + ")"
                ReponseOk1.Text = Btnm1.ToString + "a(" + Btnm3.ToString + "a " + Btnm4.ToString + ") = " + Btnm1 + "(" + Btnm3.ToString + ")ax" + "a" + " + " + "(" + Btnm1 + ")" + "(" + Btnm4.ToString + ")a"
                If Btnm1 * Btnm4 < 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² " + (Btnm1 * Btnm4).ToString + "a"
                End If
                If Btnm1 * Btnm4 > 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² + " + (Btnm1 * Btnm4).ToString + "a"
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Checks the typed answer for the current lesson. Hiding Masquer2 and disabling Reponse happen
    ''' for any lesson, including the placeholder.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Masquer2.Visible = False
        ' Locking the input stops the answer from being edited after it has been judged; a
        ' generator handler re-enables it for the next exercise.
        Reponse.Enabled = False
        If choix.SelectedIndex = 1 Then
            ' The comparison is an exact string match, so spacing and signs must copy ReponseOk2.
            ' For example, "9a²-4" is judged wrong against "9a² - 4".
            If Reponse.Text = ReponseOk2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If
            ' This test is the complement of the one above, so exactly one of the two outcomes is
            ' shown, and both stop the countdown.
            If Reponse.Text <> ReponseOk2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If
        End If
        ' Lesson 2 is judged the same way against the ReponseOk2 text built by its own branch.
        If choix.SelectedIndex = 2 Then
            If Reponse.Text = ReponseOk2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If
            If Reponse.Text <> ReponseOk2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a new exercise for the lesson already selected, using the same steps as
    ''' choix_SelectedIndexChanged. With the placeholder selected it does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim P1 As Integer
        Dim BtnPm1, BtnPm2, BtnPm3, BtnPm4, Btnm1, Btnm2, Btnm3, Btnm4 As String
        Dim BtnPm As Integer
        Dim aP1 As Integer
        Dim P11, Q11, R11, S11 As Integer
        Dim BtnP(2) As String
        Dim BtnP_2(2) As String
        Dim BtnP_3(2) As String
        Dim BtnP_4(2) As String
        Dim BtnP_7(2) As String
        Dim Btn123(3) As String
        Dim N3, N1, N122, N121, N, Nn As Integer
        ' Lesson 1 branch: it resets the round and writes one of the three identity forms, as in
        ' the lesson-change handler.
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
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""

            Enonce.Text = ""


            ' The sign tables are rebuilt on each click because they are locals starting at index
            ' 0, as before.
            Randomize()
            BtnP(N3 + 0) = "-"
            BtnP(N3 + 1) = "+"

            BtnP_2(Nn + 0) = "-"
            BtnP_2(Nn + 1) = "+"

            BtnP_3(N122 + 0) = "-"
            BtnP_3(N122 + 1) = "+"

            BtnP_4(N1 + 0) = "-"
            BtnP_4(N1 + 1) = "+"

            BtnP_7(N + 0) = "-"
            BtnP_7(N + 1) = "+"

            Btn123(BtnPm + 0) = "P"
            Btn123(BtnPm + 1) = "Q"
            Btn123(BtnPm + 2) = "F"

            Randomize()
            P1 = Int(20 * Rnd() + 0) + 1
            aP1 = Int(10 * Rnd() + 0) + 1
            P11 = Int(10 * Rnd() + 0) + 1
            Q11 = Int(10 * Rnd() + 0) + 1
            R11 = Int(20 * Rnd() + 0) * 2 + 1 'exposant doit etre le nombre impair
            S11 = Int(10 * Rnd() + 0) + 1

            N3 = N3 + 1
            N3 = Int(2 * Rnd() + 0)
            Nn = Nn + 1
            Nn = Int(2 * Rnd() + 0)
            N1 = N1 + 1
            N1 = Int(2 * Rnd() + 0)
            N122 = N122 + 1
            N122 = Int(2 * Rnd() + 0)
            N121 = N121 + 1
            N121 = Int(2 * Rnd() + 0)
            BtnPm = Int(3 * Rnd() + 0) + 1

            BtnPm1 = BtnP(N3) + P1.ToString
            BtnPm2 = BtnP_2(Nn) + " " + aP1.ToString
            BtnPm3 = BtnP_3(N122) + " " + P11.ToString
            BtnPm4 = BtnP_4(N121) + " " + Q11.ToString
            Btnm1 = BtnP(N3) + P1.ToString
            Btnm2 = BtnP_2(Nn) + aP1.ToString
            Btnm3 = BtnP_3(N122) + P11.ToString
            Btnm4 = BtnP_4(N121) + Q11.ToString


            ' The forms and their output texts must match the lesson-change handler character for
            ' character, since BtnReponse_Click compares against ReponseOk2 exactly.
            If BtnPm = 1 Then
                Enonce.Text = "(" + P1.ToString + "a - " + aP1.ToString + ")" + "(" + P1.ToString + "a + " + aP1.ToString + ")"
                ReponseOk1.Text = "(" + P1.ToString + "a - " + aP1.ToString + ")" + "(" + P1.ToString + "a + " + aP1.ToString + ")" + "  =  " + "(" + P1.ToString + "a)² - " + "(" + aP1.ToString + ")²"
                ReponseOk2.Text = (P1 * P1).ToString + "a² - " + (aP1 * aP1).ToString
            End If
            If BtnPm = 2 Then
                Enonce.Text = "(" + P1.ToString + "a - " + aP1.ToString + ")²"
                ReponseOk1.Text = "(" + P1.ToString + "a - " + aP1.ToString + ")²" + "  =  " + "(" + P1.ToString + "a)² - " + "2x" + P1.ToString + "a" + "x" + aP1.ToString + " + " + "(" + aP1.ToString + ")²"
                ReponseOk2.Text = (P1 * P1).ToString + "a² - " + (2 * P1 * aP1).ToString + "a + " + (aP1 * aP1).ToString
            End If
            If BtnPm = 3 Then
                Enonce.Text = "(" + P1.ToString + "a + " + aP1.ToString + ")²"
                ReponseOk1.Text = "(" + P1.ToString + "a + " + aP1.ToString + ")²" + "  =  " + "(" + P1.ToString + "a)² + " + "2x" + P1.ToString + "a" + "x" + aP1.ToString + " + " + "(" + aP1.ToString + ")²"
                ReponseOk2.Text = (P1 * P1).ToString + "a² + " + (2 * P1 * aP1).ToString + "a + " + (aP1 * aP1).ToString
            End If

        End If
        ' Lesson 2 branch: it produces the same three signed-coefficient forms as the
        ' lesson-change handler.
        If choix.SelectedIndex = 2 Then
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
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""

            Enonce.Text = ""

            Randomize()
            BtnP(N3 + 0) = "-"
            BtnP(N3 + 1) = "+"

            BtnP_2(Nn + 0) = "-"
            BtnP_2(Nn + 1) = "+"

            BtnP_3(N122 + 0) = "-"
            BtnP_3(N122 + 1) = "+"

            BtnP_4(N1 + 0) = "-"
            BtnP_4(N1 + 1) = "+"

            BtnP_7(N + 0) = "-"
            BtnP_7(N + 1) = "+"

            Btn123(BtnPm + 0) = "P"
            Btn123(BtnPm + 1) = "Q"
            Btn123(BtnPm + 2) = "F"
            Randomize()
            P1 = Int(20 * Rnd() + 0) + 1
            aP1 = Int(10 * Rnd() + 0) + 1
            P11 = Int(10 * Rnd() + 0) + 1
            Q11 = Int(10 * Rnd() + 0) + 1
            R11 = Int(20 * Rnd() + 0) * 2 + 1 'exposant doit etre le nombre impair
            S11 = Int(10 * Rnd() + 0) + 1

            N3 = N3 + 1
            N3 = Int(2 * Rnd() + 0)
            Nn = Nn + 1
            Nn = Int(2 * Rnd() + 0)
            N1 = N1 + 1
            N1 = Int(2 * Rnd() + 0)
            N122 = N122 + 1
            N122 = Int(2 * Rnd() + 0)
            N121 = N121 + 1
            N121 = Int(2 * Rnd() + 0)
            BtnPm = Int(3 * Rnd() + 0) + 1

            BtnPm1 = BtnP(N3) + P1.ToString
            BtnPm2 = BtnP_2(Nn) + " " + aP1.ToString
            BtnPm3 = BtnP_3(N122) + " " + P11.ToString
            BtnPm4 = BtnP_4(N121) + " " + Q11.ToString
            Btnm1 = BtnP(N3) + P1.ToString
            Btnm2 = BtnP_2(Nn) + aP1.ToString
            Btnm3 = BtnP_3(N122) + P11.ToString
            Btnm4 = BtnP_4(N121) + Q11.ToString
            If BtnPm = 1 Then
                Enonce.Text = "(" + Btnm1.ToString + "a " + Btnm2.ToString + "b)" + "(" + Btnm3.ToString + "a " + Btnm4.ToString + "b) "
                ReponseOk1.Text = Btnm1.ToString + "a(" + Btnm3.ToString + "a " + Btnm4.ToString + "b) " + Btnm2.ToString + "b(" + Btnm3.ToString + "a " + Btnm4.ToString + "b)  =  " + (Btnm1 * Btnm3).ToString + "a² + (" + (Btnm1 * Btnm4).ToString + ")ab + (" + (Btnm2 * Btnm3).ToString + ")ab + (" + (Btnm2 * Btnm4).ToString + ")b²"

                ' This is the same five-way split on the signs of the ab and b² coefficients. The
                ' b² coefficient is never zero, so at most one branch applies; the a² coefficient
                ' is always written first with its own sign.
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 = 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² " + If(Btnm2 * Btnm4 > 0, "+ ", "") + (Btnm2 * Btnm4).ToString + "b²"
                End If
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 < 0 And Btnm2 * Btnm4 < 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² " + (Btnm1 * Btnm4 + Btnm2 * Btnm3).ToString + "ab " + (Btnm2 * Btnm4).ToString + "b²"
                End If
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 > 0 And Btnm2 * Btnm4 > 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² + " + (Btnm1 * Btnm4 + Btnm2 * Btnm3).ToString + "ab + " + (Btnm2 * Btnm4).ToString + "b²"
                End If
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 > 0 And Btnm2 * Btnm4 < 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² + " + (Btnm1 * Btnm4 + Btnm2 * Btnm3).ToString + "ab " + (Btnm2 * Btnm4).ToString + "b²"
                End If
                If Btnm1 * Btnm4 + Btnm2 * Btnm3 < 0 And Btnm2 * Btnm4 > 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² " + (Btnm1 * Btnm4 + Btnm2 * Btnm3).ToString + "ab + " + (Btnm2 * Btnm4).ToString + "b²"
                End If


            End If
            ' With +5, -2 and +3 the result is "-10a + 15b".
            If BtnPm = 2 Then
                Enonce.Text = Btnm1.ToString + "(" + Btnm3.ToString + "a " + Btnm4.ToString + "b)"
                ReponseOk1.Text = Btnm1.ToString + "(" + Btnm3.ToString + "a " + Btnm4.ToString + "b) = " + Btnm1 + "x" + "(" + Btnm3.ToString + ")a" + " + " + "(" + Btnm1 + ")x" + "(" + Btnm4.ToString + ")b"
                If Btnm1 * Btnm4 < 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a " + (Btnm1 * Btnm4).ToString + "b"
                End If
                If Btnm1 * Btnm4 > 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a + " + (Btnm1 * Btnm4).ToString + "b"
                End If

            End If
            ' With -1, +4 and +6 the result is "-4a² -6a".
            If BtnPm = 3 Then
                Enonce.Text = Btnm1.ToString + "a(" + Btnm3.ToString + "a " + Btnm4.ToString + ")"
                ReponseOk1.Text = Btnm1.ToString + "a(" + Btnm3.ToString + "a " + Btnm4.ToString + ") = " + Btnm1 + "(" + Btnm3.ToString + ")ax" + "a" + " + " + "(" + Btnm1 + ")" + "(" + Btnm4.ToString + ")a"
                If Btnm1 * Btnm4 < 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² " + (Btnm1 * Btnm4).ToString + "a"
                End If
                If Btnm1 * Btnm4 > 0 Then
                    ReponseOk2.Text = (Btnm1 * Btnm3).ToString + "a² + " + (Btnm1 * Btnm4).ToString + "a"
                End If

            End If


        End If

    End Sub

    ''' <summary>
    ''' Each tick takes one from Chrono. A fresh round starts at 180, so the round ends after 180
    ''' ticks unless an answer is checked first.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Chrono holds text, so this relies on implicit conversion: "180" becomes 180, the 1 is
        ' subtracted, and "179" is stored back.
        Chrono.Text -= 1

        ' This compares the text numerically with 0. Reaching zero stops the timer and shows the
        ' missed picture with the time-up notice, but not TexteRater.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Disabling Reponse here mirrors what BtnReponse_Click does, so no answer can be typed
            ' after time runs out.
            Reponse.Enabled = False

        End If

    End Sub

End Class
