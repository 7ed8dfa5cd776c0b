''' <summary>
''' Runs two timed derivative drills on one form: a random polynomial of degree at most 2, and a
''' quotient of two random quadratics. Each generate button draws coefficients, shows the function
''' and stores the expected answer as text in a Tampon label. The matching answer button stops the
''' shared Timer1 and compares the user's text with that stored text exactly. The generate handler
''' must run before its answer button, because the shared field k and the coefficients are set only
''' there; if the countdown reaches zero, the stored answers of both drills are revealed.
''' </summary>
Public Class C2Derive
    ''' <summary>
    ''' Every generate click redraws all twelve values, each an integer from 1 to 10; a, b, c and
    ''' a1, b1, c1 are the ones written into the displayed functions.
    ''' </summary>
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3 As Double
    ''' <summary>
    ''' k selects the variant; the generate handlers write it and the answer handlers read it.
    ''' </summary>
    Dim x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1 As Double

    Private Sub C2Derive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        appreciation.Text = ""
        appreciation2.Text = ""


    End Sub

    ''' <summary>
    ''' Clears the old answer, restarts the countdown, then picks one of ten forms and stores its
    ''' derivative in TamponOk, which stays hidden until the check.
    ''' </summary>
    Private Sub BtnOperation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation1.Click


        '' Je nettoie les circuits   
        reponse.Text = ""
        reponseOk.Text = ""
        TamponOk.Text = ""
        appreciation.Text = ""

        '' Je fais démarrer le chrono

        Timer1.Start()

        '' Je fixe le temps à 3min 

        Chrono.Text = "180"
        chronometre.Text = "180"



        '' Je tire aléatoirement des coéfficients qui me serviront plus tard 

        Randomize()

        ' Rnd() is in [0, 1), so Int(10 * Rnd()) is 0 to 9 and the +1 shifts the range to 1 to 10,
        ' never 0.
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
        '' On génère aléatoirement un polynome de degré 2 au plus puis on le dérive

        k = Int(10 * (Rnd() + 0))

        ' je tire aléatoiremnt k 

        If k = 0 Then


            Polynome.Text = "f(x) = " & a & "x"
            TamponOk.Text = "f'(x) = " & (a)

        End If

        ' k is 0 to 9 here, so exactly one of these ten blocks runs.
        If k = 1 Then

            Polynome.Text = "g(x) = " & a & "x² + " & b & "x + " & c
            TamponOk.Text = "g'(x) = " & (a * 2) & "x + " & (b)

        End If

        If k = 2 Then

            Polynome.Text = "h(x) = " & a & "x² + " & b & "x"
            TamponOk.Text = "h'(x) = " & (a * 2) & "x + " & (b)

        End If

        If k = 3 Then

            ' A negated coefficient is concatenated with its sign, so a = 3, b = 5 displays "p(x)
            ' = -3x² + 5x".
            Polynome.Text = "p(x) = " & -a & "x² + " & b & "x"
            TamponOk.Text = "p'(x) = " & (-a * 2) & "x + " & (b)

        End If
        If k = 4 Then

            Polynome.Text = "f(x) = " & -a & "x² - " & b & "x"
            ' The minus comes from (-b) itself, so a = 3, b = 5 gives "f'(x) = -6x -5", which the
            ' user must type with exactly that spacing.
            TamponOk.Text = "f'(x) = " & (-a * 2) & "x " & (-b)

        End If

        If k = 5 Then

            Polynome.Text = "f(x) = " & a & "x² - " & b & "x"
            TamponOk.Text = "f'(x) = " & (a * 2) & "x " & (-b)

        End If
        If k = 6 Then

            Polynome.Text = "g(x) = " & -a & "x²"
            TamponOk.Text = "g'(x) = " & (-a * 2) & "x"

        End If
        If k = 7 Then

            Polynome.Text = "g(x) = " & -a & "x"
            TamponOk.Text = "g'(x) = " & (-a)

        End If
        If k = 8 Then

            ' A constant function has derivative 0, so the stored answer is "g'(x) = 0".
            Polynome.Text = "g(x) = " & -a
            TamponOk.Text = "g'(x) = " & (0)

        End If

        If k = 9 Then

            Polynome.Text = "f(x) = " & (a)
            TamponOk.Text = "f'(x) = " & (0)

        End If


    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click


        ' J'arrete le timmer

        Timer1.Stop()

        ' The condition holds for every k that BtnOperation1 can draw.
        If k = 0 Or k = 1 Or k = 2 Or k = 3 Or k = 4 Or k = 5 Or k = 6 Or k = 7 Or k = 8 Or k = 9 Then
            reponseOk.Text = TamponOk.Text

            ' The comparison is exact text, so "6x+5" does not match "6x + 5".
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

        ' Je fais en sorte de revenir à zéro 

        Chrono.Text = Chrono.Text - 1
        ' The label text is converted to a number, decremented and written back as text, once per
        ' tick.
        chronometre.Text = chronometre.Text - 1

        If Chrono.Text = 0 Or chronometre.Text = 0 Then
            appreciation2.Text = "x"
            appreciation2.ForeColor = Color.Red
            Timer1.Stop()

            ' At zero, the stored answers of both drills are shown, whichever drill was running.
            reponseOk.Text = TamponOk.Text
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text
        End If

    End Sub



    ''' <summary>
    ''' Clears both answer fields and the worked expression, restarts the same countdown, then
    ''' builds the quotient exercise.
    ''' </summary>
    Private Sub BtnOperation2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation2.Click

        '' Je nettoie les circuits   

        Reponse1.Text = ""
        Reponse2.Text = ""

        numerateur2.Text = ""
        Denominateur2.Text = ""
        Reponse1Ok.Text = ""
        Reponse2Ok.Text = ""

        Tampon1Ok.Text = ""
        Tampon2Ok.Text = ""

        appreciation2.Text = ""

        '' Je fais démarrer le chrono

        Timer1.Start()

        '' Je fixe le temps à 3min 

        Chrono.Text = "180"
        chronometre.Text = "180"

        '' Je tire aléatoirement des coéfficients qui me serviront plus tard 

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


        ' Creation d'un polynome rationnel 


        k = Int(1 * (Rnd() + 0))

        ' je tire aléatoiremnt k 

        If k = 0 Then


            ' k comes from Int(1 * Rnd()), which is always 0, so this branch runs on every click.
            numerateur.Text = a & "x² + " & b & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1

            ' By the quotient rule the numerator is (a·b1 − a1·b)x² + 2(a·c1 − a1·c)x + (b·c1 −
            ' b1·c). For a,b,c = 1,2,3 and a1,b1,c1 = 2,1,1 this gives -3x² - 10x - 1. A last
            ' coefficient of 0 is written "+ 0".
            If (((2 * a * c1) - (2 * a1 * c)) >= 0) And (((b * c1) - (b1 * c)) >= 0) Then
                Tampon1Ok.Text = ((a * b1) - (a1 * b)) & "x² + " & ((2 * a * c1) - (2 * a1 * c)) & "x + " & ((b * c1) - (b1 * c))

            End If

            ' These four blocks cover each sign pairing of the x coefficient and the constant; a
            ' negative value is printed as "-" followed by its absolute value.
            If (((2 * a * c1) - (2 * a1 * c)) < 0) And (((b * c1) - (b1 * c)) < 0) Then
                Tampon1Ok.Text = ((a * b1) - (a1 * b)) & "x² - " & (-((2 * a * c1) - (2 * a1 * c))) & "x - " & (-((b * c1) - (b1 * c)))

            End If

            If (((2 * a * c1) - (2 * a1 * c)) < 0) And (((b * c1) - (b1 * c)) >= 0) Then
                Tampon1Ok.Text = ((a * b1) - (a1 * b)) & "x² - " & (-((2 * a * c1) - (2 * a1 * c))) & "x + " & (((b * c1) - (b1 * c)))

            End If

            If (((2 * a * c1) - (2 * a1 * c)) >= 0) And (((b * c1) - (b1 * c)) < 0) Then
                Tampon1Ok.Text = ((a * b1) - (a1 * b)) & "x² + " & (((2 * a * c1) - (2 * a1 * c))) & "x - " & (-((b * c1) - (b1 * c)))

            End If


            ' The expected denominator is the unexpanded square of the displayed denominator.
            Tampon2Ok.Text = "(" & a1 & "x² + " & b1 & "x + " & c1 & ")²"

        End If

    End Sub

    Private Sub BtnReponse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse2.Click

        '' J'arrete le timmer
        Timer1.Stop()

        ' Only numerator and denominator strings that both match exactly count as correct.
        If k = 0 Or k = 1 Or k = 2 Or k = 3 Or k = 4 Or k = 5 Or k = 6 Or k = 7 Or k = 8 Or k = 9 Then
            ' Shows the quotient-rule numerator before expansion, (2ax + b)(D) - (2a1x + b1)(N),
            ' so the user can check the working after answering.
            numerateur2.Text = "(" & 2 * a & "x + " & b & ")( " & a1 & "x² + " & b1 & "x + " & c1 & ") - (" & 2 * a1 & "x + " & b1 & ")(" & a & "x² + " & b & "x + " & c & ")"

            Denominateur2.Text = "(" & a1 & "x² + " & b1 & "x + " & c1 & ")²"
            Reponse1Ok.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text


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
