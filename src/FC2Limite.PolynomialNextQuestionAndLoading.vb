' Builds random polynomial-limit questions on the form. Loading blanks both appreciation labels.
' Each click of BtnOperation1 clears the previous question, sets the three countdown labels to
' 180, starts Timer1 and shows masque1. It then draws random coefficients and a template index k.
' The chosen template puts the prompt in Limite1, the point the limit is taken at in both Borne1
' and Borne2, and the expected answer as text in TamponOk: either a number, "+oo" or "-oo".
Partial Public Class FC2Limite
    Inherits System.Windows.Forms.Form

    Private Sub FC2Limite_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        appreciation.Text = ""
        appreciation2.Text = ""
    End Sub


    Private Sub BtnOperation1_Click(sender As Object, e As EventArgs) Handles BtnOperation1.Click


        ' Each template below rewrites Limite1, Borne1, Borne2 and TamponOk but never reponse,
        ' reponseOk, Limite2 or appreciation, so these must be blanked here or the last question's
        ' text would stay on screen.
        reponse.Text = ""
        reponseOk.Text = ""
        TamponOk.Text = ""
        appreciation.Text = ""
        Limite1.Text = ""
        Limite2.Text = ""



        Call Timer1.Start()
        Chrono.Text = "180"
        Me.chronometre.Text = "180"
        Me.Chrono3.Text = "180"
        masque1.Visible = True

        ' Randomize reseeds from the system timer, so runs differ. Int(50 * Rnd()) + 1 maps Rnd's
        ' range of 0 up to but not including 1 onto whole numbers 1 to 50, so a, b and c are never
        ' zero and the sign written in each template sets the sign of each term.
        Randomize()
        a1 = Int(50 * (Rnd() + 0)) + 1
        b1 = Int(50 * (Rnd() + 0)) + 1
        c1 = Int(50 * (Rnd() + 0)) + 1
        d1 = Int(50 * (Rnd() + 0)) + 1


        a2 = Int(10 * (Rnd() + 0)) + 1
        b2 = Int(10 * (Rnd() + 0)) + 1
        c2 = Int(10 * (Rnd() + 0)) + 1
        d2 = Int(10 * (Rnd() + 0)) + 1

        a = Int(50 * (Rnd() + 0)) + 1
        b = Int(50 * (Rnd() + 0)) + 1
        c = Int(50 * (Rnd() + 0)) + 1
        d = Int(50 * (Rnd() + 0)) + 1


        ' Without the + 1, p runs from 0 to 49, so a question can ask for the limit at 0. k
        ' likewise runs from 0 to 21, so exactly one of the 22 templates runs.
        p = Int(50 * (Rnd() + 0))

        k = Int(22 * (Rnd() + 0))


        ' Templates 0 to 3 take the limit at a finite point, where a polynomial's limit is its
        ' value, so TamponOk holds f evaluated there; k = 1 with a = 2, b = 3, c = 5 and p = 4
        ' gives 32 + 12 + 5 = 49.
        If k = 0 Then
            Limite1.Text = "f(x) = " & a & "x" & "   calculate the limit with " & p
            Borne1.Text = p
            Borne2.Text = p
            TamponOk.Text = a * p
        End If
        If k = 1 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x + " & c & "  calculate the limit with " & p
            Borne1.Text = p
            Borne2.Text = p
            TamponOk.Text = a * p * p + b * p + c
        End If
        ' The point is -p, so a*p*p - b*p equals a(-p)² + b(-p); with a = 2, b = 3 and p = 4 that
        ' is 32 - 12 = 20.
        If k = 2 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x" & "  calculate the limit with " & -p
            Borne1.Text = -p
            Borne2.Text = -p
            TamponOk.Text = a * p * p - b * p
        End If
        If k = 3 Then
            Limite1.Text = "f(x) = " & -a & "x² + " & b & "x" & "  calculate the limit with " & p
            Borne1.Text = p
            Borne2.Text = p
            TamponOk.Text = -a * p * p + b * p
        End If
        ' Templates 4 to 12 take the limit at +oo, where the highest-degree term decides. Only 7,
        ' 8 and 12, whose leading term is written with -a, give "-oo".
        If k = 4 Then
            Limite1.Text = "f(x) = " & a & "x" & "   calculate the limit with +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If
        If k = 5 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x + " & c & "  calculate the limit with +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If
        If k = 6 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x" & "  calculate the limit with +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If
        If k = 7 Then
            Limite1.Text = "f(x) = " & -a & "x² + " & b & "x" & "  calculate the limit with +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "-oo"
        End If

        If k = 8 Then
            Limite1.Text = "f(x) = " & -a & "x" & "   calculate the limit with +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "-oo"
        End If
        If k = 9 Then
            Limite1.Text = "f(x) = " & a & "x² - " & b & "x + " & c & "  calculate the limit with +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If
        If k = 10 Then
            Limite1.Text = "f(x) = " & a & "x² - " & b & "x - " & c & "  calculate the limit with +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If
        If k = 11 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x - " & c & "  calculate the limit with +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "+oo"
        End If

        If k = 12 Then
            Limite1.Text = "f(x) = " & -a & "x² - " & b & "x - " & c & "  calculate the limit with +oo"
            Borne1.Text = "+oo"
            Borne2.Text = "+oo"
            TamponOk.Text = "-oo"
        End If

        ' Templates 13 to 21 take the limit at -oo, where an x² term keeps its coefficient's sign
        ' and an x term flips it: ax gives "-oo", -ax gives "+oo", ax² gives "+oo" and -ax² gives
        ' "-oo".
        If k = 13 Then
            Limite1.Text = "f(x) = " & a & "x" & "   calculate the limit with -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "-oo"
        End If
        If k = 14 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x + " & c & "  calculate the limit with -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If
        If k = 15 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x" & "  calculate the limit with -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If
        If k = 16 Then
            Limite1.Text = "f(x) = " & -a & "x² + " & b & "x" & "  calculate the limit with -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "-oo"
        End If
        If k = 17 Then
            Limite1.Text = "f(x) = " & -a & "x" & "   calculate the limit with -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If
        If k = 18 Then
            Limite1.Text = "f(x) = " & a & "x² - " & b & "x + " & c & "  calculate the limit with -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If
        If k = 19 Then
            Limite1.Text = "f(x) = " & a & "x² - " & b & "x - " & c & "  calculate the limit with -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If
        If k = 20 Then
            Limite1.Text = "f(x) = " & a & "x² + " & b & "x - " & c & "  calculate the limit with -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "+oo"
        End If

        If k = 21 Then
            Limite1.Text = "f(x) = " & -a & "x² - " & b & "x - " & c & "  calculate the limit with -oo"
            Borne1.Text = "-oo"
            Borne2.Text = "-oo"
            TamponOk.Text = "-oo"
        End If
    End Sub
End Class
