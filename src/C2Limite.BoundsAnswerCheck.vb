' Shows the worked answer to a limit exercise on a quotient when the answer button is clicked, by
' filling a set of labels from the shared values k3, a3, b3, c3 and d3 and from the texts of Num
' and Deno. k3 picks one of five denominator forms. Each branch writes the domain, the
' denominator's root and its sign row, and the numerator's value at that root. It then writes four
' limit rows: rows one and two give the limits at -oo and +oo from the ratio of leading terms, and
' rows three and four the left and right limits at the root. Round from System.Math keeps
' fractional numerator values to two decimals.
Imports System.Math

Partial Public Class C2Limite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A k3 outside 0 to 4 matches no branch, so the click only hides masque3 and stops Timer1 and
    ''' leaves every label as it was.
    ''' </summary>
    Private Sub BtnRepons3_Click(sender As Object, e As EventArgs) Handles BtnRepons3.Click
        masque3.Visible = False
        Timer1.Stop()

        ' Denominator x - c3 with root c3, so the numerator value there is a3*c3 + b3; with a3=2,
        ' b3=1, c3=3 that is 7.
        If k3 = 0 Then

            DomaineDefinition.Text = "x - " & c3 & " ≠ 0" & "  --->  x ≠ " & c3 & "       Df = ]-oo ; " & c3 & " [U] " & c3 & " +oo["
            ' DenoSigne copies the denominator text so the sign row is headed by the same
            ' expression.
            DenoSigne.Text = Deno.Text
            Racine.Text = c3
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "Quand x ---> " & c3 & "   ;   " & Num.Text & " ---> " & (a3 * c3 + b3)
            ' The last two bounds both show the root because rows three and four are its left and
            ' right sides.
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = c3 : Borne444.Text = c3
            ' At infinity only leading terms count, so a3x over x reduces to a3 on both sides.
            Num1.Text = a3 & "x" : Deno1.Text = "x" : Lim1.Text = a3
            Num2.Text = a3 & "x" : Deno2.Text = "x" : Lim2.Text = a3
            ' Here the limits at the root are set directly, -oo from the left and +oo from the
            ' right, with no test of the numerator's sign.
            Num3.Text = (a3 * c3 + b3) : Deno3.Text = Deno.Text : Lim3.Text = "-oo"
            Num4.Text = (a3 * c3 + b3) : Deno4.Text = Deno.Text : Lim4.Text = "+oo"
        End If

        ' Denominator x + c3, whose root is -c3, so the numerator is evaluated as -a3*c3 + b3.
        If k3 = 1 Then

            DomaineDefinition.Text = "x + " & c3 & " ≠ 0" & "  --->  x ≠ -" & c3 & "       Df = ]-oo ; " & -c3 & " [U] " & -c3 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = -c3
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "Quand x ---> " & -c3 & "   ;   " & Num.Text & " ---> " & (-a3 * c3 + b3)
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = -c3 : Borne444.Text = -c3
            Num1.Text = a3 & "x" : Deno1.Text = "x" : Lim1.Text = a3
            Num2.Text = a3 & "x" : Deno2.Text = "x" : Lim2.Text = a3

            ' The numerator's sign at the root decides which side is +oo. With a3=1, b3=-5, c3=2 it
            ' is -7, and the denominator is negative on the left, so the left limit is +oo and the
            ' right one -oo. A zero value gives "FI", an indeterminate form.
            If (-a3 * c3 + b3) < 0 Then
                Num3.Text = (-a3 * c3 + b3)
                Deno3.Text = Deno.Text
                Num4.Text = (-a3 * c3 + b3)
                Deno4.Text = Deno.Text
                Lim3.Text = "+oo" : Lim4.Text = "-oo"

            End If

            If (-a3 * c3 + b3) > 0 Then
                Num3.Text = (-a3 * c3 + b3)
                Deno3.Text = Deno.Text
                Num4.Text = (-a3 * c3 + b3)
                Deno4.Text = Deno.Text
                Lim3.Text = "-oo" : Lim4.Text = "+oo"
            End If

            ' Exactly one of the three sign tests matches a number, so rows three and four are
            ' each written once.
            If (-a3 * c3 + b3) = 0 Then
                Num3.Text = (-a3 * c3 + b3)
                Deno3.Text = Deno.Text
                Num4.Text = (-a3 * c3 + b3)
                Deno4.Text = Deno.Text
                Lim3.Text = "FI" : Lim4.Text = "FI"
            End If

        End If

        ' Same denominator as case zero, but the numerator value and leading ratio use -a3; with
        ' a3=1, b3=5, c3=2 the value is 3, positive, giving -oo on the left and +oo on the right.
        If k3 = 2 Then
            DomaineDefinition.Text = "x - " & c3 & " ≠ 0" & "  --->  x ≠ " & c3 & "       Df = ]-oo ; " & c3 & " [U] " & c3 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = c3
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "Quand x ---> " & c3 & "   ;   " & Num.Text & " ---> " & (-a3 * c3 + b3)
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = c3 : Borne444.Text = c3
            Num1.Text = -a3 & "x" : Deno1.Text = "x" : Lim1.Text = -a3
            Num2.Text = -a3 & "x" : Deno2.Text = "x" : Lim2.Text = -a3

            If (-a3 * c3 + b3) < 0 Then
                Num3.Text = (-a3 * c3 + b3)
                Deno3.Text = Deno.Text
                Num4.Text = (-a3 * c3 + b3)
                Deno4.Text = Deno.Text
                Lim3.Text = "+oo" : Lim4.Text = "-oo"

            End If

            If (-a3 * c3 + b3) > 0 Then
                Num3.Text = (-a3 * c3 + b3)
                Deno3.Text = Deno.Text
                Num4.Text = (-a3 * c3 + b3)
                Deno4.Text = Deno.Text
                Lim3.Text = "-oo" : Lim4.Text = "+oo"
            End If

            If (-a3 * c3 + b3) = 0 Then
                Num3.Text = (-a3 * c3 + b3)
                Deno3.Text = Deno.Text
                Num4.Text = (-a3 * c3 + b3)
                Deno4.Text = Deno.Text
                Lim3.Text = "FI" : Lim4.Text = "FI"
            End If
        End If

        ' Denominator c3x - d3 with root d3/c3, which is shown as fraction text while the numeric
        ' value uses real division.
        If k3 = 3 Then

            DomaineDefinition.Text = c3 & "x - " & d3 & " ≠ 0" & "  --->  x ≠ " & d3 & "/" & c3 & "       Df = ]-oo ; " & d3 & "/" & c3 & " [U] " & d3 & "/" & c3 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = d3 & "/" & c3
            Signe1.Text = "-"
            Signe2.Text = "+"
            ' The root is d3 divided by c3. With a3=2, b3=1, c3=4, d3=2 it prints as 2/4, and the
            ' numerator value as Round(0.5*2+1, 2) = 2.
            ValeurNum.Text = "Quand x ---> " & d3 & "/" & c3 & "   ;   " & Num.Text & " ---> " & Round((d3 / c3) * a3 + b3, 2)
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = d3 & "/" & c3 : Borne444.Text = d3 & "/" & c3
            ' The leading ratio a3x over c3x is shown unreduced as a3/c3, for example 2/4.
            Num1.Text = a3 & "x" : Deno1.Text = c3 & "x" : Lim1.Text = a3 & "/" & c3
            Num2.Text = a3 & "x" : Deno2.Text = c3 & "x" : Lim2.Text = a3 & "/" & c3
            ' The left and right limits at the root are fixed to -oo and +oo in this case.
            Num3.Text = Round((d3 / c3) * a3 + b3, 2) : Deno3.Text = Deno.Text : Lim3.Text = "-oo"
            Num4.Text = Round((d3 / c3) * a3 + b3, 2) : Deno4.Text = Deno.Text : Lim4.Text = "+oo"

        End If

        ' Denominator -c3x + d3 has the same root d3/c3 as case three, but its negated leading
        ' coefficient reverses the sign row and the limits.
        If k3 = 4 Then
            DomaineDefinition.Text = -c3 & "x + " & d3 & " ≠ 0" & "  --->  x ≠ " & d3 & "/" & c3 & "       Df = ]-oo ; " & d3 & "/" & c3 & " [U] " & d3 & "/" & c3 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = d3 & "/" & c3
            ' This sign pair is fixed for the case, not computed from c3.
            Signe1.Text = "+"
            Signe2.Text = "-"
            ValeurNum.Text = "Quand x ---> " & d3 & "/" & c3 & "   ;   " & Num.Text & " ---> " & Round((d3 / c3) * a3 + b3, 2)
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = d3 & "/" & c3 : Borne444.Text = d3 & "/" & c3
            ' The leading ratio becomes -a3 over c3 because the denominator's leading coefficient
            ' is -c3.
            Num1.Text = a3 & "x" : Deno1.Text = -c3 & "x" : Lim1.Text = -a3 & "/" & c3
            Num2.Text = a3 & "x" : Deno2.Text = -c3 & "x" : Lim2.Text = -a3 & "/" & c3
            ' The left and right limits at the root are +oo and -oo, the reverse of case three.
            Num3.Text = Round((d3 / c3) * a3 + b3, 2) : Deno3.Text = Deno.Text : Lim3.Text = "+oo"
            Num4.Text = Round((d3 / c3) * a3 + b3, 2) : Deno4.Text = Deno.Text : Lim4.Text = "-oo"
        End If
    End Sub
End Class
