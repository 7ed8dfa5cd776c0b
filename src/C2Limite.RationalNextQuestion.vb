' Generates a new random limit exercise each time BtnOperation2 is clicked. It first wipes the
' previous answer and feedback boxes, starts Timer1 with both chrono labels at 180, and shows
' masque2. It then draws coefficients from 1 to 10 and a case number k from 0 to 23. The branch
' that matches k writes the rational function into numerateur and Denominateur, the point (+oo or
' -oo) into Borne11, Borne22 and Enoncer, and the expected limit as text into Tampon1Ok. Cases 0
' to 11 ask for the limit at +oo, and cases 12 to 23 repeat them at -oo.
Partial Public Class C2Limite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The question is stored only in control texts and in the class-level variables a, b, c, a1,
    ''' b1, c1 and k, so these values stay set after the handler returns.
    ''' </summary>
    Private Sub BtnOperation2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOperation2.Click
        ' Nouvelle opération début

        Reponse2.Text = ""
        Reponse2Ok.Text = ""
        numerateur2.Text = ""
        Denominateur2.Text = ""
        numerateur3.Text = ""
        Denominateur3.Text = ""
        Tampon1Ok.Text = ""
        Tampon2Ok.Text = ""
        appreciation2.Text = ""

        'compteur du chrono
        Timer1.Start()
        ' Both chrono labels are reset to the same text, 180, on each new question, so a click
        ' always restarts the count from the full value.
        Chrono.Text = "180"
        chronometre.Text = "180"

        'barre masque du bas
        masque2.Visible = True

        ' Choix de l'operation entiere aléatoire
        Randomize()

        ' Rnd returns a value in [0, 1), so Int(10 * Rnd()) is 0 to 9 and adding 1 gives 1 to 10.
        ' For example, Rnd = 0.37 gives Int(3.7) + 1 = 4. Coefficients are therefore never zero,
        ' so each shown leading term is present and no ratio in Tampon1Ok has a zero denominator.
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
        ' There is no +1 here, so k runs from 0 to 23 and exactly one of the 24 If blocks below
        ' runs. If the factor 24 is raised without adding blocks, some draws match no block and
        ' leave the previous question on screen.
        k = Int(24 * (Rnd() + 0))

        ' When the degrees are equal, the expected limit is the ratio of the leading coefficients,
        ' written unreduced: a = 2 and a1 = 4 give "2/4".
        If k = 0 Then
            numerateur.Text = a & "x² + " & b & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = a & "/" & a1
        End If

        If k = 1 Then
            ' Negated values are concatenated directly after "+ ", so with a = 3 and c = 2 the
            ' numerator reads "-3x² + bx + -2".
            numerateur.Text = -a & "x² + " & b & "x + " & -c
            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = -a & "/" & a1
        End If

        ' When the denominator's leading coefficient is negated, the minus sign moves to the
        ' numerator of the expected fraction, so a/(-a1) is stored as "-a/a1". In case 3 the two
        ' minus signs cancel to "a/a1".
        If k = 2 Then
            numerateur.Text = a & "x² + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x² + " & b1 & "x + " & c1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = -a & "/" & a1
        End If

        If k = 3 Then
            numerateur.Text = -a & "x² + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x² + " & b1 & "x + " & c1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = a & "/" & a1
        End If

        ' A degree 2 numerator over a degree 1 denominator behaves like (leading ratio)·x. At +oo
        ' the result is +oo when the leading coefficients share a sign and -oo otherwise, as cases
        ' 4 to 7 show.
        If k = 4 Then
            numerateur.Text = a & "x² + " & -b & "x + " & c
            Denominateur.Text = a1 & "x + " & b1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = "+oo"
        End If

        If k = 5 Then
            numerateur.Text = -a & "x² + " & -b & "x + " & c
            Denominateur.Text = a1 & "x + " & b1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = "-oo"
        End If

        If k = 6 Then
            numerateur.Text = a & "x² + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x + " & b1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = "-oo"
        End If

        If k = 7 Then
            numerateur.Text = -a & "x² + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x + " & b1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = "+oo"
        End If

        ' Cases 8 to 11 have a degree 2 term only in the denominator, so the expected text is "0"
        ' whatever the signs.
        If k = 8 Then
            numerateur.Text = -a & "x + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x² + " & b1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = "0"
        End If

        If k = 9 Then
            numerateur.Text = a & "x + " & -b & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = "0"
        End If

        If k = 10 Then
            numerateur.Text = -a & "x + " & -b & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = "0"
        End If

        If k = 11 Then
            numerateur.Text = -a & "x + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x² + " & b1

            Borne11.Text = "+oo"
            Borne22.Text = "+oo"
            Enoncer.Text = "Calculer la limite à +oo"
            Tampon1Ok.Text = "0"
        End If


        ' Cases 12 to 23 reuse the expressions of cases 0 to 11, in the same order, with the point
        ' changed to -oo. The equal-degree answers stay the same because the ratio of leading
        ' coefficients does not depend on direction.
        If k = 12 Then
            numerateur.Text = a & "x² + " & b & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = a & "/" & a1
        End If

        If k = 13 Then
            numerateur.Text = -a & "x² + " & b & "x + " & -c
            Denominateur.Text = a1 & "x² + " & b1 & "x + " & c1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = -a & "/" & a1
        End If

        If k = 14 Then
            numerateur.Text = a & "x² + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x² + " & b1 & "x + " & c1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = -a & "/" & a1
        End If

        If k = 15 Then
            numerateur.Text = -a & "x² + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x² + " & b1 & "x + " & c1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = a & "/" & a1
        End If

        ' Going to -oo flips the sign of the (leading ratio)·x behaviour, so each infinite answer
        ' is the opposite of its +oo twin. With a and a1 positive, case 16 gives -oo where case 4
        ' gave +oo.
        If k = 16 Then
            numerateur.Text = a & "x² + " & -b & "x + " & c
            Denominateur.Text = a1 & "x + " & b1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = "-oo"
        End If

        If k = 17 Then
            numerateur.Text = -a & "x² + " & -b & "x + " & c
            Denominateur.Text = a1 & "x + " & b1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = "+oo"
        End If

        If k = 18 Then
            numerateur.Text = a & "x² + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x + " & b1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = "+oo"
        End If

        If k = 19 Then
            numerateur.Text = -a & "x² + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x + " & b1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = "-oo"
        End If

        ' As in cases 8 to 11, the denominator has the higher degree, so the expected text is "0".
        If k = 20 Then
            numerateur.Text = -a & "x + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x² + " & b1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = "0"
        End If

        If k = 21 Then
            numerateur.Text = a & "x + " & -b & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = "0"
        End If

        If k = 22 Then
            numerateur.Text = -a & "x + " & -b & "x + " & c
            Denominateur.Text = a1 & "x² + " & b1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = "0"
        End If

        If k = 23 Then
            numerateur.Text = -a & "x + " & -b & "x + " & c
            Denominateur.Text = -a1 & "x² + " & b1

            Borne11.Text = "-oo"
            Borne22.Text = "-oo"
            Enoncer.Text = "Calculer la limite à -oo"
            Tampon1Ok.Text = "0"
        End If

    End Sub

End Class
