''' <summary>
''' Builds a random three-unknown linear system, shows it, and on request walks through its solution
''' by elimination. The load handler and Button1 fill the shared coefficient fields a1..d3 and write
''' the three equations. BtnReponse then reads those fields. It removes x from rows 2 and 3, solves
''' the reduced pair for y and z with Cramer's rule, and back-substitutes into row 1 for x. Because
''' the coefficients are set on load, the solve button always has a system to work on.
''' </summary>
Public Class C2Systeme3Equation
    ''' <summary>
    ''' Row i reads ai x + bi y + ci z = di; d is later reused as the determinant of the reduced
    ''' pair.
    ''' </summary>
    Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3 As Double
    Dim x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5 As Double
    Dim m, n, p, m1, n1, p1 As Double
    Dim n2, n3, n4, n5, n6 As String
    Private Sub C2Systeme3Equation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Randomize()
        ' Rnd is in [0,1), so Int(10*Rnd())+1 gives an integer from 1 to 10; for example 0.95
        ' gives 9.5, then 9, then 10.
        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1
        a2 = Int(10 * (Rnd() + 0)) + 1
        b2 = Int(10 * (Rnd() + 0)) + 1
        c2 = Int(10 * (Rnd() + 0)) + 1
        d2 = Int(10 * (Rnd() + 0)) + 1
        a3 = Int(10 * (Rnd() + 0)) + 1
        b3 = Int(10 * (Rnd() + 0)) + 1
        c3 = Int(10 * (Rnd() + 0)) + 1
        d3 = Int(10 * (Rnd() + 0)) + 1
        S1.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
        S2.Text = a2 & "x + " & b2 & "y + " & c2 & "z =  " & d2
        S3.Text = a3 & "x + " & b3 & "y + " & c3 & "z =  " & d3
    End Sub
    '' Gestion du la suite de la solution
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        'élimination de la variable x = a1

        Cofa1s1.Text = a1
        ' Row 1 times -a2 plus row 2 times a1 cancels x; with a1=2 and a2=3 the x terms are -6x
        ' and 6x.
        Cofa2s2.Text = -a2
        ' All coefficients are positive, so the scaled row is written with minus signs and
        ' unsigned products.
        S22.Text = -a1 * a2 & "x - " & b1 * a2 & "y - " & c1 * a2 & "z = " & -a2 * d1
        S33.Text = a1 * a2 & "x + " & b2 * a1 & "y + " & c2 * a1 & "z = " & a1 * d2

        'élimination de la variable x = a1

        Cofa11s1.Text = a1
        ' Same elimination for row 3, scaling by -a3 and a1.
        Cofa2s3.Text = -a3
        S222.Text = -a1 * a3 & "x - " & b1 * a3 & "y - " & c1 * a3 & "z = " & -a3 * d1
        S333.Text = a1 * a3 & "x + " & b3 * a1 & "y + " & c3 * a1 & "z = " & a1 * d3
        ' Selection des cas possible après élimination 
        ' Cas 1 
        If -c1 * a2 + c2 * a1 >= 0 And -c1 * a3 + c3 * a1 >= 0 Then
            S1P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
            S2P.Text = "     " & -b1 * a2 + b2 * a1 & "y" & " + " & -c1 * a2 + c2 * a1 & "z =  " & -a2 * d1 + a1 * d2
            S3P.Text = "     " & -b1 * a3 + b3 * a1 & "y" & " + " & -c1 * a3 + c3 * a1 & "z =  " & -a3 * d1 + a1 * d3
        End If
        ' Cas 2
        If -c1 * a2 + c2 * a1 < 0 And -c1 * a3 + c3 * a1 < 0 Then
            S1P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
            S2P.Text = "     " & -b1 * a2 + b2 * a1 & "y" & " - " & -(-c1 * a2 + c2 * a1) & "z =  " & -a2 * d1 + a1 * d2
            S3P.Text = "     " & -b1 * a3 + b3 * a1 & "y" & " - " & -(-c1 * a3 + c3 * a1) & "z =  " & -a3 * d1 + a1 * d3
        End If
        ' Cas 3
        If -c1 * a2 + c2 * a1 >= 0 And -c1 * a3 + c3 * a1 < 0 Then
            S1P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
            S2P.Text = "     " & -b1 * a2 + b2 * a1 & "y" & " + " & -c1 * a2 + c2 * a1 & "z =  " & -a2 * d1 + a1 * d2
            S3P.Text = "     " & -b1 * a3 + b3 * a1 & "y" & " - " & -(-c1 * a3 + c3 * a1) & "z =  " & -a3 * d1 + a1 * d3
        End If
        ' Cas 4
        If -c1 * a2 + c2 * a1 < 0 And -c1 * a3 + c3 * a1 >= 0 Then
            S1P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
            S2P.Text = "     " & -b1 * a2 + b2 * a1 & "y" & " - " & -(-c1 * a2 + c2 * a1) & "z =  " & -a2 * d1 + a1 * d2
            S3P.Text = "     " & -b1 * a3 + b3 * a1 & "y" & " + " & -c1 * a3 + c3 * a1 & "z =  " & -a3 * d1 + a1 * d3
        End If
        'Dernière élimination
        m = -b1 * a2 + b2 * a1
        n = -c1 * a2 + c2 * a1
        p = -a2 * d1 + a1 * d2
        m1 = -b1 * a3 + b3 * a1
        n1 = -c1 * a3 + c3 * a1
        p1 = -a3 * d1 + a1 * d3
        ' Cramer's rule on the reduced pair m y + n z = p, m1 y + n1 z = p1. With m=2, n=1, p=5,
        ' m1=1, n1=3, p1=10: d=5, dy=5, dz=15, so y=1 and z=3. When d is 0 the Double divisions
        ' give Infinity or NaN rather than an exception, which are not shown.
        d = (m * n1) - (m1 * n)
        dy = (p * n1) - (p1 * n)
        dz = (m * p1) - (m1 * p)
        y = Math.Round(dy / d, 4)
        z = Math.Round(dz / d, 4)
        ' x uses the unrounded quotients dy/d and dz/d, so the four-place rounding of y and z does
        ' not carry into x. a1 is at least 1, so this division is never by zero.
        x = Math.Round((d1 - b1 * (dy / d) - c1 * (dz / d)) / a1, 4)

        ' Mise en place des dernière équations avant substitution 
        S11P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
        ' Selection des cas dernière substution possible 
        ' Cas 1 
        If -c1 * a2 + c2 * a1 >= 0 And -c1 * a3 + c3 * a1 >= 0 Then
            S22P.Text = "     " & -b1 * a2 + b2 * a1 & "y" & " + " & -c1 * a2 + c2 * a1 & "z =  " & -a2 * d1 + a1 * d2
        End If
        ' Cas 2
        If -c1 * a2 + c2 * a1 < 0 And -c1 * a3 + c3 * a1 < 0 Then
            S22P.Text = "     " & -b1 * a2 + b2 * a1 & "y" & " - " & -(-c1 * a2 + c2 * a1) & "z =  " & -a2 * d1 + a1 * d2
        End If
        ' Cas 3
        If -c1 * a2 + c2 * a1 >= 0 And -c1 * a3 + c3 * a1 < 0 Then
            S22P.Text = "     " & -b1 * a2 + b2 * a1 & "y" & " + " & -c1 * a2 + c2 * a1 & "z =  " & -a2 * d1 + a1 * d2
        End If
        ' Cas 4
        If -c1 * a2 + c2 * a1 < 0 And -c1 * a3 + c3 * a1 >= 0 Then
            S22P.Text = "     " & -b1 * a2 + b2 * a1 & "y" & " - " & -(-c1 * a2 + c2 * a1) & "z =  " & -a2 * d1 + a1 * d2
        End If

        ' When d is 0, the z line is left blank and a no-unique-solution message replaces the
        ' Infinity or NaN values.
        S33P.Text = If(d = 0, "", "                  z =  " & z)
        solution.Text = If(d = 0, "Le système n'a pas de solution unique", "S = " & "{" & "(" & x & " ; " & y & " ; " & z & ")" & "}")
    End Sub
    ''' <summary>
    ''' Regenerates the system exactly as on load. The step labels from an earlier solve keep their
    ''' old text until BtnReponse is clicked again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Randomize()
        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1
        a2 = Int(10 * (Rnd() + 0)) + 1
        b2 = Int(10 * (Rnd() + 0)) + 1
        c2 = Int(10 * (Rnd() + 0)) + 1
        d2 = Int(10 * (Rnd() + 0)) + 1
        a3 = Int(10 * (Rnd() + 0)) + 1
        b3 = Int(10 * (Rnd() + 0)) + 1
        c3 = Int(10 * (Rnd() + 0)) + 1
        d3 = Int(10 * (Rnd() + 0)) + 1
        S1.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
        S2.Text = a2 & "x + " & b2 & "y + " & c2 & "z =  " & d2
        S3.Text = a3 & "x + " & b3 & "y + " & c3 & "z =  " & d3
    End Sub
End Class
