' Runs a timed limit exercise on a rational function. The answer button stops Timer1 and uncovers
' the solution. It uses the case number k and the coefficients a and a1 to show the leading terms,
' their quotient after cancelling, and the limit. It then grades the typed answer against the key
' held in Tampon1Ok. The third-exercise button clears that display and the answer buffers, resets
' the countdowns to 180, and starts Timer1 again. It then draws new random coefficients and a form
' k3 for the next fraction. A help button explains how to type infinity.
Partial Public Class C2Limite
    Inherits System.Windows.Forms.Form

    Private Sub BtnReponse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse2.Click

        ' Stopping the timer here freezes the countdown once the answer has been asked for.
        Timer1.Stop()
        ' Hiding masque2 uncovers the worked solution written into the labels below.
        masque2.Visible = False
        ' k selects one of 24 cases, each tested on its own. If k is outside 0 to 23, no labels
        ' change. Cases 0–3 and 12–15 have equal degrees, so the x² terms cancel and the limit is
        ' the ratio of the leading coefficients. For example, k = 1 with a = 3 and a1 = 4 shows
        ' -3x² over 4x², then -3 over 4, and "-3/4".
        If k = 0 Then
            numerateur2.Text = a & "x²"
            Denominateur2.Text = a1 & "x²"
            numerateur3.Text = a
            Denominateur3.Text = a1
            LimiteOk.Text = a & "/" & a1
        End If
        If k = 1 Then
            numerateur2.Text = -a & "x²"
            Denominateur2.Text = a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = a1
            LimiteOk.Text = -a & "/" & a1
        End If
        ' The limit folds the denominator's sign into the numerator. With a = 3 and a1 = 4, the
        ' shown 3 over -4 gives "-3/4".
        If k = 2 Then
            numerateur2.Text = a & "x²"
            Denominateur2.Text = -a1 & "x²"
            numerateur3.Text = a
            Denominateur3.Text = -a1
            LimiteOk.Text = -a & "/" & a1
        End If
        If k = 3 Then
            numerateur2.Text = -a & "x²"
            Denominateur2.Text = -a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = -a1
            LimiteOk.Text = a & "/" & a1
        End If
        ' Cases 4–7 and 16–19 divide a degree-2 numerator by a degree-1 one. One x survives in the
        ' numerator, so the limit is an infinity whose sign is set per case.
        If k = 4 Then
            numerateur2.Text = a & "x²"
            Denominateur2.Text = a1 & "x"
            numerateur3.Text = a & "x"
            Denominateur3.Text = a1
            LimiteOk.Text = "+oo"
        End If
        If k = 5 Then
            numerateur2.Text = -a & "x²"
            Denominateur2.Text = a1 & "x"
            numerateur3.Text = -a & "x"
            Denominateur3.Text = a1
            LimiteOk.Text = "-oo"
        End If
        If k = 6 Then
            numerateur2.Text = a & "x²"
            Denominateur2.Text = -a1 & "x"
            numerateur3.Text = a & "x"
            Denominateur3.Text = -a1
            LimiteOk.Text = "-oo"
        End If
        If k = 7 Then
            numerateur2.Text = -a & "x²"
            Denominateur2.Text = -a1 & "x"
            numerateur3.Text = -a & "x"
            Denominateur3.Text = -a1
            LimiteOk.Text = "+oo"
        End If
        ' Cases 8–11 and 20–23 put the higher degree in the denominator. After cancelling, an x
        ' stays below, so the limit is "0" whatever the signs.
        If k = 8 Then
            numerateur2.Text = -a & "x"
            Denominateur2.Text = -a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = -a1 & "x"
            LimiteOk.Text = "0"
        End If
        If k = 9 Then
            numerateur2.Text = a & "x"
            Denominateur2.Text = a1 & "x²"
            numerateur3.Text = a
            Denominateur3.Text = a1 & "x"
            LimiteOk.Text = "0"
        End If
        If k = 10 Then
            numerateur2.Text = -a & "x"
            Denominateur2.Text = a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = a1 & "x"
            LimiteOk.Text = "0"
        End If
        If k = 11 Then
            numerateur2.Text = -a & "x"
            Denominateur2.Text = -a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = -a1 & "x"
            LimiteOk.Text = "0"
        End If
        If k = 12 Then
            numerateur2.Text = a & "x²"
            Denominateur2.Text = a1 & "x²"
            numerateur3.Text = a
            Denominateur3.Text = a1
            LimiteOk.Text = a & "/" & a1
        End If
        If k = 13 Then
            numerateur2.Text = -a & "x²"
            Denominateur2.Text = a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = a1
            LimiteOk.Text = -a & "/" & a1
        End If
        If k = 14 Then
            numerateur2.Text = a & "x²"
            Denominateur2.Text = -a1 & "x²"
            numerateur3.Text = a
            Denominateur3.Text = -a1
            LimiteOk.Text = -a & "/" & a1
        End If
        If k = 15 Then
            numerateur2.Text = -a & "x²"
            Denominateur2.Text = -a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = -a1
            LimiteOk.Text = a & "/" & a1
        End If
        ' These show the same terms as cases 4–7 but store the opposite infinity. For example, k =
        ' 16 gives "-oo" where k = 4 gives "+oo".
        If k = 16 Then
            numerateur2.Text = a & "x²"
            Denominateur2.Text = a1 & "x"
            numerateur3.Text = a & "x"
            Denominateur3.Text = a1
            LimiteOk.Text = "-oo"
        End If
        If k = 17 Then
            numerateur2.Text = -a & "x²"
            Denominateur2.Text = a1 & "x"
            numerateur3.Text = -a & "x"
            Denominateur3.Text = a1
            LimiteOk.Text = "+oo"
        End If
        If k = 18 Then
            numerateur2.Text = a & "x²"
            Denominateur2.Text = -a1 & "x"
            numerateur3.Text = a & "x"
            Denominateur3.Text = -a1
            LimiteOk.Text = "+oo"
        End If
        If k = 19 Then
            numerateur2.Text = -a & "x²"
            Denominateur2.Text = -a1 & "x"
            numerateur3.Text = -a & "x"
            Denominateur3.Text = -a1
            LimiteOk.Text = "-oo"
        End If
        If k = 20 Then
            numerateur2.Text = -a & "x"
            Denominateur2.Text = -a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = -a1 & "x"
            LimiteOk.Text = "0"
        End If
        If k = 21 Then
            numerateur2.Text = a & "x"
            Denominateur2.Text = a1 & "x²"
            numerateur3.Text = a
            Denominateur3.Text = a1 & "x"
            LimiteOk.Text = "0"
        End If
        If k = 22 Then
            numerateur2.Text = -a & "x"
            Denominateur2.Text = a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = a1 & "x"
            LimiteOk.Text = "0"
        End If
        If k = 23 Then
            numerateur2.Text = -a & "x"
            Denominateur2.Text = -a1 & "x²"
            numerateur3.Text = -a
            Denominateur3.Text = -a1 & "x"
            LimiteOk.Text = "0"
        End If


        ' The key for grading comes from Tampon1Ok, not from the LimiteOk text set above.
        Reponse2Ok.Text = Tampon1Ok.Text
        ' The non-empty test keeps a blank answer from matching the blank key that
        ' BtnOperation3_Click leaves. The match is an exact string comparison, so "+oo" has to be
        ' typed exactly.
        If Reponse2Ok.Text <> "" AndAlso Reponse2.Text = Reponse2Ok.Text Then
            appreciation2.Text = "√"
            appreciation2.ForeColor = Color.Lime
        Else
            appreciation2.Text = "x"
            appreciation2.ForeColor = Color.Red
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This hint matters because grading compares text exactly, so any other spelling of
        ' infinity is marked wrong.
        MsgBox("Pour écrire +oo ou -oo, il faut utiliser deux o minuscules")
    End Sub

    ''' <summary>
    ''' Clears the previous exercise's terms, answers and mark, then resets the three countdown
    ''' labels to 180 before restarting Timer1. Both masks are shown again so nothing is uncovered
    ''' until the answer button is pressed.
    ''' </summary>
    Private Sub BtnOperation3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation3.Click
        masque3.Visible = True
        Chrono3.Text = "180"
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
        Chrono.Text = "180"
        chronometre.Text = "180"
        masque2.Visible = True
        ' Seeding from the system timer gives each click a different sequence of Rnd values.
        Randomize()
        ' Rnd() lies in [0, 1), so Int(20 * Rnd()) is 0 to 19 and the result is 1 to 20. It is
        ' never zero, so c3 can appear as a divisor. For example, Rnd() = 0.37 gives 7.4, then 7,
        ' then 8. This exercise keeps its own a3, b3, c3, d3 and k3, so exercise 2's a, a1 and k
        ' stay as its answer button needs them.
        a3 = Int(20 * Rnd()) + 1
        b3 = Int(20 * Rnd()) + 1
        c = Int(20 * Rnd()) + 1
        d = Int(20 * Rnd()) + 1
        c3 = Int(20 * Rnd()) + 1
        d3 = Int(20 * Rnd()) + 1
        c1 = Int(20 * Rnd()) + 1
        d1 = Int(20 * Rnd()) + 1
        ' Using 10 instead of 20 limits these four coefficients to the range 1 to 10.
        a2 = Int(10 * Rnd()) + 1
        b2 = Int(10 * Rnd()) + 1
        c2 = Int(10 * Rnd()) + 1
        d2 = Int(10 * Rnd()) + 1

        ' k3 is a whole number from 0 to 4. This lets the later "k3 = n" tests on a Double compare
        ' exactly.
        k3 = Int(5 * Rnd())
        ' Each k3 value writes one numerator and denominator form. For example, k3 = 3 with a3 =
        ' 2, b3 = 5, c3 = 4 and d3 = 7 shows "2x + 5" over "4x - 7".
        If k3 = 0 Then
            Num.Text = a3 & "x + " & b3
            Deno.Text = "x - " & c3
        End If
        If k3 = 1 Then
            Num.Text = a3 & "x + " & b3
            Deno.Text = "x + " & c3
        End If
        If k3 = 2 Then
            Num.Text = -a3 & "x + " & b3
            Deno.Text = "x - " & c3
        End If
        If k3 = 3 Then
            Num.Text = a3 & "x + " & b3
            Deno.Text = c3 & "x - " & d3
        End If
        If k3 = 4 Then
            Num.Text = a3 & "x + " & b3
            ' Negating c3 before joining the strings puts the minus sign on the coefficient. With
            ' c3 = 4 and d3 = 7, this shows "-4x + 7".
            Deno.Text = -c3 & "x + " & d3
        End If
    End Sub

End Class
