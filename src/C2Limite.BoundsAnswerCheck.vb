Imports System.Math

Partial Public Class C2Limite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows 1 and 2 hold the limits at -oo and +oo. Rows 3 and 4 hold the limits just left and just
    ''' right of the root.
    ''' </summary>
    Private Sub BtnRepons3_Click(sender As Object, e As EventArgs) Handles BtnRepons3.Click
        ' Stopping the timer here keeps it from firing while the answer is shown.
        masque3.Visible = False
        Timer1.Stop()

        If k = 0 Then

            ' The & operator formats each Double with the current culture, so the decimal
            ' separator may show as a comma.
            DomaineDefinition.Text = "x - " & a1 & " ≠ 0" & "  --->  x ≠ " & a1 & "       Df = ]-oo ; " & a1 & " [U] " & a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = a1
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "Quand x ---> " & a1 & "   ;   " & Num.Text & " ---> " & (a * a1 + b)
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = a1 : Borne444.Text = a1
            Num1.Text = a & "x" : Deno1.Text = "x" : Lim1.Text = a
            Num2.Text = a & "x" : Deno2.Text = "x" : Lim2.Text = a
            ' Here, and in case 3, the side limits are always -oo on the left and +oo on the
            ' right, whatever the numerator's sign.
            Num3.Text = (a * a1 + b) : Deno3.Text = Deno.Text : Lim3.Text = "-oo"
            Num4.Text = (a * a1 + b) : Deno4.Text = Deno.Text : Lim4.Text = "+oo"
        End If

        If k = 1 Then

            DomaineDefinition.Text = "x + " & a1 & " ≠ 0" & "  --->  x ≠ -" & a1 & "       Df = ]-oo ; " & -a1 & " [U] " & -a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = -a1
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "Quand x ---> " & -a1 & "   ;   " & Num.Text & " ---> " & (-a * a1 + b)
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = -a1 : Borne444.Text = -a1
            Num1.Text = a & "x" : Deno1.Text = "x" : Lim1.Text = a
            Num2.Text = a & "x" : Deno2.Text = "x" : Lim2.Text = a

            ' The numerator's sign at the root decides which side is +oo. With a=1, b=-5, a1=2 it
            ' is -7, and the denominator is negative on the left, so the left limit is +oo and the
            ' right one -oo. A zero value gives "FI", an indeterminate form.
            If (-a * a1 + b) < 0 Then
                Num3.Text = (-a * a1 + b)
                Deno3.Text = Deno.Text
                Num4.Text = (-a * a1 + b)
                Deno4.Text = Deno.Text
                Lim3.Text = "+oo" : Lim4.Text = "-oo"

            End If

            If (-a * a1 + b) > 0 Then
                Num3.Text = (-a * a1 + b)
                Deno3.Text = Deno.Text
                Num4.Text = (-a * a1 + b)
                Deno4.Text = Deno.Text
                Lim3.Text = "-oo" : Lim4.Text = "+oo"
            End If

            If (-a * a1 + b) = 0 Then
                Num3.Text = (-a * a1 + b)
                Deno3.Text = Deno.Text
                Num4.Text = (-a * a1 + b)
                Deno4.Text = Deno.Text
                Lim3.Text = "FI" : Lim4.Text = "FI"
            End If

        End If

        If k = 2 Then
            DomaineDefinition.Text = "x - " & a1 & " ≠ 0" & "  --->  x ≠ " & a1 & "       Df = ]-oo ; " & a1 & " [U] " & a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = a1
            Signe1.Text = "-"
            Signe2.Text = "+"
            ValeurNum.Text = "Quand x ---> " & a1 & "   ;   " & Num.Text & " ---> " & (-a * a1 + b)
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = a1 : Borne444.Text = a1
            Num1.Text = -a & "x" : Deno1.Text = "x" : Lim1.Text = -a
            Num2.Text = -a & "x" : Deno2.Text = "x" : Lim2.Text = -a

            If (-a * a1 + b) < 0 Then
                Num3.Text = (-a * a1 + b)
                Deno3.Text = Deno.Text
                Num4.Text = (-a * a1 + b)
                Deno4.Text = Deno.Text
                Lim3.Text = "+oo" : Lim4.Text = "-oo"

            End If

            If (-a * a1 + b) > 0 Then
                Num3.Text = (-a * a1 + b)
                Deno3.Text = Deno.Text
                Num4.Text = (-a * a1 + b)
                Deno4.Text = Deno.Text
                Lim3.Text = "-oo" : Lim4.Text = "+oo"
            End If

            If (-a * a1 + b) = 0 Then
                Num3.Text = (-a * a1 + b)
                Deno3.Text = Deno.Text
                Num4.Text = (-a * a1 + b)
                Deno4.Text = Deno.Text
                Lim3.Text = "FI" : Lim4.Text = "FI"
            End If
        End If

        If k = 3 Then

            DomaineDefinition.Text = a1 & "x - " & b1 & " ≠ 0" & "  --->  x ≠ " & b1 & "/" & a1 & "       Df = ]-oo ; " & b1 & "/" & a1 & " [U] " & b1 & "/" & a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = b1 & "/" & a1
            Signe1.Text = "-"
            Signe2.Text = "+"
            ' The root is b1 divided by a1. With a=2, b=1, a1=4, b1=2 it prints as 2/4, and the
            ' numerator value as Round(0.5*2+1, 2) = 2.
            ValeurNum.Text = "Quand x ---> " & b1 & "/" & a1 & "   ;   " & Num.Text & " ---> " & Round((b1 / a1) * a + b, 2)
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = b1 & "/" & a1 : Borne444.Text = b1 & "/" & a1
            ' Each limit at infinity is the ratio of the leading coefficients, printed unreduced,
            ' for example "2/4".
            Num1.Text = a & "x" : Deno1.Text = a1 & "x" : Lim1.Text = a & "/" & a1
            Num2.Text = a & "x" : Deno2.Text = a1 & "x" : Lim2.Text = a & "/" & a1
            Num3.Text = Round((b1 / a1) * a + b, 2) : Deno3.Text = Deno.Text : Lim3.Text = "-oo"
            Num4.Text = Round((b1 / a1) * a + b, 2) : Deno4.Text = Deno.Text : Lim4.Text = "+oo"

        End If

        If k = 4 Then
            DomaineDefinition.Text = -a1 & "x + " & b1 & " ≠ 0" & "  --->  x ≠ " & b1 & "/" & a1 & "       Df = ]-oo ; " & b1 & "/" & a1 & " [U] " & b1 & "/" & a1 & " +oo["
            DenoSigne.Text = Deno.Text
            Racine.Text = b1 & "/" & a1
            ' This sign pair is fixed for the case, not computed from a1.
            Signe1.Text = "+"
            Signe2.Text = "-"
            ValeurNum.Text = "Quand x ---> " & b1 & "/" & a1 & "   ;   " & Num.Text & " ---> " & Round((b1 / a1) * a + b, 2)
            Borne111.Text = "-oo" : Borne222.Text = "+oo" : Borne333.Text = b1 & "/" & a1 : Borne444.Text = b1 & "/" & a1
            Num1.Text = a & "x" : Deno1.Text = -a1 & "x" : Lim1.Text = -a & "/" & a1
            Num2.Text = a & "x" : Deno2.Text = -a1 & "x" : Lim2.Text = -a & "/" & a1
            Num3.Text = Round((b1 / a1) * a + b, 2) : Deno3.Text = Deno.Text : Lim3.Text = "+oo"
            Num4.Text = Round((b1 / a1) * a + b, 2) : Deno4.Text = Deno.Text : Lim4.Text = "-oo"
        End If
    End Sub
End Class
