''' <summary>
''' Runs two timed derivative drills on one form and marks each typed answer right or wrong. The
''' first button picks one of ten polynomial forms with random coefficients and stores the expected
''' derivative text in TamponOk. The second builds a quotient of two quadratics and stores the
''' expected quotient-rule numerator and denominator in Tampon1Ok and Tampon2Ok. The answer buttons
''' then reveal that stored text and compare it with the typed text. Both drills share k, the
''' coefficients and Timer1, so an exercise button must run before its answer button, and starting
''' either drill resets the single countdown.
''' </summary>
Public Class FC2Derive
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5, m, n, p, m1, n1, p1 As Double
    Private Sub FC2Derive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both marks start blank so that neither drill shows a result before it has been tried.
        appreciation.Text = ""
        appreciation2.Text = ""
    End Sub
    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click

        reponse.Text = ""
        reponseOk.Text = ""
        TamponOk.Text = ""
        appreciation.Text = ""
        ' Both countdown labels restart at 180, so starting this drill also resets the countdown
        ' seen by the other drill.
        Timer1.Start()
        Chrono.Text = "180"
        chronometre.Text = "180"

        Randomize()

        ' Rnd is below 1, so Int(10 * Rnd()) + 1 always yields a whole number from 1 to 10, and no
        ' coefficient is ever zero.
        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1

        a2 = Int(10 * (Rnd() + 0)) + 1
        b2 = Int(10 * (Rnd() + 0)) + 1
        c2 = Int(10 * (Rnd() + 0)) + 1
        d2 = Int(10 * (Rnd() + 0)) + 1

        a = Int(10 * (Rnd() + 0)) + 1
        b = Int(10 * (Rnd() + 0)) + 1
        c = Int(10 * (Rnd() + 0)) + 1
        d = Int(10 * (Rnd() + 0)) + 1

        ' With no + 1, k ranges from 0 to 9, and each value selects exactly one of the ten If
        ' blocks below.
        k = Int(10 * (Rnd() + 0))

        If k = 0 Then
            Polynome.Text = "f(x) = " & a & "x"

            TamponOk.Text = "f'(x) = " & a
        End If

        If k = 1 Then
            Polynome.Text = "g(x) = " & a & "x² + " & b & "x + " & c

            TamponOk.Text = "g'(x) = " & a * 2 & "x + " & b
        End If

        If k = 2 Then
            Polynome.Text = "h(x) = " & a & "x² + " & b & "x"

            TamponOk.Text = "h'(x) = " & a * 2 & "x + " & b
        End If
        If k = 3 Then
            Polynome.Text = "p(x) = " & -a & "x² + " & b & "x"

            TamponOk.Text = "p'(x) = " & -a * 2 & "x + " & b
        End If
        If k = 4 Then
            Polynome.Text = "f(x) = " & -a & "x² - " & b & "x"

            ' The negated b keeps its own minus sign, so a = 3 and b = 2 give "f'(x) = -6x -2". A
            ' typed answer must match that spacing exactly.
            TamponOk.Text = "f'(x) = " & -a * 2 & "x " & -b
        End If
        If k = 5 Then
            Polynome.Text = "f(x) = " & a & "x² - " & b & "x"

            TamponOk.Text = "f'(x) = " & a * 2 & "x " & -b
        End If
        If k = 6 Then
            Polynome.Text = "g(x) = " & -a & "x²"

            TamponOk.Text = "g'(x) = " & -a * 2 & "x"
        End If
        If k = 7 Then
            Polynome.Text = "g(x) = " & -a & "x"

            TamponOk.Text = "g'(x) = " & -a
        End If
        If k = 8 Then
            Polynome.Text = "g(x) = " & -a

            TamponOk.Text = "g'(x) = " & 0
        End If
        If k = 9 Then
            Polynome.Text = "f(x) = " & a

            TamponOk.Text = "f'(x) = " & 0
        End If
    End Sub
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        Timer1.Stop()
        ' k only ever holds a value from 0 to 9, and it is 0 before any drill, so this test always
        ' passes.
        If (k = 0 Or k = 1 Or k = 2 Or k = 3 Or k = 4 Or k = 5 Or k = 6 Or k = 7 Or k = 8 Or k = 9) Then
            reponseOk.Text = TamponOk.Text
            ' The comparison is exact text, so any extra space or differently written sign counts
            ' as wrong.
            If reponse.Text = reponseOk.Text Then
                appreciation.Text = "√"
                appreciation.ForeColor = Color.Lime
            Else
                appreciation.Text = "x"
                appreciation.ForeColor = Color.Red
            End If
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The label text is converted to a number, decremented and written back. This relies on
        ' implicit string-to-number conversion.
        Chrono.Text -= 1
        chronometre.Text -= 1
        If Chrono.Text = 0 Or chronometre.Text = 0 Then
            appreciation2.Text = "x"
            appreciation2.ForeColor = Color.Red
            Timer1.Stop()
            ' When time runs out, the expected answers of both drills are revealed, but only
            ' appreciation2 is marked.
            reponseOk.Text = TamponOk.Text
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
        End If

    End Sub
    Private Sub BtnOperation2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation2.Click

        Reponse1.Text = ""
        Reponse2.Text = ""
        numerateur2.Text = ""
        Denominateur2.Text = ""
        Reponse1Ok.Text = ""
        Reponse2Ok.Text = ""
        Tampon1Ok.Text = ""
        Tampon2Ok.Text = ""
        appreciation2.Text = ""

        Timer1.Start()
        Chrono.Text = "180"
        chronometre.Text = "180"

        Randomize()

        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1

        a2 = Int(10 * (Rnd() + 0)) + 1
        b2 = Int(10 * (Rnd() + 0)) + 1
        c2 = Int(10 * (Rnd() + 0)) + 1
        d2 = Int(10 * (Rnd() + 0)) + 1

        a = Int(10 * (Rnd() + 0)) + 1
        b = Int(10 * (Rnd() + 0)) + 1
        c = Int(10 * (Rnd() + 0)) + 1
        d = Int(10 * (Rnd() + 0)) + 1

        ' Rnd is below 1, so Int(1 * Rnd()) is always 0, and only the k = 0 branch below runs.
        k = Int(1 * (Rnd() + 0))

        If k = 0 Then
            ' Expanding (2ax + b)(a1x² + b1x + c1) − (2a1x + b1)(ax² + bx + c), the x³ terms
            ' cancel. That leaves x² coefficient a·b1 − a1·b, x coefficient 2a·c1 − 2a1·c and
            ' constant b·c1 − b1·c, which the branches below write out.
            numerateur.Text = a & "x² + " & b & "x + " & c

            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1

            ' Each term of the answer is written with its own sign, so all four sign cases are
            ' covered. An x or constant coefficient of exactly 0 is written as a "+ 0" term, so
            ' Tampon1Ok is never empty. Subtraction binds tighter than &, so each difference becomes
            ' a number before it is joined into the text.
            If (2 * a * c1) - (2 * a1 * c) >= 0 And b * c1 - b1 * c >= 0 Then
                Tampon1Ok.Text = (a * b1 - a1 * b) & "x² + " & (2 * a * c1) - (2 * a1 * c) & "x + " & b * c1 - b1 * c
            End If
            ' For example, a = 1, b = 2, c = 3, a1 = 2, b1 = 1 and c1 = 1 give −3, −10 and −1.
            ' Both of the last two are negative, so this branch writes "-3x² - 10x - 1".
            If (2 * a * c1) - (2 * a1 * c) < 0 And b * c1 - b1 * c < 0 Then
                Tampon1Ok.Text = (a * b1 - a1 * b) & "x² - " & -((2 * a * c1) - (2 * a1 * c)) & "x - " & -(b * c1 - b1 * c)
            End If
            If (2 * a * c1) - (2 * a1 * c) < 0 And b * c1 - b1 * c >= 0 Then
                Tampon1Ok.Text = (a * b1 - a1 * b) & "x² - " & -((2 * a * c1) - (2 * a1 * c)) & "x + " & b * c1 - b1 * c
            End If
            If (2 * a * c1) - (2 * a1 * c) >= 0 And b * c1 - b1 * c < 0 Then
                Tampon1Ok.Text = (a * b1 - a1 * b) & "x² + " & (2 * a * c1) - (2 * a1 * c) & "x - " & -(b * c1 - b1 * c)
            End If
            ' The denominator is stored unexpanded, as the squared text of the second quadratic.
            Tampon2Ok.Text = "(" & a1 & "x² + " & b1 & "x + " & c1 & ")²"
        End If
    End Sub
    Private Sub BtnReponse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse2.Click
        Timer1.Stop()
        If (k = 0 Or k = 1 Or k = 2 Or k = 3 Or k = 4 Or k = 5 Or k = 6 Or k = 7 Or k = 8 Or k = 9) Then
            ' The unexpanded quotient-rule numerator is shown as a worked step before the expected
            ' answers are revealed.
            numerateur2.Text = "(" & 2 * a & "x + " & b & ")( " & a1 & "x² + " & b1 & "x + " & c1 & ") - (" & 2 * a1 & "x + " & b1 & ")(" & a & "x² + " & b & "x + " & c & ")"
            Denominateur2.Text = "(" & a1 & "x² + " & b1 & "x + " & c1 & ")²"
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
            ' The answer counts as right only if both the numerator and the denominator match
            ' their stored text exactly.
            If Reponse1.Text = Reponse1Ok.Text And Reponse2.Text = Reponse2Ok.Text Then
                appreciation2.Text = "√"
                appreciation2.ForeColor = Color.Lime
            Else
                appreciation2.Text = "x"
                appreciation2.ForeColor = Color.Red
            End If
        End If
    End Sub
End Class
