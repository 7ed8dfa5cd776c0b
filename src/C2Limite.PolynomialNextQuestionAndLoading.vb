' Builds random polynomial limit exercises on a form and stores the expected answer for later
' checking. Load clears the feedback labels. Each click of the question button clears the previous
' answer and feedback, starts Timer1, and resets the three countdown labels to 180. It then draws
' random coefficients and a case number k, and one of 22 blocks fills Limite1 with the question,
' Borne1 and Borne2 with the point of the limit, and TamponOk with the expected limit. That limit
' is either a number or the text "+oo" or "-oo".
Imports System.Math

Partial Public Class C2Limite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears both feedback labels so no rating is shown before the first question is asked.
    ''' </summary>
    Private Sub C2Limite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        appreciation.Text = ""
        appreciation2.Text = ""
    End Sub

    ''' <summary>
    ''' Starts a new question. Clearing reponse, reponseOk, TamponOk and appreciation first means
    ''' that nothing from the previous question stays visible or is compared again.
    ''' </summary>
    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click
        reponse.Text = ""
        reponseOk.Text = ""
        TamponOk.Text = ""
        appreciation.Text = ""
        Limite1.Text = ""
        Limite2.Text = ""
        Timer1.Start()
        Chrono.Text = "180"
        chronometre.Text = "180"
        Chrono3.Text = "180"
        masque1.Visible = True
        ' Seeds Rnd from the system timer, so each run of the program produces a different series
        ' of questions.
        Randomize()

        ' Rnd returns a value in [0, 1), so Int(50 * Rnd()) + 1 lies between 1 and 50.
        a1 = Int(50 * (Rnd() + 0)) + 1
        b1 = Int(50 * (Rnd() + 0)) + 1
        c1 = Int(50 * (Rnd() + 0)) + 1
        d1 = Int(50 * (Rnd() + 0)) + 1

        ' The same pattern with 10 gives values between 1 and 10.
        a2 = Int(10 * (Rnd() + 0)) + 1
        b2 = Int(10 * (Rnd() + 0)) + 1
        c2 = Int(10 * (Rnd() + 0)) + 1
        d2 = Int(10 * (Rnd() + 0)) + 1

        ' The coefficients a, b and c are always between 1 and 50. Signs are written into the
        ' question text and into the answer formula by hand.
        a = Int(50 * (Rnd() + 0)) + 1
        b = Int(50 * (Rnd() + 0)) + 1
        c = Int(50 * (Rnd() + 0)) + 1
        d = Int(50 * (Rnd() + 0)) + 1

        ' p lies between 0 and 49, and k between 0 and 21. Each value of k selects exactly one of
        ' the If blocks below.
        p = Int(50 * (Rnd() + 0))
        k = Int(22 * (Rnd() + 0))

        ' Finite cases compute the exact value of the polynomial at the point. For example, with k
        ' = 1, a = 2, b = 3, c = 1 and p = 4, the answer is 2*16 + 3*4 + 1 = 45.
        If k = 0 Then
            Limite1.Text = "f(x) = " & a & "x   Calculer la limite à " & p
            Borne1.Text = p
            Borne2.Text = p
            TamponOk.Text = a * p
        End If

        If k = 1 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x + " & c & "  Calculer la limite à " & p
            Borne1.Text = p
            Borne2.Text = p
            TamponOk.Text = a * p * p + b * p + c
        End If

        ' The point of the limit is -p, so a*p*p - b*p equals a(-p)² + b(-p). With a = 3, b = 4
        ' and p = 2, the answer is 12 - 8 = 4.
        If k = 2 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x  Calculer la limite à " & -p
            Borne1.Text = -p
            Borne2.Text = -p
            TamponOk.Text = a * p * p - b * p
        End If

        ' The leading coefficient is -a, so with a = 3, b = 4 and p = 2 the answer is -12 + 8 =
        ' -4.
        If k = 3 Then
            Limite1.Text = "f(x) = " & -a & "x² + " & b & "x  Calculer la limite à " & p
            Borne1.Text = p
            Borne2.Text = p
            TamponOk.Text = -a * p * p + b * p
        End If

        ' At +oo, the sign of the answer follows the sign of the leading coefficient. The lower
        ' terms are ignored: in k = 9, 10 and 11 the answer stays "+oo" whatever the signs of b
        ' and c.
        If k = 4 Then
            Limite1.Text = "f(x) = " & a & "x   Calculer la limite à +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If

        If k = 5 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x + " & c & "  Calculer la limite à +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If

        If k = 6 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x  Calculer la limite à +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If

        If k = 7 Then
            Limite1.Text = "f(x) = " & -a & "x² + " & b & "x  Calculer la limite à +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "-oo"
        End If


        If k = 8 Then
            Limite1.Text = "f(x) = " & -a & "x   Calculer la limite à +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "-oo"
        End If

        If k = 9 Then
            Limite1.Text = "f(x) = " & a & "x² - " & b & "x + " & c & "  Calculer la limite à +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If

        If k = 10 Then
            Limite1.Text = "f(x) = " & a & "x² - " & b & "x - " & c & "  Calculer la limite à +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If

        If k = 11 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x - " & c & "  Calculer la limite à +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If

        If k = 12 Then
            Limite1.Text = "f(x) = " & -a & "x² - " & b & "x - " & c & "  Calculer la limite à +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "-oo"
        End If

        ' At -oo, an x² term keeps the sign of its coefficient. An x term flips it, so a*x gives
        ' "-oo".
        If k = 13 Then
            Limite1.Text = "f(x) = " & a & "x   Calculer la limite à -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "-oo"
        End If

        If k = 14 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x + " & c & "  Calculer la limite à -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If

        If k = 15 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x  Calculer la limite à -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If

        If k = 16 Then
            Limite1.Text = "f(x) = " & -a & "x² + " & b & "x  Calculer la limite à -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "-oo"
        End If

        ' Here the term is -a*x with a ≥ 1, so at -oo the result is "+oo".
        If k = 17 Then
            Limite1.Text = "f(x) = " & (-a) & "x   Calculer la limite à -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If


        If k = 18 Then
            Limite1.Text = "f(x) = " & a & "x² - " & b & "x + " & c & "  Calculer la limite à -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If

        If k = 19 Then
            Limite1.Text = "f(x) = " & a & "x² - " & b & "x - " & c & "  Calculer la limite à -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If

        If k = 20 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x - " & c & "  Calculer la limite à -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If

        ' The leading term -a*x² is negative for every large |x|, so the answer at -oo is "-oo".
        If k = 21 Then
            Limite1.Text = "f(x) = " & -a & "x² - " & b & "x - " & c & "  Calculer la limite à -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "-oo"
        End If

    End Sub

End Class
