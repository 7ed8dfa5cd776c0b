' Builds a random rational-function limit exercise each time BtnOperation2 is clicked. The handler
' first clears the previous question's answer and feedback fields, starts Timer1, sets both timer
' labels to 180 and shows masque2. It then draws integer coefficients and a layout number k from 0
' to 23. Each layout writes the numerator and denominator text, the limit point in Borne11 and
' Borne22, the instruction in Enoncer and the expected result in Tampon1Ok. The coefficients and k
' are declared outside this handler, so their values outlive the click.
Partial Public Class FC2Limite
    Inherits System.Windows.Forms.Form

    Private Sub BtnOperation2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation2.Click
        ' The fields are reset before the new question is written so nothing from the previous
        ' question stays beside it. Tampon1Ok is cleared here but always reassigned below, because
        ' every k from 0 to 23 has its own branch.
        Reponse2.Text = ""
        Reponse2Ok.Text = ""
        numerateur2.Text = ""
        Denominateur2.Text = ""
        numerateur3.Text = ""
        Denominateur3.Text = ""
        Tampon1Ok.Text = ""
        Tampon2Ok.Text = ""
        appreciation2.Text = ""

        Timer1.Start()

        ' Chrono and chronometre receive the same starting value, so the two labels agree when a
        ' question begins.
        Chrono.Text = "180"

        chronometre.Text = "180"

        masque2.Visible = True

        ' Randomize seeds Rnd from the system timer. Without it, Rnd gives the same sequence on
        ' every run, so each launch would show the same questions in the same order.
        Randomize()
        ' Rnd returns a value in [0, 1), so Int(10 * Rnd()) is 0 to 9 and the +1 keeps each
        ' coefficient in 1 to 10, never zero. For example, Rnd() = 0.57 gives Int(5.7) + 1 = 6.
        ' The expected answers below rely on nonzero leading coefficients.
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

        ' Int(24 * Rnd()) gives 0 to 23, one value per branch. Branches 0 to 11 take the limit at
        ' +oo and 12 to 23 at -oo. Within each half, the first four have equal degrees, the next
        ' four a higher numerator degree and the last four a lower one.
        k = Int(24 * (Rnd() + 0))

        If k = 0 Then
            ' Coefficients are concatenated after a literal "+ ", so a negated value reads, for
            ' example, "5x² + -3x + 2".
            numerateur.Text = a & "x² + " & b & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            ' With equal degrees the limit is the ratio of leading coefficients, stored unreduced
            ' as text: a = 6 and a1 = 4 give "6/4", not "3/2".
            Tampon1Ok.Text = a & "/" & a1

        End If

        If k = 1 Then
            numerateur.Text = (-a) & "x² + " & b & "x + " & (-c)
            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            ' -a negates the Integer before concatenation, so a = 6 and a1 = 4 give "-6/4". In
            ' branch 2 the negative sign belongs to the denominator but is still written on the
            ' numerator.
            Tampon1Ok.Text = -a & "/" & a1
        End If

        If k = 2 Then
            numerateur.Text = a & "x² + " & (-b) & "x + " & c
            Denominateur.Text = -a1 & "x² + " & b1 & "x + " & c1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            Tampon1Ok.Text = -a & "/" & a1
        End If

        If k = 3 Then
            numerateur.Text = (-a) & "x² + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x² + " & b1 & "x + " & c1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            Tampon1Ok.Text = a & "/" & a1

        End If

        ' The numerator degree is one higher, so the quotient behaves like (leading ratio) times
        ' x. At +oo the sign of that ratio alone decides the result: a over a1 is positive, giving
        ' "+oo".
        If k = 4 Then
            numerateur.Text = a & "x² + " & (-b) & "x + " & c
            Denominateur.Text = a1 & "x + " & b1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            Tampon1Ok.Text = "+oo"
        End If

        If k = 5 Then
            numerateur.Text = (-a) & "x² + " & (-b) & "x + " & c
            Denominateur.Text = a1 & "x + " & b1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            ' -a over a1 is negative, so the quotient behaves like a negative multiple of x and
            ' tends to -oo.
            Tampon1Ok.Text = "-oo"
        End If

        If k = 6 Then
            numerateur.Text = a & "x² + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x + " & b1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            Tampon1Ok.Text = "-oo"
        End If

        If k = 7 Then
            numerateur.Text = (-a) & "x² + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x + " & b1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            Tampon1Ok.Text = "+oo"
        End If

        ' The denominator has degree two against a numerator of degree one, so the limit is 0
        ' whatever the signs. This is why branches 8 to 11 and 20 to 23 all store "0".
        If k = 8 Then
            numerateur.Text = (-a) & "x + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x² + " & b1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            Tampon1Ok.Text = "0"
        End If

        If k = 9 Then
            numerateur.Text = a & "x + " & (-b) & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            Tampon1Ok.Text = "0"
        End If

        If k = 10 Then
            numerateur.Text = (-a) & "x + " & (-b) & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            Tampon1Ok.Text = "0"
        End If

        If k = 11 Then
            numerateur.Text = (-a) & "x + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x² + " & b1
            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = ("calculate the limit with +oo")

            Tampon1Ok.Text = "0"
        End If

        ' Branches 12 to 23 reuse the coefficient patterns of 0 to 11 with the limit taken at -oo.
        ' The equal-degree answers keep the same ratio, because the x² terms dominate whatever the
        ' sign of x.
        If k = 12 Then
            numerateur.Text = a & "x² + " & b & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            Tampon1Ok.Text = a & "/" & a1
        End If

        If k = 13 Then
            numerateur.Text = (-a) & "x² + " & b & "x + " & (-c)
            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            Tampon1Ok.Text = -a & "/" & a1
        End If

        If k = 14 Then
            numerateur.Text = a & "x² + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x² + " & b1 & "x + " & c1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            Tampon1Ok.Text = -a & "/" & a1
        End If

        If k = 15 Then
            numerateur.Text = (-a) & "x² + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x² + " & b1 & "x + " & c1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            Tampon1Ok.Text = a & "/" & a1
        End If

        If k = 16 Then
            numerateur.Text = a & "x² + " & (-b) & "x + " & c
            Denominateur.Text = a1 & "x + " & b1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            ' At -oo the one-degree difference flips the sign compared with +oo: a x² over a1 x
            ' behaves like (a/a1)x, which goes to -oo along with x, while branch 4 gives "+oo".
            Tampon1Ok.Text = "-oo"
        End If

        If k = 17 Then
            numerateur.Text = (-a) & "x² + " & (-b) & "x + " & c
            Denominateur.Text = a1 & "x + " & b1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            Tampon1Ok.Text = "+oo"
        End If

        ' Here the negative denominator coefficient makes the ratio negative, and a negative
        ' multiple of x tends to +oo as x goes to -oo.
        If k = 18 Then
            numerateur.Text = a & "x² + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x + " & b1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            Tampon1Ok.Text = "+oo"
        End If

        If k = 19 Then
            numerateur.Text = (-a) & "x² + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x + " & b1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            ' Both leading coefficients are negative, so the ratio is positive and the quotient
            ' follows x down to -oo.
            Tampon1Ok.Text = "-oo"
        End If

        If k = 20 Then
            numerateur.Text = (-a) & "x + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x² + " & b1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with à -oo")

            Tampon1Ok.Text = "0"
        End If

        If k = 21 Then
            numerateur.Text = a & "x + " & (-b) & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            Tampon1Ok.Text = "0"
        End If

        If k = 22 Then
            numerateur.Text = (-a) & "x + " & (-b) & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            Tampon1Ok.Text = "0"
        End If

        ' This last branch has the same coefficient pattern as branch 11, so the -oo case still
        ' gives "0".
        If k = 23 Then
            numerateur.Text = (-a) & "x + " & (-b) & "x + " & c
            Denominateur.Text = (-a1) & "x² + " & b1
            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = ("calculate the limit with -oo")

            Tampon1Ok.Text = "0"
        End If

    End Sub

End Class
