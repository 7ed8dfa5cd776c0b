''' <summary>
''' Runs a timed equation drill on a form: picking a lesson in the choix list, or pressing
''' BtnOperation, draws random signed integers, builds an equation in Enonce, a worked step in
''' ReponseOk1 and the expected answer text in ReponseOk2, then restarts the countdown. Lesson 1
''' (list index 1) gives first-degree equations and lesson 2 (list index 2) gives products equal to
''' zero. The numbers are kept as signed strings such as "-12" or "+7": Visual Basic's late
''' conversion turns them into numbers wherever they meet *, -, a comparison or unary minus, while +
''' between two strings joins text. BtnReponse compares the typed text with ReponseOk2 exactly, and
''' Timer1_Tick counts Chrono down to 0, after which a check no longer changes the shown result.
''' </summary>
Public Class C1Equation

    ''' <summary>
    ''' Puts the form in its idle state: results hidden, masks shown, chrono hidden, and the lesson
    ''' list filled. Setting SelectedIndex to 0 raises choix_SelectedIndexChanged, which matches
    ''' neither lesson index, so no exercise is drawn and no timer runs yet.
    ''' </summary>
    Private Sub C1Equation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim T1 As String = "Choix"
        Dim T2 As String = "Equation : leçon 1"
        Dim T3 As String = "Equation : leçon 2"

        ' The countdown only starts once a lesson is chosen: Timer1 is off until then.
        chrono.Text = "180"

        ' The result images and texts, the time-up label and the stamp controls all start hidden;
        ' only a check or the end of the countdown shows them again.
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
        Btnreponse.Visible = True
        masquer.Visible = True
        Masquer2.Visible = True
        Chrono.Visible = False

        Tampon1.text = ""
        Reponse.Text = ""
        Tampon2.Text = ""
        ReponseOk1.Text = ""
        ReponseOk2.Text = ""
        Reponse.Text = ""

        ' The placeholder sits at index 0, which is why every handler tests for the lessons at
        ' indices 1 and 2.
        choix.Items.AddRange(New String() {T1, T2, T3})
        choix.SelectedIndex = 0

    End Sub

    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged
        ' The sign tables and their index variables are local, so each call starts with i, j, k,
        ' l, r and a at 0; filling the tables then puts "-" at index 0 and "+" at index 1.
        Dim Coeff(0 To 2), Op(0 To 2) As String
        Dim T(2), Coeff2(2), Coeff3(2) As String
        Dim i, j, k, l, o, r As Integer

        Dim M(3) As String
        Dim a, d, rep As Integer
        Dim aa, bb, cc, dd, rr As String
        Dim t1, t2, t3, t4 As Integer
        Dim u1, v1, w1 As String

        If choix.SelectedIndex = 1 Then

            ' Each new exercise restarts the countdown from 180 and re-enables Reponse, which a
            ' previous check or time-up has disabled. Masquer2 is shown again below and only
            ' BtnReponse_Click hides it.
            Timer1.Start()
            chrono.Text = "180"

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            BtnOperation.Visible = True
            Btnreponse.Visible = True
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

            ' Randomize reseeds Rnd from the system timer; it is called again just before the
            ' draws.
            Randomize()

            Coeff(0 + i) = "-"
            Coeff(1 + i) = "+"
            T(0 + j) = "-"
            T(1 + j) = "+"
            Coeff2(0 + k) = "-"
            Coeff2(1 + k) = "+"
            Coeff3(0 + l) = "-"
            Coeff3(1 + l) = "+"
            Op(0 + r) = "-"
            Op(1 + r) = "+"

            M(0 + a) = "P"
            M(1 + a) = "Q"
            M(2 + a) = "F"

            Randomize()
            ' Rnd returns a value in [0, 1), so Int(50 * Rnd) is 0 to 49 and each of t1 to t4 is 1
            ' to 50. None can be zero, so the products, differences and roots below are never
            ' built from a zero magnitude.
            t1 = Int((50 * Rnd()) + 0) + 1
            t2 = Int((50 * Rnd()) + 0) + 1
            t3 = Int((50 * Rnd()) + 0) + 1
            t4 = Int((50 * Rnd()) + 0) + 1
            d = Int((20 * Rnd()) + 0) * 2 + 1
            rep = Int((10 * Rnd()) + 0) + 1


            i += 1
            ' i, j, k and o are each 0 or 1 and pick "-" or "+" from their table; rr takes its
            ' sign from Coeff3 through o.
            i = Int((2 * Rnd()) + 0)
            j += 1
            j = Int((2 * Rnd()) + 0)
            l += 1
            l = Int((2 * Rnd()) + 0)
            k += 1
            k = Int((2 * Rnd()) + 0)
            o += 1
            o = Int((2 * Rnd()) + 0)
            ' a chooses the equation form: 1 for ua = v, 2 for a + u = v, 3 for ua + v = wa + r.
            a = Int((3 * Rnd()) + 0) + 1

            aa = Coeff(i) + t1.ToString
            bb = T(j) + " " + t2.ToString
            cc = Coeff2(k) + " " + t3.ToString
            dd = Coeff3(o) + " " + t4.ToString
            ' u1, v1, w1 and rr hold signed text such as "-12" or "+7". Joined with + they print
            ' as written; with *, - or a comparison they are converted to numbers first.
            u1 = Coeff(i) + t1.ToString
            v1 = T(j) + t2.ToString
            w1 = Coeff2(k) + t3.ToString
            rr = Coeff3(o) + t4.ToString


            If a = 1 Then
                Enonce.Text = u1.ToString + "a = " + v1.ToString
                ReponseOk1.Text = u1.ToString + "a = " + v1.ToString + "  --->  a = " + v1.ToString + "/(" + u1.ToString + ")"
                ' The product of u1 and v1 is never zero, so exactly one of these two branches
                ' sets the answer. The fraction t2/t1 is left unreduced and the typed answer must
                ' match it as text. Example: u1 "-12" and v1 "+7" give -84, so ReponseOk2 becomes
                ' "S = {-7/12}".
                If u1 * v1 > 0 Then
                    ReponseOk2.Text = "S = {" + t2.ToString + "/" + t1.ToString + "}"
                End If
                If u1 * v1 < 0 Then
                    ReponseOk2.Text = "S = {-" + t2.ToString + "/" + t1.ToString + "}"
                End If
            End If

            If a = 2 Then
                Enonce.Text = "a " + u1.ToString + " = " + v1.ToString
                ReponseOk1.Text = "a " + u1.ToString + " = " + v1.ToString + "  --->  a = " + v1.ToString + " - (" + u1.ToString + ")"
                ' v1 - u1 converts both strings to numbers. For "a +5 = -3" this gives -3 - 5 =
                ' -8, so ReponseOk2 is "S = {-8}".
                ReponseOk2.Text = "S = {" + (v1 - u1).ToString + "}"
            End If

            If a = 3 Then
                ' t1 Mod 50 + 1 wraps 50 round to 1, so the new magnitude stays within 1 to 50;
                ' for example t1 = 17 gives 18.
                If u1 = w1 Then w1 = Coeff2(k) + (t1 Mod 50 + 1).ToString
                Enonce.Text = u1.ToString + "a " + v1.ToString + " = " + w1.ToString + "a " + rr.ToString
                ' The worked step moves the a terms left and the constants right, keeping each
                ' signed value in brackets, for example "(+3 -(-5))a = +8 -(-2)".
                ReponseOk1.Text = u1.ToString + "a " + v1.ToString + " = " + w1.ToString + "a " + rr.ToString + "  --->  (" + u1.ToString + " -(" + w1.ToString + "))a = " + rr.ToString + " -(" + v1.ToString + ")"
                ' The sign of u1 - w1 only decides whether the denominator gets brackets. For
                ' example, "+3a -2 = -5a +8" gives "S = {10/8}". When u1 would equal w1 (same sign
                ' and t1 = t3), w1 takes the next magnitude, so exactly one branch runs.
                If u1 - w1 > 0 Then
                    ReponseOk2.Text = "S = {" + (rr - v1).ToString + "/" + (u1 - w1).ToString + "}"
                End If
                If u1 - w1 < 0 Then
                    ReponseOk2.Text = "S = {" + (rr - v1).ToString + "/(" + (u1 - w1).ToString + ")}"
                End If
            End If

        End If


        ' Lesson 2 draws a product equal to zero, solved by setting each factor to zero.
        If choix.SelectedIndex = 2 Then

            Timer1.Start()
            chrono.Text = "180"

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            BtnOperation.Visible = True
            Btnreponse.Visible = True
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

            Coeff(0 + i) = "-"
            Coeff(1 + i) = "+"
            T(0 + j) = "-"
            T(1 + j) = "+"
            Coeff2(0 + k) = "-"
            Coeff2(1 + k) = "+"
            Coeff3(0 + l) = "-"
            Coeff3(1 + l) = "+"
            Op(0 + r) = "-"
            Op(1 + r) = "+"

            M(0 + a) = "P"
            M(1 + a) = "Q"
            M(2 + a) = "F"

            Randomize()
            t1 = Int((50 * Rnd()) + 0) + 1
            t2 = Int((50 * Rnd()) + 0) + 1
            t3 = Int((50 * Rnd()) + 0) + 1
            t4 = Int((50 * Rnd()) + 0) + 1
            d = Int((20 * Rnd()) + 0) * 2 + 1
            rep = Int((10 * Rnd()) + 0) + 1


            i += 1
            i = Int((2 * Rnd()) + 0)
            j += 1
            j = Int((2 * Rnd()) + 0)
            l += 1
            l = Int((2 * Rnd()) + 0)
            k += 1
            k = Int((2 * Rnd()) + 0)
            o += 1
            o = Int((2 * Rnd()) + 0)
            a = Int((2 * Rnd()) + 0) + 1

            aa = Coeff(i) + t1.ToString
            bb = T(j) + " " + t2.ToString
            cc = Coeff2(k) + " " + t3.ToString
            dd = Coeff3(o) + " " + t4.ToString
            u1 = Coeff(i) + t1.ToString
            v1 = T(j) + t2.ToString
            w1 = Coeff2(k) + t3.ToString
            rr = Coeff3(o) + t4.ToString

            If a = 1 Then
                Enonce.Text = "(a " + u1.ToString + ")(a " + v1.ToString + ") = 0"
                ReponseOk1.Text = "(a " + u1.ToString + ")(a " + v1.ToString + ")  = 0  --->  (a " + u1.ToString + ") = 0 ou (a " + v1.ToString + ") = 0"
                ' The roots -u1 and -v1 are listed in ascending order, and only once when they are
                ' equal. Example: u1 "+3" and v1 "-8" give the roots -3 and 8, so "S = {-3 ; 8}";
                ' u1 and v1 both "-4" give "S = {4}".
                If -u1 < -v1 Then
                    ReponseOk2.Text = "S = {" + (-u1).ToString + " ; " + (-v1).ToString + "}"
                End If
                If -u1 > -v1 Then
                    ReponseOk2.Text = "S = {" + (-v1).ToString + " ; " + (-u1).ToString + "}"
                End If
                If -u1 = -v1 Then
                    ReponseOk2.Text = "S = {" + (-u1).ToString + "}"
                End If
            End If

            If a = 2 Then
                ' A squared factor has the single root -u1; for example "(a -6)² = 0" gives "S =
                ' {6}".
                Enonce.Text = "(a " + u1.ToString + ")² = 0"
                ReponseOk1.Text = "(a " + u1.ToString + ")²  = 0  --->  (a " + u1.ToString + ") = 0"
                ReponseOk2.Text = "S = {" + (-u1).ToString + "}"
            End If

            If a = 2 Then
                Enonce.Text = "(a " + u1.ToString + ")² = 0"
                ReponseOk1.Text = "(a " + u1.ToString + ")²  = 0  --->  (a " + u1.ToString + ") = 0"
                ReponseOk2.Text = "S = {" + (-u1).ToString + "}"
            End If

            If a = 3 Then
                Enonce.Text = "(" + u1.ToString + "a)(a " + v1.ToString + ") = 0"
                ReponseOk1.Text = "(" + u1.ToString + "a)(a " + v1.ToString + ") = 0  --->  (" + u1.ToString + "a) = 0 ou (a " + v1.ToString + ") = 0"
                If -v1 > 0 Then
                    ReponseOk2.Text = "S = {" + 0 + " ; " + (-v1).ToString + "}"
                End If
                If -v1 < 0 Then
                    ReponseOk2.Text = "S = {" + (-v1).ToString + " ; " + 0 + "}"
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Hides Masquer2 and locks Reponse before anything else, so the answer box is locked even
    ''' after time-up or with the placeholder selected, where neither lesson block runs.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click


        Masquer2.Visible = False
        Reponse.Enabled = False
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = 0 Then Exit Sub

        ' The check compares text exactly: the user must type the ReponseOk2 form, for example "S
        ' = {-7/12}", with the same spacing, so "S={-7/12}" counts as wrong. The two conditions
        ' are complementary, so exactly one result is shown and Timer1 stops either way.
        If choix.SelectedIndex = 1 Then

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
    ''' choix_SelectedIndexChanged, so the user can get another exercise without changing the
    ''' selection. With the placeholder selected it does nothing.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        Dim Coeff(0 To 2), Op(0 To 2) As String
        Dim T(2), Coeff2(2), Coeff3(2) As String
        Dim i, j, k, l, o, r As Integer

        Dim M(3) As String
        Dim a, d, rep As Integer
        Dim aa, bb, cc, dd, rr As String
        Dim t1, t2, t3, t4 As Integer
        Dim u1, v1, w1 As String

        If choix.SelectedIndex = 1 Then

            Timer1.Start()
            chrono.Text = "180"

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            BtnOperation.Visible = True
            Btnreponse.Visible = True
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

            Coeff(0 + i) = "-"
            Coeff(1 + i) = "+"
            T(0 + j) = "-"
            T(1 + j) = "+"
            Coeff2(0 + k) = "-"
            Coeff2(1 + k) = "+"
            Coeff3(0 + l) = "-"
            Coeff3(1 + l) = "+"
            Op(0 + r) = "-"
            Op(1 + r) = "+"

            M(0 + a) = "P"
            M(1 + a) = "Q"
            M(2 + a) = "F"

            Randomize()
            t1 = Int((50 * Rnd()) + 0) + 1
            t2 = Int((50 * Rnd()) + 0) + 1
            t3 = Int((50 * Rnd()) + 0) + 1
            t4 = Int((50 * Rnd()) + 0) + 1
            d = Int((20 * Rnd()) + 0) * 2 + 1
            rep = Int((10 * Rnd()) + 0) + 1

            i += 1
            i = Int((2 * Rnd()) + 0)
            j += 1
            j = Int((2 * Rnd()) + 0)
            l += 1
            l = Int((2 * Rnd()) + 0)
            k += 1
            k = Int((2 * Rnd()) + 0)
            o += 1
            o = Int((2 * Rnd()) + 0)
            a = Int((3 * Rnd()) + 0) + 1

            aa = Coeff(i) + t1.ToString
            bb = T(j) + " " + t2.ToString
            cc = Coeff2(k) + " " + t3.ToString
            dd = Coeff3(o) + " " + t4.ToString
            u1 = Coeff(i) + t1.ToString
            v1 = T(j) + t2.ToString
            w1 = Coeff2(k) + t3.ToString
            rr = Coeff3(o) + t4.ToString


            If a = 1 Then
                Enonce.Text = u1.ToString + "a = " + v1.ToString
                ReponseOk1.Text = u1.ToString + "a = " + v1.ToString + "  --->  a = " + v1.ToString + "/(" + u1.ToString + ")"
                If u1 * v1 > 0 Then
                    ReponseOk2.Text = "S = {" + t2.ToString + "/" + t1.ToString + "}"
                End If
                If u1 * v1 < 0 Then
                    ReponseOk2.Text = "S = {-" + t2.ToString + "/" + t1.ToString + "}"
                End If
            End If

            If a = 2 Then
                Enonce.Text = "a " + u1.ToString + " = " + v1.ToString
                ReponseOk1.Text = "a " + u1.ToString + " = " + v1.ToString + "  --->  a = " + v1.ToString + " - (" + u1.ToString + ")"
                ReponseOk2.Text = "S = {" + (v1 - u1).ToString + "}"
            End If

            If a = 3 Then
                ' If u1 and w1 are equal text, the x terms would cancel; giving w1 the next
                ' magnitude, with 50 wrapping to 1, keeps u1 - w1 non-zero, so exactly one of the
                ' two answer branches below runs.
                If u1 = w1 Then w1 = Coeff2(k) + (t1 Mod 50 + 1).ToString
                Enonce.Text = u1.ToString + "a " + v1.ToString + " = " + w1.ToString + "a " + rr.ToString
                ReponseOk1.Text = u1.ToString + "a " + v1.ToString + " = " + w1.ToString + "a " + rr.ToString + "  --->  (" + u1.ToString + " -(" + w1.ToString + "))a = " + rr.ToString + " -(" + v1.ToString + ")"
                If u1 - w1 > 0 Then
                    ReponseOk2.Text = "S = {" + (rr - v1).ToString + "/" + (u1 - w1).ToString + "}"
                End If
                If u1 - w1 < 0 Then
                    ReponseOk2.Text = "S = {" + (rr - v1).ToString + "/(" + (u1 - w1).ToString + ")}"
                End If
            End If

        End If


        If choix.SelectedIndex = 2 Then

            Timer1.Start()
            chrono.Text = "180"

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False

            BtnOperation.Visible = True
            Btnreponse.Visible = True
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

            Coeff(0 + i) = "-"
            Coeff(1 + i) = "+"
            T(0 + j) = "-"
            T(1 + j) = "+"
            Coeff2(0 + k) = "-"
            Coeff2(1 + k) = "+"
            Coeff3(0 + l) = "-"
            Coeff3(1 + l) = "+"
            Op(0 + r) = "-"
            Op(1 + r) = "+"

            M(0 + a) = "P"
            M(1 + a) = "Q"
            M(2 + a) = "F"

            Randomize()
            t1 = Int((50 * Rnd()) + 0) + 1
            t2 = Int((50 * Rnd()) + 0) + 1
            t3 = Int((50 * Rnd()) + 0) + 1
            t4 = Int((50 * Rnd()) + 0) + 1
            d = Int((20 * Rnd()) + 0) * 2 + 1
            rep = Int((10 * Rnd()) + 0) + 1


            i += 1
            i = Int((2 * Rnd()) + 0)
            j += 1
            j = Int((2 * Rnd()) + 0)
            l += 1
            l = Int((2 * Rnd()) + 0)
            k += 1
            k = Int((2 * Rnd()) + 0)
            o += 1
            o = Int((2 * Rnd()) + 0)
            ' Here a ranges over 1 to 3, so the form with the factor u1·a can also be drawn.
            a = Int((3 * Rnd()) + 0) + 1

            aa = Coeff(i) + t1.ToString
            bb = T(j) + " " + t2.ToString
            cc = Coeff2(k) + " " + t3.ToString
            dd = Coeff3(o) + " " + t4.ToString
            u1 = Coeff(i) + t1.ToString
            v1 = T(j) + t2.ToString
            w1 = Coeff2(k) + t3.ToString
            rr = Coeff3(o) + t4.ToString

            If a = 1 Then
                Enonce.Text = "(a " + u1.ToString + ")(a " + v1.ToString + ") = 0"
                ReponseOk1.Text = "(a " + u1.ToString + ")(a " + v1.ToString + ")  = 0  --->  (a " + u1.ToString + ") = 0 ou (a " + v1.ToString + ") = 0"
                If -u1 < -v1 Then
                    ReponseOk2.Text = "S = {" + (-u1).ToString + " ; " + (-v1).ToString + "}"
                End If
                If -u1 > -v1 Then
                    ReponseOk2.Text = "S = {" + (-v1).ToString + " ; " + (-u1).ToString + "}"
                End If
                If -u1 = -v1 Then
                    ReponseOk2.Text = "S = {" + (-u1).ToString + "}"
                End If
            End If

            If a = 2 Then
                Enonce.Text = "(a " + u1.ToString + ")² = 0"
                ReponseOk1.Text = "(a " + u1.ToString + ")²  = 0  --->  (a " + u1.ToString + ") = 0"
                ReponseOk2.Text = "S = {" + (-u1).ToString + "}"
            End If

            If a = 3 Then
                Enonce.Text = "(" + u1.ToString + "a)(a " + v1.ToString + ") = 0"
                ReponseOk1.Text = "(" + u1.ToString + "a)(a " + v1.ToString + ") = 0  --->  (" + u1.ToString + "a) = 0 ou (a " + v1.ToString + ") = 0"
                ' The roots 0 and -v1 are written in ascending order, and -v1 is never 0 because
                ' t2 is at least 1. Example: v1 "+6" gives -6, so "S = {-6 ; 0}".
                If -v1 > 0 Then
                    ReponseOk2.Text = "S = {0 ; " + (-v1).ToString + "}"
                End If
                If -v1 < 0 Then
                    ReponseOk2.Text = "S = {" + (-v1).ToString + " ; 0}"
                End If
            End If

        End If

     End Sub

    ''' <summary>
    ''' Each tick converts Chrono's text to a number, subtracts 1 and stores it back as text, so a
    ''' start of "180" reaches 0 after 180 ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        ' At 0 the timer stops, the failure image and TempsFini are shown and Reponse is locked.
        ' BtnReponse_Click then sees 0 and leaves this result in place.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

End Class
