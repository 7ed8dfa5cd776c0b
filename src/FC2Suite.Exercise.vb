' Runs a timed drill on sequences. Question 1 draws a random arithmetic sequence Un = u + rn and
' asks for either Un or the sum S. Question 2 draws a geometric sequence Vn+1 = qVn and asks for
' Vn or its sum. Each generator stores the expected answer as text in a label (TamponOk or
' Tampon1Ok), starts Timer1 and sets both countdowns to 180. The answer button or the timer
' running out then copies that text into the answer field and marks the attempt with √ or x. The
' random values live in class fields that both generators overwrite.
Partial Public Class FC2Suite
    Inherits System.Windows.Forms.Form

    Private Sub FC2Suite_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Blank marks mean no verdict yet; Timer1_Tick relies on this to tell an unjudged question
        ' from one already marked.
        appreciation.Text = ""
        appreciation2.Text = ""

    End Sub

    '====================================================BOUTON PUISSANCE 1===================================================================
    Private Sub BtnOperation1_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation1.Click


        '--------------------------------------------INITIALISATION--------------------------------------------------

        reponse.Text = ""
        reponseOk.Text = ""
        TamponOk.Text = ""
        appreciation.Text = ""

        Timer1.Start()

        ' Both countdowns restart at 180, and Timer1_Tick lowers each by one per tick.
        Chrono.Text = "180"
        chrono2.Text = "180"

        '---------------------------------------------CREATION DE Un-------------------------------------------------

        Randomize()


        'retourne un entier entre un et 10
        a = Int(10 * (Rnd() + 0)) + 1
        b = Int(10 * (Rnd() + 0)) + 1
        c = Int(10 * (Rnd() + 0)) + 1
        d = Int(10 * (Rnd() + 0)) + 1


        'retourne la puissance entre 1 et 20
        i = Int(20 * (Rnd() + 0)) + 1
        ' i runs 1..20 while u and r run 0..19 because they have no +1; k is 0 for a term question
        ' and 1 for a sum question.
        u = Int(20 * (Rnd() + 0))
        r = Int(20 * (Rnd() + 0))
        k = Int(2 * (Rnd() + 0))


        '-------------------------------------------CASE--------------------------------------------------------------

        Select Case k

            Case 0
                Enonce.Text = "U"
                nEnonce.Text = i
                Un.Text = u & " + " & r & "n"
                Uo.Text = u
                Un1.Text = "Un + " & r
                ' The expected answer is Ui; for example u=3, r=2, i=4 gives 3 + 2×4 = 11.
                TamponOk.Text = u + r * i

                masque1.Visible = True
                masque11.Visible = True


            Case 1

                Enonce.Text = "S"
                nEnonce.Text = i
                Un.Text = u & " + " & r & "n"
                Uo.Text = u
                Un1.Text = "Un + " & r
                ' The + turns Uo.Text into a number, so this is i(2u + r(i−1))/2, the sum of the i
                ' terms U0..Ui−1. For u=3, r=2, i=4 it gives 4×12/2 = 24 = 3+5+7+9. Since i·r(i−1)
                ' is always even, the result is a whole number.
                TamponOk.Text = i * (Uo.Text + u + r * (i - 1)) / 2

                masque1.Visible = True
                masque11.Visible = True

        End Select

    End Sub

    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse1.Click
        'algorythme qui compare la rep utilisateur avec la solution

        Timer1.Stop()

        ' This reveals the expected answer. Stopping Timer1 just before it also halts question 2's
        ' countdown, because both questions share that timer.
        reponseOk.Text = TamponOk.Text

        ' k, i and u are shared with BtnOperation2_Click, so this round's kind, rank and first
        ' term are read back from its own fields.
        Dim k As Integer = If(Enonce.Text = "S", 1, 0)
        ' Val returns 0 on an empty field, so clicking before any question was generated gives k =
        ' 0, i = 0 and u = 0.
        Dim i As Integer = Val(nEnonce.Text)
        Dim u As Integer = Val(Uo.Text)

        If k = 0 Then

            Enonce.Text = "U"
            nEnonce.Text = i

            SuiteN1.Text = i
            SuiteN2.Text = i
            ' r is still read from the class field, and in this file only BtnOperation1_Click
            ' assigns it.
            ValeurUn1.Text = u & " + " & r & " x " & i
            ValeurUn2.Text = u + r * i


            nUn1.Text = i
            nUn2.Text = i


            ValeurUn22.Text = u + r * i
            nUn3.Text = i - 1
            r1.Text = r

            masque1.Visible = False
            masque11.Visible = True


        End If

        If k = 1 Then

            Enonce.Text = "S"
            nEnonce.Text = i

            Un.Text = u & " + " & r & "n"
            nS1.Text = i
            nS2.Text = i

            SuiteN1.Text = i
            SuiteN2.Text = i

            ValeurUn1.Text = u & " + " & r & " x " & i
            ValeurUn2.Text = u + r * i

            nUn1.Text = i
            nUn2.Text = i


            ValeurUn22.Text = u + r * i
            nUn3.Text = i - 1
            r1.Text = r

            ' + binds tighter than &, so u + r(i−1) is computed before joining; the example above
            ' gives text like "4(3 + 9)".
            FSomme.Text = i & "(" & Uo.Text & " + " & u + r * (i - 1) & ")"
            ValeurSomme.Text = i * (Uo.Text + u + r * (i - 1)) / 2

            ' The mask pattern is the reverse of the term case: masque1 stays visible and masque11
            ' is hidden.
            masque1.Visible = True
            masque11.Visible = False

        End If

        ' The two answers are compared as strings, so "24" matches but " 24" or "24.0" does not.
        If reponse.Text = reponseOk.Text Then

            appreciation.Text = "√"
            appreciation.ForeColor = Color.Lime

        Else
            appreciation.Text = "x"
            appreciation.ForeColor = Color.Red

        End If


    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        'chronomètre

        Chrono.Text = Chrono.Text - 1
        ' Each countdown's text is converted to a number, decremented, and stored back as text.
        chrono2.Text = chrono2.Text - 1

        ' Both counters fall together and reach 0 on the same tick; stopping the timer here keeps
        ' them from going negative.
        If Chrono.Text = 0 Or chrono2.Text = 0 Then

            masque1.Visible = False
            masque11.Visible = False
            masque3.Visible = False
            masque33.Visible = False

            ' On timeout, a question gets an x only if it was generated (its expected answer is
            ' set) and has not yet been marked.
            If TamponOk.Text <> "" And appreciation.Text = "" Then
                appreciation.Text = "x"
                appreciation.ForeColor = Color.Red
            End If
            If Tampon1Ok.Text <> "" And appreciation2.Text = "" Then
                appreciation2.Text = "x"
                appreciation2.ForeColor = Color.Red
            End If

            Timer1.Stop()

            ' The expected answers for both questions are revealed, whichever question was
            ' running.
            reponseOk.Text = TamponOk.Text
            Reponse1Ok.Text = Tampon1Ok.Text

        End If
    End Sub

    '--------------------bouton question 2----------------------------

    Private Sub BtnOperation2_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation2.Click
        '--------------------------------------------INITIALISATION--------------------------------------------------

        Reponse1.Text = ""
        Reponse1Ok.Text = ""
        ' Starting question 2 clears its own answer and restarts the shared timer.
        Tampon1Ok.Text = ""
        appreciation2.Text = ""

        masque1.Visible = True
        masque3.Visible = True

        Timer1.Start()


        Chrono.Text = "180"
        chrono2.Text = "180"

        '---------------------------------------------CREATION DE Un-------------------------------------------------

        Randomize()


        'retourne un entier entre un et 10
        a = Int(10 * (Rnd() + 0)) + 1
        b = Int(10 * (Rnd() + 0)) + 1
        c = Int(10 * (Rnd() + 0)) + 1
        d = Int(10 * (Rnd() + 0)) + 1


        ' Question 2 draws i in 1..10, u in 0..19 and the ratio q in 0..9; r keeps the value
        ' question 1 gave it.
        i = Int(10 * (Rnd() + 0)) + 1


        u = Int(20 * (Rnd() + 0))
        q = Int(10 * (Rnd() + 0))
        k = Int(2 * (Rnd() + 0))


        '-------------------------------------------CASE--------------------------------------------------------------

        Select Case k

            Case 0


                VEnonce.Text = "V"
                nEnonceV.Text = i

                Vo2.Text = u
                Vo1.Text = u
                qVo.Text = q

                qVn.Text = q & "Vn"

                ' The expected answer is Vi = u·q^i, and ^ yields a Double; for example u=2, q=3,
                ' i=3 gives 54.
                Tampon1Ok.Text = u * (q ^ i)

                masque3.Visible = True
                masque33.Visible = True


            Case 1


                VEnonce.Text = "S"
                nEnonceV.Text = i
                Vo2.Text = u
                Vo1.Text = u
                qVo.Text = q
                qVn.Text = CStr(q) & "Vn"

                ' With q = 1, 1 − q would be zero in the geometric-sum formula, so the sum of i
                ' equal terms is taken as i·u instead.
                If q = 1 Then
                    Tampon1Ok.Text = i * u
                Else
                    ' This is the sum of the i terms V0..Vi−1; u=2, q=3, i=3 gives 2×(1−27)/(1−3)
                    ' = 26 = 2+6+18.
                    Tampon1Ok.Text = u * ((1 - (q ^ i)) / (1 - q))
                End If

                masque3.Visible = True
                masque33.Visible = True

        End Select



    End Sub

End Class
