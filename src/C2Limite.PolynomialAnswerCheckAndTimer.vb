' Checks a typed answer to a limit exercise and runs its countdown. The answer button stops
' Timer1, copies the expected answer out of TamponOk and hides masque1. It then writes a worked
' evaluation of f, chosen by the case index k, and marks the typed answer right or wrong. Each
' timer tick lowers three counters; when one reaches zero, it shows a failure mark and reveals the
' expected values from the buffer labels.
Partial Public Class C2Limite
    Inherits System.Windows.Forms.Form

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse1.Click
        ' Stopping the timer first freezes the countdown, so the tick handler cannot also end the
        ' round after an answer is given.
        Timer1.Stop()
        reponseOk.Text = TamponOk.Text

        masque1.Visible = False


        ' k selects one of 22 display shapes, and cases 0 to 3 evaluate the polynomial at p: with
        ' a = 2, b = 3, c = 1 and p = 4, case 1 shows 2 x 16 + 3 x 4 + 1 = 45.
        If k = 0 Then
            Limite2.Text = "f(x) = " & a & " x " & p & " = " & a * p
        End If

        If k = 1 Then
            Limite2.Text = "f(x) = " & a & " x " & p * p & " + " & b & " x " & p & " + " & c & " = " & a * p * p + b * p + c
        End If

        If k = 2 Then
            Limite2.Text = "f(x) = " & a & " x " & p * p & " - " & b & " x " & p & " = " & a * p * p - b * p
        End If

        If k = 3 Then
            Limite2.Text = "f(x) = " & -a & " x " & p * p & " + " & b & " x " & p & " = " & -a * p * p + b * p
        End If


        ' Cases 4 to 21 compute no value and only show the dominant term with the sign of its
        ' infinite limit.
        If k = 4 Then
            Limite2.Text = "f(x) = " & a & " x  = +oo"
        End If

        If k = 5 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 6 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 7 Then
            Limite2.Text = "f(x) = " & -a & "x²  = -oo"
        End If

        If k = 8 Then
            Limite2.Text = "f(x) = " & -a & "x  = -oo"
        End If

        If k = 9 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 10 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 11 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 12 Then
            Limite2.Text = "f(x) = " & -a & "x²  = -oo"
        End If

        If k = 13 Then
            Limite2.Text = "f(x) = " & a & " x  = -oo"
        End If

        If k = 14 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 15 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 16 Then
            Limite2.Text = "f(x) = " & -a & "x²  = -oo"
        End If

        If k = 17 Then
            Limite2.Text = "f(x) = " & -a & "x  = +oo"
        End If

        If k = 18 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 19 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 20 Then
            Limite2.Text = "f(x) = " & a & "x²  = +oo"
        End If

        If k = 21 Then
            Limite2.Text = "f(x) = " & -a & "x²  = -oo"
        End If

        ' This is an exact string match, so any difference in spacing or formatting counts as
        ' wrong.
        If reponse.Text = reponseOk.Text Then
            appreciation.Text = "√"
            appreciation.ForeColor = System.Drawing.Color.Lime
        Else
            appreciation.Text = "x"
            appreciation.ForeColor = System.Drawing.Color.Red
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each label's text is implicitly converted to a number, decremented and written back, so
        ' every counter must hold a numeric string or the conversion throws.
        Chrono.Text -= 1
        chronometre.Text -= 1
        Chrono3.Text -= 1


        ' Reaching zero on any one counter ends the round, and stopping the timer here keeps the
        ' counters from going below zero.
        If Chrono.Text = 0 Or chronometre.Text = 0 Or Chrono3.Text = 0 Then
            appreciation2.Text = "x"
            appreciation2.ForeColor = System.Drawing.Color.Red
            Timer1.Stop()
            reponseOk.Text = TamponOk.Text
            numerateur3.Text = Tampon1Ok.Text
            Denominateur3.Text = Tampon2Ok.Text

        End If
    End Sub
End Class
