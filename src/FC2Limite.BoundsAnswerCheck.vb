Partial Public Class FC2Limite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This fills the worked solution for only one denominator form. The mask is hidden and the
    ''' timer stopped before any branch runs.
    ''' </summary>
    Private Sub BtnRepons3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRepons3.Click
        masque3.Visible = False
        Timer1.Stop()
        ' The denominator is x - a1, so the excluded value is a1. The numerator is evaluated
        ' there: with a=2, b=1, a1=3 this gives 2*3+1 = 7.
        If k = 0 Then
            ' Doubles joined with & use the current culture's format, so decimals may show a
            ' comma.
            DomaineDefinition.Text = "x - " & a1 & " ≠ 0  --->  x ≠ " & a1 & "       Df = ]-oo ; " & a1 & " [U] " & a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = a1
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "When x ---> " & a1 & "   ;   " & Num.Text & " ---> " & a * a1 + b
            ' Boxes 1 and 2 are the limits at -oo and +oo, taken as the ratio of the leading
            ' terms. Boxes 3 and 4 are the limits just left and right of the root.
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = a1
            Borne444.Text = a1
            Num1.Text = a & "x"
            Deno1.Text = "x"
            Lim1.Text = a
            Num2.Text = a & "x"
            Deno2.Text = "x"
            Lim2.Text = a
            Num3.Text = a * a1 + b
            Deno3.Text = Deno.Text
            Lim3.Text = "-oo"
            Num4.Text = a * a1 + b
            Deno4.Text = Deno.Text
            Lim4.Text = "+oo"
        End If

        ' The denominator is x + a1, so the root is -a1 and the numerator there is -a*a1 + b.
        If k = 1 Then
            DomaineDefinition.Text = "x + " & a1 & " ≠ 0  --->  x ≠ -" & a1 & "       Df = ]-oo ; " & -a1 & " [U] " & -a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = -a1
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "When x ---> " & -a1 & "   ;   " & Num.Text & " ---> " & -a * a1 + b
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = -a1
            Borne444.Text = -a1
            Num1.Text = a & "x"
            Deno1.Text = "x"
            Lim1.Text = a
            Num2.Text = a & "x"
            Deno2.Text = "x"
            Lim2.Text = a
            ' Left of the root the denominator is negative and right of it positive. With a=2,
            ' b=1, a1=3 the numerator is -5, so the limits are +oo then -oo.
            If -a * a1 + b < 0 Then
                Num3.Text = -a * a1 + b
                Deno3.Text = Deno.Text
                Num4.Text = -a * a1 + b
                Deno4.Text = Deno.Text
                Lim3.Text = "+oo"
                Lim4.Text = "-oo"
            End If
            If -a * a1 + b > 0 Then
                Num3.Text = -a * a1 + b
                Deno3.Text = Deno.Text
                Num4.Text = -a * a1 + b
                Deno4.Text = Deno.Text
                Lim3.Text = "-oo"
                Lim4.Text = "+oo"
            End If
            ' A zero numerator gives 0/0, shown as FI. If none of the three comparisons hold, as
            ' with NaN, boxes 3 and 4 keep their previous contents.
            If -a * a1 + b = 0 Then
                Num3.Text = -a * a1 + b
                Deno3.Text = Deno.Text
                Num4.Text = -a * a1 + b
                Deno4.Text = Deno.Text
                Lim3.Text = "FI"
                Lim4.Text = "FI"
            End If
        End If

        ' The denominator is x - a1, as for k = 0, so the root is a1 and the numerator there is
        ' -a*a1 + b. The leading term of the numerator is -a, so the limits at infinity show -a.
        If k = 2 Then
            DomaineDefinition.Text = "x - " & a1 & " ≠ 0  --->  x ≠ " & a1 & "       Df = ]-oo ; " & a1 & " [U] " & a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = a1
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "When x ---> " & a1 & "   ;   " & Num.Text & " ---> " & -a * a1 + b
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = a1
            Borne444.Text = a1
            Num1.Text = -a & "x"
            Deno1.Text = "x"
            Lim1.Text = -a
            Num2.Text = -a & "x"
            Deno2.Text = "x"
            Lim2.Text = -a
            If -a * a1 + b < 0 Then
                Num3.Text = -a * a1 + b
                Deno3.Text = Deno.Text
                Num4.Text = -a * a1 + b
                Deno4.Text = Deno.Text
                Lim3.Text = "+oo"
                Lim4.Text = "-oo"
            End If
            If -a * a1 + b > 0 Then
                Num3.Text = -a * a1 + b
                Deno3.Text = Deno.Text
                Num4.Text = -a * a1 + b
                Deno4.Text = Deno.Text
                Lim3.Text = "-oo"
                Lim4.Text = "+oo"
            End If
            If -a * a1 + b = 0 Then
                Num3.Text = -a * a1 + b
                Deno3.Text = Deno.Text
                Num4.Text = -a * a1 + b
                Deno4.Text = Deno.Text
                Lim3.Text = "FI"
                Lim4.Text = "FI"
            End If
        End If

        If k = 3 Then
            DomaineDefinition.Text = a1 & "x - " & b1 & " ≠ 0  --->  x ≠ " & b1 & "/" & a1 & "       Df = ]-oo ; " & b1 & "/" & a1 & " [U] " & b1 & "/" & a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = b1 & "/" & a1
            Signe1.Text = "-"
            Signe2.Text = "+"
            ' The numerator at b1/a1 is rounded to two decimals: with a=2, b=1, a1=3, b1=1 it is
            ' 2/3 + 1 = 1.67.
            ValeurNum.Text = "When x ---> " & b1 & "/" & a1 & "   ;   " & Num.Text & " ---> " & Math.Round(b1 / a1 * a + b, 2)
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = b1 & "/" & a1
            Borne444.Text = b1 & "/" & a1
            Num1.Text = a & "x"
            Deno1.Text = a1 & "x"
            Lim1.Text = a & "/" & a1
            Num2.Text = a & "x"
            Deno2.Text = a1 & "x"
            Lim2.Text = a & "/" & a1
            Num3.Text = Math.Round(b1 / a1 * a + b, 2)
            Deno3.Text = Deno.Text
            Lim3.Text = "-oo"
            Num4.Text = Math.Round(b1 / a1 * a + b, 2)
            Deno4.Text = Deno.Text
            Lim4.Text = "+oo"
        End If

        If k = 4 Then
            DomaineDefinition.Text = -a1 & "x + " & b1 & " ≠ 0  --->  x ≠ " & b1 & "/" & a1 & "       Df = ]-oo ; " & b1 & "/" & a1 & " [U] " & b1 & "/" & a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = b1 & "/" & a1
            ' The leading coefficient is -a1, so the sign row is the reverse of k = 3.
            Signe1.Text = "+"
            Signe2.Text = "-"
            ValeurNum.Text = "When x ---> " & b1 & "/" & a1 & "   ;   " & Num.Text & " ---> " & Math.Round(b1 / a1 * a + b, 2)
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = b1 & "/" & a1
            Borne444.Text = b1 & "/" & a1
            Num1.Text = a & "x"
            Deno1.Text = -a1 & "x"
            ' The ratio of leading terms is a/(-a1), written as -a/a1.
            Lim1.Text = -a & "/" & a1
            Num2.Text = a & "x"
            Deno2.Text = -a1 & "x"
            Lim2.Text = -a & "/" & a1
            Num3.Text = Math.Round(b1 / a1 * a + b, 2)
            Deno3.Text = Deno.Text
            Lim3.Text = "+oo"
            Num4.Text = Math.Round(b1 / a1 * a + b, 2)
            Deno4.Text = Deno.Text
            Lim4.Text = "-oo"
        End If

    End Sub

End Class
