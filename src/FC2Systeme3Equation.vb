''' <summary>
''' Builds a random three-unknown linear system and shows it, then on request solves it step by step
''' by elimination. The load handler and Button1 fill the shared coefficient fields and print the
''' three equations. BtnReponse reads those fields and removes x from equations 2 and 3, showing the
''' scaled equations and the reduced pair in y and z. It then solves that pair by Cramer's rule and
''' finds x by substituting back into equation 1.
''' </summary>
Public Class FC2Systeme3Equation
	''' <summary>
	''' Coefficients of the current system (a, b, c on x, y, z and d on the right), kept between
	''' clicks so BtnReponse solves the system on screen.
	''' </summary>
	Dim a, b, c, d, a1, b1, c1, d1, a2, b2, c2, d2, a3, b3, c3, d3, x, y, z, dx, dy, dz, k, k1, k2, k3, k4, k5 As Double
	''' <summary>
	''' Reduced equations after x is removed: m·y + n·z = p and m1·y + n1·z = p1.
	''' </summary>
	Dim m, n, p, m1, n1, p1 As Double
    Dim n2, n3, n4, n5, n6 As String

    Private Sub FC2Systeme3Equation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Randomize()
        'Relation 1
        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1
        'Relation 2
        a2 = Int(10 * (Rnd() + 0)) + 1
        b2 = Int(10 * (Rnd() + 0)) + 1
        c2 = Int(10 * (Rnd() + 0)) + 1
        d2 = Int(10 * (Rnd() + 0)) + 1
        'Relation 3
        a3 = Int(10 * (Rnd() + 0)) + 1
        b3 = Int(10 * (Rnd() + 0)) + 1
        c3 = Int(10 * (Rnd() + 0)) + 1
        d3 = Int(10 * (Rnd() + 0)) + 1
        S1.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
        S2.Text = a2 & "x + " & b2 & "y + " & c2 & "z =  " & d2
        S3.Text = a3 & "x + " & b3 & "y + " & c3 & "z =  " & d3

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        Cofa1s1.Text = a1
        Cofa2s2.Text = -a2
        S22.Text = -a1 * a2 & "x - " & b1 * a2 & "y - " & c1 * a2 & "z = " & -a2 * d1
        S33.Text = a1 * a2 & "x + " & b2 * a1 & "y + " & c2 * a1 & "z = " & a1 * d2
        Cofa11s1.Text = a1
        Cofa2s3.Text = -a3
        S222.Text = -a1 * a3 & "x - " & b1 * a3 & "y - " & c1 * a3 & "z = " & -a3 * d1
        S333.Text = a1 * a3 & "x + " & b3 * a1 & "y + " & c3 * a1 & "z = " & a1 * d3

        ' The four sign branches print a negative z coefficient as "- 5z" rather than "+ -5z". If
        ' either coefficient is exactly 0, it is printed as "+ 0z".
        If (-c1 * a2 + c2 * a1) >= 0 And (-c1 * a3 + c3 * a1) >= 0 Then
            S1P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
            S2P.Text = "     " & -b1 * a2 + b2 * a1 & "y + " & -c1 * a2 + c2 * a1 & "z =  " & -a2 * d1 + a1 * d2
            S3P.Text = "     " & -b1 * a3 + b3 * a1 & "y + " & -c1 * a3 + c3 * a1 & "z =  " & -a3 * d1 + a1 * d3
        End If

        If (-c1 * a2 + c2 * a1) < 0 And (-c1 * a3 + c3 * a1) < 0 Then
            S1P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
            S2P.Text = "     " & -b1 * a2 + b2 * a1 & "y - " & -(-c1 * a2 + c2 * a1) & "z =  " & -a2 * d1 + a1 * d2
            S3P.Text = "     " & -b1 * a3 + b3 * a1 & "y - " & -(-c1 * a3 + c3 * a1) & "z =  " & -a3 * d1 + a1 * d3
        End If

        If (-c1 * a2 + c2 * a1) >= 0 And (-c1 * a3 + c3 * a1) < 0 Then
            S1P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
            S2P.Text = "     " & -b1 * a2 + b2 * a1 & "y + " & -c1 * a2 + c2 * a1 & "z =  " & -a2 * d1 + a1 * d2
            S3P.Text = "     " & -b1 * a3 + b3 * a1 & "y - " & -(-c1 * a3 + c3 * a1) & "z =  " & -a3 * d1 + a1 * d3

        End If

        If (-c1 * a2 + c2 * a1) < 0 And (-c1 * a3 + c3 * a1) >= 0 Then
            S1P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
            S2P.Text = "     " & -b1 * a2 + b2 * a1 & "y - " & -(-c1 * a2 + c2 * a1) & "z =  " & -a2 * d1 + a1 * d2
            S3P.Text = "     " & -b1 * a3 + b3 * a1 & "y + " & -c1 * a3 + c3 * a1 & "z =  " & -a3 * d1 + a1 * d3

        End If

        m = -b1 * a2 + b2 * a1
        n = -c1 * a2 + c2 * a1
        p = -a2 * d1 + a1 * d2
        m1 = -b1 * a3 + b3 * a1
        n1 = -c1 * a3 + c3 * a1
        p1 = -a3 * d1 + a1 * d3

        ' Cramer's rule on the reduced pair. Example: x+y+z=6, 2x+3y+z=11, x+2y+3z=14 give m=1,
        ' n=-1, p=-1, m1=1, n1=2, p1=8, so d=3, dy=6, dz=9, hence y=2, z=3 and x=(6-2-3)/1=1.
        d = m * n1 - m1 * n
        dy = p * n1 - p1 * n
        dz = m * p1 - m1 * p

        y = Math.Round(dy / d, 4)
        z = Math.Round(dz / d, 4)
        ' Back-substitution uses the unrounded quotients, so rounding y and z does not shift x.
        x = Math.Round((d1 - b1 * (dy / d) - c1 * (dz / d)) / a1, 4)

        S11P.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
        ' S22P depends only on the sign of n; the test on n1 only picks among branches that print
        ' the same text.
        If (-c1 * a2 + c2 * a1) >= 0 And (-c1 * a3 + c3 * a1) >= 0 Then
            S22P.Text = "     " & -b1 * a2 + b2 * a1 & "y + " & -c1 * a2 + c2 * a1 & "z =  " & -a2 * d1 + a1 * d2
        End If
        If (-c1 * a2 + c2 * a1) < 0 And (-c1 * a3 + c3 * a1) < 0 Then
            S22P.Text = "     " & -b1 * a2 + b2 * a1 & "y - " & -(-c1 * a2 + c2 * a1) & "z =  " & -a2 * d1 + a1 * d2
        End If
        If (-c1 * a2 + c2 * a1) >= 0 And (-c1 * a3 + c3 * a1) < 0 Then
            S22P.Text = "     " & -b1 * a2 + b2 * a1 & "y + " & -c1 * a2 + c2 * a1 & "z =  " & -a2 * d1 + a1 * d2
        End If
        If (-c1 * a2 + c2 * a1) < 0 And (-c1 * a3 + c3 * a1) >= 0 Then
            S22P.Text = "     " & -b1 * a2 + b2 * a1 & "y - " & -(-c1 * a2 + c2 * a1) & "z =  " & -a2 * d1 + a1 * d2
        End If

        S33P.Text = If(d = 0, "", "                  z =  " & z)

        solution.Text = If(d = 0, "The system has no unique solution", "S = {(" & x & " ; " & y & " ; " & z & ")}")


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Repeats the load handler's generation, so earlier solution labels stay visible until
        ' BtnReponse is clicked again.
        Randomize()
        'Relation 1
        a1 = Int(10 * (Rnd() + 0)) + 1
        b1 = Int(10 * (Rnd() + 0)) + 1
        c1 = Int(10 * (Rnd() + 0)) + 1
        d1 = Int(10 * (Rnd() + 0)) + 1
        'Relation 2
        a2 = Int(10 * (Rnd() + 0)) + 1
        b2 = Int(10 * (Rnd() + 0)) + 1
        c2 = Int(10 * (Rnd() + 0)) + 1
        d2 = Int(10 * (Rnd() + 0)) + 1
        'Relation 3
        a3 = Int(10 * (Rnd() + 0)) + 1
        b3 = Int(10 * (Rnd() + 0)) + 1
        c3 = Int(10 * (Rnd() + 0)) + 1
        d3 = Int(10 * (Rnd() + 0)) + 1
        S1.Text = a1 & "x + " & b1 & "y + " & c1 & "z =  " & d1
        S2.Text = a2 & "x + " & b2 & "y + " & c2 & "z =  " & d2
        S3.Text = a3 & "x + " & b3 & "y + " & c3 & "z =  " & d3

    End Sub

End Class
