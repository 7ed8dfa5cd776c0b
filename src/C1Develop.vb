''' <summary>
''' Runs a timed algebra drill: the learner expands a randomly generated expression and types the
''' reduced result. Choosing a lesson in choix, or pressing BtnOperation, draws random coefficients
''' and signs. It then writes the question to Enonce, a worked expansion to ReponseOk1 and the
''' expected text to ReponseOk2, and starts Timer1 with Chrono at 180. BtnReponse compares the typed
''' Reponse text with ReponseOk2 exactly and shows the success or failure display, while Timer1_Tick
''' counts Chrono down and ends the attempt as failed at 0. The handlers share no state but the
''' form's controls, and each branches on choix.SelectedIndex, so an exercise exists only once index
''' 1 or 2 has been selected.
''' </summary>
Public Class C1Develop

    ''' <summary>
    ''' Puts the form in its idle state before any lesson is chosen: result images and texts hidden,
    ''' Chrono hidden, and every question and answer field emptied.
    ''' </summary>
    Private Sub C1Develop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Chrono.Text = "180"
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


        ' masquer and Masquer2 are shown only in this idle state; starting an exercise hides both
        ' and shows Masquer1 instead.
        masquer.Visible = True
        Masquer2.Visible = True
        Chrono.Visible = False

        Tampon1.Text = ""

        Reponse.Text = ""
        Tampon2.Text = ""

        ReponseOk1.Text = ""
        ReponseOk2.Text = ""



        Reponse.Text = ""

        ' Every handler relies on this order. Index 0 is a placeholder that produces nothing,
        ' index 1 builds (ma ± m1) products and squares, and index 2 builds products with signed
        ' coefficients.
        Dim a As String = "Choix"
        Dim b As String = "Développer puis réduire : leçon 1"
        Dim c As String = "Développer puis réduire : leçon 2"
        choix.Items.AddRange(New String() {a, b, c})
        ' Assigning index 0 raises SelectedIndexChanged, but neither branch there handles 0, so no
        ' exercise is built and Timer1 is not started at load.
        choix.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Builds a fresh exercise whenever the learner picks a lesson. Each branch first resets the
    ''' result display and clears the previous question and answers. It then draws random numbers
    ''' and fills Enonce, ReponseOk1 and ReponseOk2 for one of three forms chosen by n6.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged
        If choix.SelectedIndex = 1 Then
            ' Resetting Chrono to 180 here means a new choice always counts down from 180 again,
            ' even if an earlier attempt was still running.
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
            Masquer2.Visible = False
            Masquer1.Visible = True
            Chrono.Visible = True

            Tampon1.Text = ""
            Tampon2.Text = ""

            ReponseOk1.Text = ""
            ReponseOk2.Text = ""

            Reponse.Text = ""


            Enonce.Text = ""

            ' VB initializes the n variables to 0 at declaration, so the writes below use fixed
            ' indices. Each sign table holds "-" at 0 and "+" at 1, and t6 gets P, Q, F at 0 to 2.
            Dim t1(2) As String
            Dim t2(2) As String
            Dim t3(2) As String
            Dim t4(2) As String
            Dim t5(2) As String
            Dim t6(3) As String
            Dim n1, n2, n3, n4, n6, n7 As Integer

            Randomize()


            t1(n1 + 0) = "-"
            t1(n1 + 1) = "+"

            t2(n2 + 0) = "-"
            t2(n2 + 1) = "+"

            t3(n3 + 0) = "-"
            t3(n3 + 1) = "+"

            t4(n4 + 0) = "-"
            t4(n4 + 1) = "+"


            t5(n7 + 0) = "-"
            t5(n7 + 1) = "+"
            t6(n6 + 0) = "P"
            t6(n6 + 1) = "Q"
            t6(n6 + 2) = "F"

            Dim m, m1, m2, m3, m4, m5, m6, m7, m8, m9 As Integer

            Randomize()
            ' Rnd returns a value in [0, 1), so Int(20 * Rnd()) is 0 to 19 and m runs from 1 to
            ' 20. m1 to m3 run from 1 to 10, and m4 is odd from 1 to 39. For example, Rnd = 0.42
            ' gives Int(8.4) + 1 = 9. No magnitude can be 0, which the sign handling below depends
            ' on.
            m = Int((20 * Rnd()) + 0) + 1
            m1 = Int((10 * Rnd()) + 0) + 1
            m2 = Int((10 * Rnd()) + 0) + 1
            m3 = Int((10 * Rnd()) + 0) + 1
            m4 = Int((20 * Rnd()) + 0) * 2 + 1
            m5 = Int((10 * Rnd()) + 0) + 1
            n1 = n1 + 1
            ' Each n ends as 0 or 1 and so picks "-" or "+" from its sign table.
            n1 = Int((2 * Rnd()) + 0)
            n7 = n7 + 1
            n7 = Int((2 * Rnd()) + 0)
            n4 = n4 + 1
            n4 = Int((2 * Rnd()) + 0)
            n2 = n2 + 1
            n2 = Int((2 * Rnd()) + 0)
            n3 = n3 + 1
            n3 = Int((2 * Rnd()) + 0)
            ' n6 is 1, 2 or 3 and chooses which of the three exercise forms below is written.
            n6 = Int((3 * Rnd()) + 0) + 1


            Dim a, b, c, d, f, g, h, i As String
            ' Each of these joins a sign and a magnitude, so n1 = 0 and m = 7 give "-7". The
            ' lesson 1 forms below use only the unsigned m and m1.
            b = t1(n1) & m.ToString
            d = t2(n7) & " " & m1.ToString

            g = t3(n2) & " " & m2.ToString

            i = t4(n3) & " " & m3.ToString
            a = t1(n1) & m.ToString
            c = t2(n7) & m1.ToString
            f = t3(n2) & m2.ToString
            h = t4(n3) & m3.ToString

            ' Difference of squares: m = 3 and m1 = 4 give the question "(3a - 4)(3a + 4)" and the
            ' expected answer "9a² - 16".
            If n6 = 1 Then
                Enonce.Text = "(" & m.ToString & "a - " & m1.ToString & ")" & "(" & m.ToString & "a + " & m1.ToString & ")"
                ReponseOk1.Text = "(" & m.ToString & "a - " & m1.ToString & ")" & "(" & m.ToString & "a + " & m1.ToString & ")" & "  =  " & "(" & m.ToString & "a)²" & " - " & "(" & m1.ToString & ")²"
                ReponseOk2.Text = (m * m).ToString & "a² - " & (m1 * m1).ToString
            End If

            ' Square of a difference: m = 3 and m1 = 4 expect "9a² - 24a + 16", where 24 is 2 x 3
            ' x 4. The signs can be fixed in the text because m and m1 are always positive.
            If n6 = 2 Then
                Enonce.Text = "(" & m.ToString & "a - " & m1.ToString & ")²"
                ReponseOk1.Text = "(" & m.ToString & "a - " & m1.ToString & ")²  =  " & "(" & m.ToString & "a)²" & " - 2x" & m.ToString & "ax" & m1.ToString & " + " & "(" & m1.ToString & ")²"
                ReponseOk2.Text = "" & (m * m).ToString & "a² - " & (2 * m * m1).ToString & "a + " & (m1 * m1).ToString
            End If

            ' Square of a sum: m = 5 and m1 = 2 expect "25a² + 20a + 4".
            If n6 = 3 Then
                Enonce.Text = "(" & m.ToString & "a + " & m1.ToString & ")²"
                ReponseOk1.Text = "(" & m.ToString & "a + " & m1.ToString & ")²  =  " & "(" & m.ToString & "a)²" & " + 2x" & m.ToString & "ax" & m1.ToString & " + " & "(" & m1.ToString & ")²"
                ReponseOk2.Text = "" & (m * m).ToString & "a² + " & (2 * m * m1).ToString & "a + " & (m1 * m1).ToString
            End If

        End If
        ' Lesson 2 repeats the reset and random draws of lesson 1, but builds its questions from
        ' the signed strings a, c, f and h, whose signs come from n1, n7, n2 and n3.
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
            Masquer2.Visible = False
            Masquer1.Visible = True
            Chrono.Visible = True

            Tampon1.Text = ""
            Tampon2.Text = ""

            ReponseOk1.Text = ""
            ReponseOk2.Text = ""

            Reponse.Text = ""


            Enonce.Text = ""

            Dim t1(2) As String
            Dim t2(2) As String
            Dim t3(2) As String
            Dim t4(2) As String
            Dim t5(2) As String
            Dim t6(3) As String
            Dim n1, n2, n3, n4, n6, n7 As Integer

            Randomize()


            t1(n1 + 0) = "-"
            t1(n1 + 1) = "+"

            t2(n2 + 0) = "-"
            t2(n2 + 1) = "+"

            t3(n3 + 0) = "-"
            t3(n3 + 1) = "+"

            t4(n4 + 0) = "-"
            t4(n4 + 1) = "+"


            t5(n7 + 0) = "-"
            t5(n7 + 1) = "+"
            t6(n6 + 0) = "P"
            t6(n6 + 1) = "Q"
            t6(n6 + 2) = "F"

            Dim m, m1, m2, m3, m4, m5, m6, m7, m8, m9 As Integer

            Randomize()
            m = Int((20 * Rnd()) + 0) + 1
            m1 = Int((10 * Rnd()) + 0) + 1
            m2 = Int((10 * Rnd()) + 0) + 1
            m3 = Int((10 * Rnd()) + 0) + 1
            m4 = Int((20 * Rnd()) + 0) * 2 + 1
            m5 = Int((10 * Rnd()) + 0) + 1
            n1 = n1 + 1
            n1 = Int((2 * Rnd()) + 0)
            n7 = n7 + 1
            n7 = Int((2 * Rnd()) + 0)
            n4 = n4 + 1
            n4 = Int((2 * Rnd()) + 0)
            n2 = n2 + 1
            n2 = Int((2 * Rnd()) + 0)
            n3 = n3 + 1
            n3 = Int((2 * Rnd()) + 0)

            n6 = Int((3 * Rnd()) + 0) + 1


            Dim a, b, c, d, f, g, h, i As String

            b = t1(n1) & m.ToString

            d = t2(n7) & " " & m1.ToString

            g = t3(n2) & " " & m2.ToString

            i = t4(n3) & " " & m3.ToString

            ' The products below multiply these strings. Through implicit conversion VB reads "+7"
            ' or "-7" as a number, so each product is a signed number whose magnitude is at least
            ' 1.
            a = t1(n1) & m.ToString
            c = t2(n7) & m1.ToString
            f = t3(n2) & m2.ToString
            h = t4(n3) & m3.ToString

            ' Product of two binomials: a = "+2", c = "-3", f = "+4" and h = "+1" show "(+2a
            ' -3b)(+4a +1b) ". They expect "8a² -10ab -3b²", since a*h + c*f = 2 - 12 = -10 and
            ' c*h = -3.
            If n6 = 1 Then
                Enonce.Text = "(" & a.ToString & "a " & c.ToString & "b" & ")(" & f.ToString & "a " & h.ToString & "b" & ") "
                ' The worked step distributes each term of the first binomial over the second and
                ' lists the four products in brackets without combining them; only ReponseOk2 is
                ' compared with the typed answer.
                ReponseOk1.Text = a.ToString & "a" & "(" & f.ToString & "a " & h.ToString & "b" & ") " & c.ToString & "b" & "(" & f.ToString & "a " & h.ToString & "b" & ")  =  " & (a * f).ToString & "a² + " & "(" & (a * h).ToString & ")ab + " & "(" & (c * f).ToString & ")ab + " & "(" & (c * h).ToString & ")b²"

                ' The branches only decide whether to insert "+ " before a positive
                ' coefficient, because a negative value already prints its own "-". c * h is never
                ' 0, since every magnitude is at least 1. a * h + c * f can be 0, for example with
                ' +2, -3, +2, +3. In that case the first branch leaves out the ab term.
                If a * h + c * f = 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² " & If(c * h > 0, "+ ", "") & (c * h).ToString & "b²"
                End If
                ' For a = -1, c = -2, f = +3 and h = +1, the ab sum is -1 - 6 = -7 and c * h = -2,
                ' so this branch gives "-3a² -7ab -2b²".
                If a * h + c * f < 0 And c * h < 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² " & (a * h + c * f).ToString & "ab " & "" & (c * h).ToString & "b²"

                End If

                ' With a = +1, c = +2, f = +3 and h = +4, the sums are 4 + 6 = 10 and c * h = 8,
                ' giving "3a² + 10ab + 8b²".
                If a * h + c * f > 0 And c * h > 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² + " & (a * h + c * f).ToString & "ab + " & "" & (c * h).ToString & "b²"

                End If
                ' With a = +3, c = -2, f = +4 and h = +5, the ab sum is 15 - 8 = 7 and c * h =
                ' -10, giving "12a² + 7ab -10b²".
                If a * h + c * f > 0 And c * h < 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² + " & (a * h + c * f).ToString & "ab " & "" & (c * h).ToString & "b²"

                End If
                ' With a = +1, c = -2, f = +4 and h = -1, the ab sum is -1 - 8 = -9 and c * h = 2,
                ' giving "4a² -9ab + 2b²".
                If a * h + c * f < 0 And c * h > 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² " & (a * h + c * f).ToString & "ab + " & "" & (c * h).ToString & "b²"

                End If
            End If
            ' Monomial times binomial: a = "-2", f = "+3" and h = "+5" show "-2(+3a +5b)" and
            ' expect "-6a -10b". a * h is never 0, so exactly one of the two branches sets
            ' ReponseOk2.
            If n6 = 2 Then
                Enonce.Text = a.ToString & "(" & f.ToString & "a " & h.ToString & "b" & ")"
                ReponseOk1.Text = a.ToString & "(" & f.ToString & "a " & h.ToString & "b" & ") = " & a & "x(" & f.ToString & ")a + (" & a & ")x(" & h.ToString & ")b"
                If a * h < 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a " & (a * h).ToString & "b"
                End If
                If a * h > 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a + " & (a * h).ToString & "b"

                End If

            End If

            ' Monomial in a times binomial: a = "+4", f = "-2" and h = "+3" show "+4a(-2a +3)" and
            ' expect "-8a² + 12a", since a times a becomes a².
            If n6 = 3 Then
                Enonce.Text = a.ToString & "a" & "(" & f.ToString & "a " & h.ToString & ")"
                ReponseOk1.Text = a.ToString & "a" & "(" & f.ToString & "a " & h.ToString & ") = " & a & "(" & f.ToString & ")" & "a" & "x" & "a + " & "(" & a & ")" & "(" & h.ToString & ")" & "a"
                If a * h < 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² " & (a * h).ToString & "a"
                End If
                If a * h > 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² + " & (a * h).ToString & "a"
                End If

            End If

        End If


    End Sub


    ''' <summary>
    ''' Checks the typed answer against ReponseOk2 for the current lesson. The comparison is exact
    ''' text equality, so spacing and sign placement must match the expected string: "9a² - 16"
    ''' passes but "9a²-16" fails.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Masquer2.Visible = False
        Masquer1.Visible = False
        ' Hiding Masquer1 and Masquer2 and disabling Reponse happen before any check, so they also
        ' apply when index 0 is selected and nothing is compared.
        Reponse.Enabled = False

        If choix.SelectedIndex = 1 Then
            If Reponse.Text = ReponseOk2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False

            End If

            ' The two tests are complementary, so exactly one verdict is shown. Timer1 is stopped
            ' in both, so the countdown cannot later reach 0 and replace the verdict.
            If Reponse.Text <> ReponseOk2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False

            End If
        End If
        ' Lesson 2 uses the same comparison; only the way ReponseOk2 was built differs.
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
    ''' Draws a new exercise for the lesson already selected, without changing the choice; at index
    ''' 0 nothing happens. The body matches choix_SelectedIndexChanged line for line, so any change
    ''' to how exercises are generated has to be made in both handlers.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If choix.SelectedIndex = 1 Then

            ' As on a new choice, the countdown starts again from 180 and any earlier verdict is
            ' hidden.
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
            Masquer2.Visible = False
            Masquer1.Visible = True
            Chrono.Visible = True

            Tampon1.Text = ""
            Tampon2.Text = ""

            ReponseOk1.Text = ""
            ReponseOk2.Text = ""

            Reponse.Text = ""


            Enonce.Text = ""

            Dim t1(2) As String
            Dim t2(2) As String
            Dim t3(2) As String
            Dim t4(2) As String
            Dim t5(2) As String
            Dim t6(3) As String
            Dim n1, n2, n3, n4, n6, n7 As Integer

            Randomize()


            t1(n1 + 0) = "-"
            t1(n1 + 1) = "+"

            t2(n2 + 0) = "-"
            t2(n2 + 1) = "+"

            t3(n3 + 0) = "-"
            t3(n3 + 1) = "+"

            t4(n4 + 0) = "-"
            t4(n4 + 1) = "+"


            t5(n7 + 0) = "-"
            t5(n7 + 1) = "+"
            t6(n6 + 0) = "P"
            t6(n6 + 1) = "Q"
            t6(n6 + 2) = "F"

            Dim m, m1, m2, m3, m4, m5, m6, m7, m8, m9 As Integer

            Randomize()
            ' Same ranges as on a lesson choice: m from 1 to 20 and m1 to m3 from 1 to 10, none of
            ' them 0.
            m = Int((20 * Rnd()) + 0) + 1
            m1 = Int((10 * Rnd()) + 0) + 1
            m2 = Int((10 * Rnd()) + 0) + 1
            m3 = Int((10 * Rnd()) + 0) + 1
            m4 = Int((20 * Rnd()) + 0) * 2 + 1
            m5 = Int((10 * Rnd()) + 0) + 1
            n1 = n1 + 1
            n1 = Int((2 * Rnd()) + 0)
            n7 = n7 + 1
            n7 = Int((2 * Rnd()) + 0)
            n4 = n4 + 1
            n4 = Int((2 * Rnd()) + 0)
            n2 = n2 + 1
            n2 = Int((2 * Rnd()) + 0)
            n3 = n3 + 1
            n3 = Int((2 * Rnd()) + 0)
            n6 = Int((3 * Rnd()) + 0) + 1


            Dim a, b, c, d, f, g, h, i As String

            b = t1(n1) & m.ToString

            d = t2(n7) & " " & m1.ToString

            g = t3(n2) & " " & m2.ToString

            i = t4(n3) & " " & m3.ToString
            a = t1(n1) & m.ToString
            c = t2(n7) & m1.ToString
            f = t3(n2) & m2.ToString
            h = t4(n3) & m3.ToString

            ' With m = 6 and m1 = 1, the expected answer is "36a² - 1".
            If n6 = 1 Then
                Enonce.Text = "(" & m.ToString & "a - " & m1.ToString & ")" & "(" & m.ToString & "a + " & m1.ToString & ")"
                ReponseOk1.Text = "(" & m.ToString & "a - " & m1.ToString & ")" & "(" & m.ToString & "a + " & m1.ToString & ")" & "  =  " & "(" & m.ToString & "a)²" & " - " & "(" & m1.ToString & ")²"
                ReponseOk2.Text = (m * m).ToString & "a² - " & (m1 * m1).ToString
            End If

            ' With m = 2 and m1 = 7, the expected answer is "4a² - 28a + 49".
            If n6 = 2 Then
                Enonce.Text = "(" & m.ToString & "a - " & m1.ToString & ")²"
                ReponseOk1.Text = "(" & m.ToString & "a - " & m1.ToString & ")²  =  " & "(" & m.ToString & "a)²" & " - 2x" & m.ToString & "ax" & m1.ToString & " + " & "(" & m1.ToString & ")²"
                ReponseOk2.Text = "" & (m * m).ToString & "a² - " & (2 * m * m1).ToString & "a + " & (m1 * m1).ToString
            End If

            If n6 = 3 Then
                Enonce.Text = "(" & m.ToString & "a + " & m1.ToString & ")²"
                ReponseOk1.Text = "(" & m.ToString & "a + " & m1.ToString & ")²  =  " & "(" & m.ToString & "a)²" & " + 2x" & m.ToString & "ax" & m1.ToString & " + " & "(" & m1.ToString & ")²"
                ReponseOk2.Text = "" & (m * m).ToString & "a² + " & (2 * m * m1).ToString & "a + " & (m1 * m1).ToString
            End If

        End If
        ' Lesson 2 branch, built the same way as in choix_SelectedIndexChanged.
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
            Masquer2.Visible = False
            Masquer1.Visible = True
            Chrono.Visible = True

            Tampon1.Text = ""
            Tampon2.Text = ""

            ReponseOk1.Text = ""
            ReponseOk2.Text = ""

            Reponse.Text = ""


            Enonce.Text = ""

            Dim t1(2) As String
            Dim t2(2) As String
            Dim t3(2) As String
            Dim t4(2) As String
            Dim t5(2) As String
            Dim t6(3) As String
            Dim n1, n2, n3, n4, n6, n7 As Integer

            Randomize()


            t1(n1 + 0) = "-"
            t1(n1 + 1) = "+"

            t2(n2 + 0) = "-"
            t2(n2 + 1) = "+"

            t3(n3 + 0) = "-"
            t3(n3 + 1) = "+"

            t4(n4 + 0) = "-"
            t4(n4 + 1) = "+"


            t5(n7 + 0) = "-"
            t5(n7 + 1) = "+"
            t6(n6 + 0) = "P"
            t6(n6 + 1) = "Q"
            t6(n6 + 2) = "F"

            Dim m, m1, m2, m3, m4, m5, m6, m7, m8, m9 As Integer

            Randomize()
            m = Int((20 * Rnd()) + 0) + 1
            m1 = Int((10 * Rnd()) + 0) + 1
            m2 = Int((10 * Rnd()) + 0) + 1
            m3 = Int((10 * Rnd()) + 0) + 1
            m4 = Int((20 * Rnd()) + 0) * 2 + 1
            m5 = Int((10 * Rnd()) + 0) + 1
            n1 = n1 + 1
            n1 = Int((2 * Rnd()) + 0)
            n7 = n7 + 1
            n7 = Int((2 * Rnd()) + 0)
            n4 = n4 + 1
            n4 = Int((2 * Rnd()) + 0)
            n2 = n2 + 1
            n2 = Int((2 * Rnd()) + 0)
            n3 = n3 + 1
            n3 = Int((2 * Rnd()) + 0)

            n6 = Int((3 * Rnd()) + 0) + 1


            Dim a, b, c, d, f, g, h, i As String

            b = t1(n1) & m.ToString

            d = t2(n7) & " " & m1.ToString

            g = t3(n2) & " " & m2.ToString

            i = t4(n3) & " " & m3.ToString

            a = t1(n1) & m.ToString
            c = t2(n7) & m1.ToString
            f = t3(n2) & m2.ToString
            h = t4(n3) & m3.ToString

            If n6 = 1 Then
                Enonce.Text = "(" & a.ToString & "a " & c.ToString & "b" & ")(" & f.ToString & "a " & h.ToString & "b" & ") "
                ReponseOk1.Text = a.ToString & "a" & "(" & f.ToString & "a " & h.ToString & "b" & ") " & c.ToString & "b" & "(" & f.ToString & "a " & h.ToString & "b" & ")  =  " & (a * f).ToString & "a² + " & "(" & (a * h).ToString & ")ab + " & "(" & (c * f).ToString & ")ab + " & "(" & (c * h).ToString & ")b²"

                If a * h + c * f = 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² " & If(c * h > 0, "+ ", "") & (c * h).ToString & "b²"
                End If
                If a * h + c * f < 0 And c * h < 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² " & (a * h + c * f).ToString & "ab " & "" & (c * h).ToString & "b²"

                End If

                ' With a = +2, c = +1, f = -1 and h = +2, the ab sum is 4 - 1 = 3 and c * h = 2,
                ' so "-2a² + 3ab + 2b²" is expected.
                If a * h + c * f > 0 And c * h > 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² + " & (a * h + c * f).ToString & "ab + " & "" & (c * h).ToString & "b²"

                End If
                If a * h + c * f > 0 And c * h < 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² + " & (a * h + c * f).ToString & "ab " & "" & (c * h).ToString & "b²"

                End If
                If a * h + c * f < 0 And c * h > 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² " & (a * h + c * f).ToString & "ab + " & "" & (c * h).ToString & "b²"

                End If
            End If
            ' a = "+3", f = "-1" and h = "-4" show "+3(-1a -4b)" and expect "-3a -12b".
            If n6 = 2 Then
                Enonce.Text = a.ToString & "(" & f.ToString & "a " & h.ToString & "b" & ")"
                ReponseOk1.Text = a.ToString & "(" & f.ToString & "a " & h.ToString & "b" & ") = " & a & "x(" & f.ToString & ")a + (" & a & ")x(" & h.ToString & ")b"
                If a * h < 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a " & (a * h).ToString & "b"
                End If
                If a * h > 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a + " & (a * h).ToString & "b"

                End If

            End If

            ' a = "-5", f = "+1" and h = "-2" expect "-5a² + 10a", because a * h = 10 is positive.
            If n6 = 3 Then
                Enonce.Text = a.ToString & "a" & "(" & f.ToString & "a " & h.ToString & ")"
                ReponseOk1.Text = a.ToString & "a" & "(" & f.ToString & "a " & h.ToString & ") = " & a & "(" & f.ToString & ")" & "a" & "x" & "a + " & "(" & a & ")" & "(" & h.ToString & ")" & "a"
                If a * h < 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² " & (a * h).ToString & "a"
                End If
                If a * h > 0 Then
                    ReponseOk2.Text = (a * f).ToString & "a² + " & (a * h).ToString & "a"
                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Counts one tick of the attempt and ends it as failed when Chrono reaches 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds a number as text. Implicit conversion subtracts 1 from its numeric value
        ' and stores the result back as text, so "180" becomes "179".
        Chrono.Text -= 1
        ' The comparison with 0 is numeric. Starting from 180 it becomes true on the 180th tick,
        ' and stopping the timer there keeps the count from going below 0.
        If Chrono.Text = 0 Then
            Masquer2.Visible = False
            Masquer1.Visible = False
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Disabling Reponse stops further typing once time is up.
            Reponse.Enabled = False

        End If
    End Sub
End Class
