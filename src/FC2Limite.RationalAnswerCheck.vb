' Grades the second limit exercise and deals out a new rational function for the third. The
' exercise 2 answer button reads the case index k and the coefficients a and a1. It shows the
' leading-term quotient, its simplified form and the limit, then marks the typed reply. The
' exercise 3 button clears every exercise 2 field, resets the timers and masks, and draws new
' coefficients, so any exercise 2 result on screen is wiped. Timer1 is shared between the two: the
' answer button stops it and the exercise 3 button restarts it.
Partial Public Class FC2Limite
    Inherits System.Windows.Forms.Form

    Private Sub BtnReponse2_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse2.Click

        ' Stopping Timer1 first freezes the countdown once an answer is asked for. masque2 is
        ' hidden here and shown again by BtnOperation3_Click, so it is visible only while an
        ' exercise is open.
        Timer1.Stop()
        masque2.Visible = False

        ' Each k from 0 to 23 picks one fixed pattern. numerateur2 and Denominateur2 hold the
        ' leading terms, numerateur3 and Denominateur3 hold the quotient after one power of x
        ' cancels, and LimiteOk holds the limit. A k outside that range matches no branch and
        ' leaves the previous texts in place. Example: k = 1 with a = 3 and a1 = 4 shows -3x²,
        ' 4x², -3, 4 and the limit -3/4.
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

        ' For k 4 to 7 the numerator has the higher degree, so the limit is infinite. Its sign
        ' follows the product of the two displayed signs: a over a1 gives +oo, and one minus sign
        ' gives -oo.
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


        ' For k 8 to 11, and again for 20 to 23, the denominator has the higher degree, so every
        ' limit is 0 whatever the signs.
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


        ' k 12 to 15 repeat k 0 to 3 exactly, including the limit text.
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

        ' The fields match k = 4, but the limit is -oo. Each infinite limit from here to k = 19 is
        ' the opposite of its counterpart twelve places earlier.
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


        ' The grade compares against Tampon1Ok, copied into Reponse2Ok, not against LimiteOk. The
        ' match is an exact string comparison, so "-3/4" and "-3 / 4" differ.
        Reponse2Ok.Text = Tampon1Ok.Text

        ' An empty expected answer always marks the reply wrong, even when Reponse2 is also empty.
        If Reponse2Ok.Text <> "" AndAlso Reponse2.Text = Reponse2Ok.Text Then
            appreciation2.Text = "√"
            appreciation2.ForeColor = Drawing.Color.Lime
        Else
            appreciation2.Text = "x"
            appreciation2.ForeColor = Drawing.Color.Red
        End If

    End Sub

    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The infinite answers are expected as "+oo" and "-oo", the same strings LimiteOk shows.
        MsgBox("To write +oo or - oo, it is necessary to use two o")
    End Sub


    ''' <summary>
    ''' Starts exercise 3. It clears all exercise 2 fields, sets the three countdown labels to
    ''' "180", restarts Timer1 and shows both masks. It then draws new coefficients and writes one
    ''' of five numerator and denominator pairs into Num and Deno.
    ''' </summary>
    Private Sub BtnOperation3_Click(sender As System.Object, e As System.EventArgs) Handles BtnOperation3.Click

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

        ' Randomize reseeds Rnd from the system timer, so each click gives a different sequence.
        Randomize()

        ' Rnd returns a value in [0, 1), so Int(20 * Rnd()) + 1 is a whole number from 1 to 20 and
        ' is never zero. For example, Rnd = 0.999 gives Int(19.98) + 1 = 20. This exercise keeps
        ' its own a3, b3, c3, d3 and k3, so exercise 2's a, a1 and k stay as its answer button
        ' needs them.
        a3 = Int(20 * (Rnd() + 0)) + 1
        b3 = Int(20 * (Rnd() + 0)) + 1
        c = Int(20 * (Rnd() + 0)) + 1
        d = Int(20 * (Rnd() + 0)) + 1

        c3 = Int(20 * (Rnd() + 0)) + 1
        d3 = Int(20 * (Rnd() + 0)) + 1
        c1 = Int(20 * (Rnd() + 0)) + 1
        d1 = Int(20 * (Rnd() + 0)) + 1


        ' These draws scale by 10 instead of 20, so they range from 1 to 10; Rnd = 0.999 gives
        ' Int(9.99) + 1 = 10.
        a2 = Int(10 * (Rnd() + 0)) + 1
        b2 = Int(10 * (Rnd() + 0)) + 1
        c2 = Int(10 * (Rnd() + 0)) + 1
        d2 = Int(10 * (Rnd() + 0)) + 1


        ' There is no + 1 here, so k3 runs from 0 to 4, one value per branch below; Rnd = 0.85
        ' gives Int(4.25) = 4.
        k3 = Int(5 * (Rnd() + 0))

        If k3 = 0 Then
            ' b3 is at least 1, so "+ " followed by b3 always reads as a positive constant.
            Num.Text = a3 & "x + " & b3
            ' c3 is at least 1, so the denominator "x - c3" is zero at x = c3. For example, c3 = 7
            ' gives "x - 7".
            Deno.Text = "x - " & c3

        End If

        If k3 = 1 Then
            Num.Text = a3 & "x + " & b3
            ' x + c3 vanishes at x = -c3, which is always below zero because c3 is at least 1.
            Deno.Text = "x + " & c3
        End If

        If k3 = 2 Then
            ' a3 is negated before concatenation, so a3 = 5 and b3 = 3 give "-5x + 3".
            Num.Text = -a3 & "x + " & b3
            Deno.Text = "x - " & c3
        End If

        If k3 = 3 Then
            ' c3x - d3 vanishes at x = d3/c3; for example, c3 = 4 and d3 = 6 give 1.5.
            Num.Text = a3 & "x + " & b3
            Deno.Text = c3 & "x - " & d3
        End If

        If k3 = 4 Then
            Num.Text = a3 & "x + " & b3
            ' -c3x + d3 vanishes at the same point d3/c3 as in k3 = 3, but the sign of its x term
            ' is reversed.
            Deno.Text = -c3 & "x + " & d3
        End If


    End Sub

End Class
