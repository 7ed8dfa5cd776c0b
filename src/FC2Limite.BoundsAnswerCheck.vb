Partial Public Class FC2Limite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This fills the worked solution for only one denominator form. The mask is hidden and the
    ''' timer stopped before any branch runs.
    ''' </summary>
    Private Sub BtnRepons3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRepons3.Click
        masque3.Visible = False
        Timer1.Stop()
        ' The denominator is x - c3, so the excluded value is c3. The numerator is evaluated
        ' there: with a3=2, b3=1, c3=3 this gives 2*3+1 = 7.
        If k3 = 0 Then
            ' Doubles joined with & use the current culture's format, so decimals may show a
            ' comma.
            DomaineDefinition.Text = "x - " & c3 & " ≠ 0  --->  x ≠ " & c3 & "       Df = ]-oo ; " & c3 & " [U] " & c3 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = c3
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "When x ---> " & c3 & "   ;   " & Num.Text & " ---> " & a3 * c3 + b3
            ' Boxes 1 and 2 are the limits at -oo and +oo, taken as the ratio of the leading
            ' terms. Boxes 3 and 4 are the limits just left and right of the root.
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = c3
            Borne444.Text = c3
            Num1.Text = a3 & "x"
            Deno1.Text = "x"
            Lim1.Text = a3
            Num2.Text = a3 & "x"
            Deno2.Text = "x"
            Lim2.Text = a3
            Num3.Text = a3 * c3 + b3
            Deno3.Text = Deno.Text
            Lim3.Text = "-oo"
            Num4.Text = a3 * c3 + b3
            Deno4.Text = Deno.Text
            Lim4.Text = "+oo"
        End If

        ' The denominator is x + c3, so the root is -c3 and the numerator there is -a3*c3 + b3.
        If k3 = 1 Then
            DomaineDefinition.Text = "x + " & c3 & " ≠ 0  --->  x ≠ -" & c3 & "       Df = ]-oo ; " & -c3 & " [U] " & -c3 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = -c3
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "When x ---> " & -c3 & "   ;   " & Num.Text & " ---> " & -a3 * c3 + b3
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = -c3
            Borne444.Text = -c3
            Num1.Text = a3 & "x"
            Deno1.Text = "x"
            Lim1.Text = a3
            Num2.Text = a3 & "x"
            Deno2.Text = "x"
            Lim2.Text = a3
            ' Left of the root the denominator is negative and right of it positive. With a3=2,
            ' b3=1, c3=3 the numerator is -5, so the limits are +oo then -oo.
            If -a3 * c3 + b3 < 0 Then
                Num3.Text = -a3 * c3 + b3
                Deno3.Text = Deno.Text
                Num4.Text = -a3 * c3 + b3
                Deno4.Text = Deno.Text
                Lim3.Text = "+oo"
                Lim4.Text = "-oo"
            End If
            If -a3 * c3 + b3 > 0 Then
                Num3.Text = -a3 * c3 + b3
                Deno3.Text = Deno.Text
                Num4.Text = -a3 * c3 + b3
                Deno4.Text = Deno.Text
                Lim3.Text = "-oo"
                Lim4.Text = "+oo"
            End If
            ' A zero numerator gives 0/0, shown as FI. If none of the three comparisons hold, as
            ' with NaN, boxes 3 and 4 keep their previous contents.
            If -a3 * c3 + b3 = 0 Then
                Num3.Text = -a3 * c3 + b3
                Deno3.Text = Deno.Text
                Num4.Text = -a3 * c3 + b3
                Deno4.Text = Deno.Text
                Lim3.Text = "FI"
                Lim4.Text = "FI"
            End If
        End If

        ' The denominator is x - c3, as for k3 = 0, so the root is c3 and the numerator there is
        ' -a3*c3 + b3. The leading term of the numerator is -a3, so the limits at infinity show -a3.
        If k3 = 2 Then
            DomaineDefinition.Text = "x - " & c3 & " ≠ 0  --->  x ≠ " & c3 & "       Df = ]-oo ; " & c3 & " [U] " & c3 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = c3
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "When x ---> " & c3 & "   ;   " & Num.Text & " ---> " & -a3 * c3 + b3
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = c3
            Borne444.Text = c3
            Num1.Text = -a3 & "x"
            Deno1.Text = "x"
            Lim1.Text = -a3
            Num2.Text = -a3 & "x"
            Deno2.Text = "x"
            Lim2.Text = -a3
            If -a3 * c3 + b3 < 0 Then
                Num3.Text = -a3 * c3 + b3
                Deno3.Text = Deno.Text
                Num4.Text = -a3 * c3 + b3
                Deno4.Text = Deno.Text
                Lim3.Text = "+oo"
                Lim4.Text = "-oo"
            End If
            If -a3 * c3 + b3 > 0 Then
                Num3.Text = -a3 * c3 + b3
                Deno3.Text = Deno.Text
                Num4.Text = -a3 * c3 + b3
                Deno4.Text = Deno.Text
                Lim3.Text = "-oo"
                Lim4.Text = "+oo"
            End If
            If -a3 * c3 + b3 = 0 Then
                Num3.Text = -a3 * c3 + b3
                Deno3.Text = Deno.Text
                Num4.Text = -a3 * c3 + b3
                Deno4.Text = Deno.Text
                Lim3.Text = "FI"
                Lim4.Text = "FI"
            End If
        End If

        If k3 = 3 Then
            DomaineDefinition.Text = c3 & "x - " & d3 & " ≠ 0  --->  x ≠ " & d3 & "/" & c3 & "       Df = ]-oo ; " & d3 & "/" & c3 & " [U] " & d3 & "/" & c3 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = d3 & "/" & c3
            Signe1.Text = "-"
            Signe2.Text = "+"
            ' The numerator at d3/c3 is rounded to two decimals: with a3=2, b3=1, c3=3, d3=1 it is
            ' 2/3 + 1 = 1.67.
            ValeurNum.Text = "When x ---> " & d3 & "/" & c3 & "   ;   " & Num.Text & " ---> " & Math.Round(d3 / c3 * a3 + b3, 2)
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = d3 & "/" & c3
            Borne444.Text = d3 & "/" & c3
            Num1.Text = a3 & "x"
            Deno1.Text = c3 & "x"
            Lim1.Text = a3 & "/" & c3
            Num2.Text = a3 & "x"
            Deno2.Text = c3 & "x"
            Lim2.Text = a3 & "/" & c3
            Num3.Text = Math.Round(d3 / c3 * a3 + b3, 2)
            Deno3.Text = Deno.Text
            Lim3.Text = "-oo"
            Num4.Text = Math.Round(d3 / c3 * a3 + b3, 2)
            Deno4.Text = Deno.Text
            Lim4.Text = "+oo"
        End If

        If k3 = 4 Then
            DomaineDefinition.Text = -c3 & "x + " & d3 & " ≠ 0  --->  x ≠ " & d3 & "/" & c3 & "       Df = ]-oo ; " & d3 & "/" & c3 & " [U] " & d3 & "/" & c3 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = d3 & "/" & c3
            ' The leading coefficient is -c3, so the sign row is the reverse of k3 = 3.
            Signe1.Text = "+"
            Signe2.Text = "-"
            ValeurNum.Text = "When x ---> " & d3 & "/" & c3 & "   ;   " & Num.Text & " ---> " & Math.Round(d3 / c3 * a3 + b3, 2)
            Borne111.Text = "-oo"
            Borne222.Text = "+oo"
            Borne333.Text = d3 & "/" & c3
            Borne444.Text = d3 & "/" & c3
            Num1.Text = a3 & "x"
            Deno1.Text = -c3 & "x"
            ' The ratio of leading terms is a3/(-c3), written as -a3/c3.
            Lim1.Text = -a3 & "/" & c3
            Num2.Text = a3 & "x"
            Deno2.Text = -c3 & "x"
            Lim2.Text = -a3 & "/" & c3
            Num3.Text = Math.Round(d3 / c3 * a3 + b3, 2)
            Deno3.Text = Deno.Text
            Lim3.Text = "+oo"
            Num4.Text = Math.Round(d3 / c3 * a3 + b3, 2)
            Deno4.Text = Deno.Text
            Lim4.Text = "-oo"
        End If

    End Sub

End Class
