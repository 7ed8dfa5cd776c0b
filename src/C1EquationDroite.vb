''' <summary>
''' Generates a random exercise on the equation of the line through two integer points A and B, and
''' shows the worked answer on request. The load handler and BtnSuivant_Click draw in the same way:
''' they pick a sign pattern k and write the four coordinates into xA, yA, xB and yB as text.
''' BtnReponse_Click later reads those texts and k back, so the controls and the field k are the
''' state the handlers share, and an answer matches only the latest draw. The answer shows the
''' factors x - xA and y - yA, the differences xB - xA and yB - yA, and then the form ax + by + c =
''' 0.
''' </summary>
Public Class C1EquationDroite
    Dim xN, yN, xP, yP, z, Vx, Vy, a, b As Double
    ''' <summary>
    ''' k is kept between clicks, so the parentheses chosen in BtnReponse_Click always follow the
    ''' most recent draw, whichever handler made it.
    ''' </summary>
    Dim k As Integer

    Private Sub C1EquationDroite_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Randomize reseeds Rnd from the system timer, so each opening of the form gives a
        ' different sequence.
        Randomize()
        ' k is a whole number from 0 to 7 and picks the sign pattern of the four coordinates. Each
        ' coordinate is from 0 to 19, or from -19 to 0 when negated. BtnReponse_Click reads k to
        ' decide the parentheses, so the two must match.
        k = Int((7 + 1) * Rnd())
        ' Int truncates Rnd times 20 to a whole number: for example, Rnd = 0.37 gives 7.4, which
        ' becomes 7.
        If k = 0 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = Int((19 - 0 + 1) * Rnd())
            yB.Text = Int((19 - 0 + 1) * Rnd())
        End If
        If k = 1 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = -Int((19 - 0 + 1) * Rnd())
            yB.Text = -Int((19 - 0 + 1) * Rnd())
        End If
        If k = 2 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = -Int((19 - 0 + 1) * Rnd())
            yB.Text = Int((19 - 0 + 1) * Rnd())
        End If
        If k = 3 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = Int((19 - 0 + 1) * Rnd())
            yB.Text = -Int((19 - 0 + 1) * Rnd())
        End If
        If k = 4 Then
            xA.Text = -Int((19 - 0 + 1) * Rnd())
            yA.Text = -Int((19 - 0 + 1) * Rnd())
            xB.Text = Int((19 - 0 + 1) * Rnd())
            yB.Text = Int((19 - 0 + 1) * Rnd())
        End If
        If k = 5 Then
            xA.Text = -Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = -Int((19 - 0 + 1) * Rnd())
            yB.Text = Int((19 - 0 + 1) * Rnd())
        End If
        If k = 6 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = -Int((19 - 0 + 1) * Rnd())
            xB.Text = Int((19 - 0 + 1) * Rnd())
            yB.Text = -Int((19 - 0 + 1) * Rnd())
        End If
        If k = 7 Then
            xA.Text = -Int((19 - 0 + 1) * Rnd())
            yA.Text = -Int((19 - 0 + 1) * Rnd())
            xB.Text = -Int((19 - 0 + 1) * Rnd())
            yB.Text = -Int((19 - 0 + 1) * Rnd())
        End If
    End Sub

    ''' <summary>
    ''' This repeats the draw in C1EquationDroite_Load and also clears the previous answer.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As System.Object, e As System.EventArgs) Handles BtnSuivant.Click
        ' The answer from the previous pair is wiped here, and Masque is made visible again; only
        ' BtnReponse_Click hides it.
        Equation.Text = ""
        BtnReponse.Text = "Réponse"
        Masque.Visible = True
        Randomize()
        k = Int((7 + 1) * Rnd())
        If k = 0 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = Int((19 - 0 + 1) * Rnd())
            yB.Text = Int((19 - 0 + 1) * Rnd())
        End If
        If k = 1 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = -Int((19 - 0 + 1) * Rnd())
            yB.Text = -Int((19 - 0 + 1) * Rnd())
        End If
        If k = 2 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = -Int((19 - 0 + 1) * Rnd())
            yB.Text = Int((19 - 0 + 1) * Rnd())
        End If
        If k = 3 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = Int((19 - 0 + 1) * Rnd())
            yB.Text = -Int((19 - 0 + 1) * Rnd())
        End If
        If k = 4 Then
            xA.Text = -Int((19 - 0 + 1) * Rnd())
            yA.Text = -Int((19 - 0 + 1) * Rnd())
            xB.Text = Int((19 - 0 + 1) * Rnd())
            yB.Text = Int((19 - 0 + 1) * Rnd())
        End If
        If k = 5 Then
            xA.Text = -Int((19 - 0 + 1) * Rnd())
            yA.Text = Int((19 - 0 + 1) * Rnd())
            xB.Text = -Int((19 - 0 + 1) * Rnd())
            yB.Text = Int((19 - 0 + 1) * Rnd())
        End If
        If k = 6 Then
            xA.Text = Int((19 - 0 + 1) * Rnd())
            yA.Text = -Int((19 - 0 + 1) * Rnd())
            xB.Text = Int((19 - 0 + 1) * Rnd())
            yB.Text = -Int((19 - 0 + 1) * Rnd())
        End If
        If k = 7 Then
            xA.Text = -Int((19 - 0 + 1) * Rnd())
            yA.Text = -Int((19 - 0 + 1) * Rnd())
            xB.Text = -Int((19 - 0 + 1) * Rnd())
            yB.Text = -Int((19 - 0 + 1) * Rnd())
        End If
    End Sub

    ''' <summary>
    ''' Builds the answer from the coordinate texts and from k, which must still hold the pattern
    ''' used for those texts.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        Masque.Visible = False
        ' In patterns 0 to 3, xA and yA are drawn non-negative, so the factors need no
        ' parentheses; the signs of B never reach x1 or y1.
        If k = 0 Or k = 1 Or k = 2 Or k = 3 Then
            x1.Text = "x - " + xA.Text
            y1.Text = "y - " + yA.Text
            ' The Text strings are subtracted as numbers through VB's implicit conversion: for
            ' example, xA "3" and xB "-5" give -8.
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If
        If k = 4 Then
            ' A negated xA such as -7 is wrapped, giving "x - (-7)" rather than "x - -7".
            x1.Text = "x - (" + xA.Text + ")"
            y1.Text = "y - (" + yA.Text + ")"
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If
        If k = 5 Then
            x1.Text = "x - (" + xA.Text + ")"
            y1.Text = "y - " + yA.Text
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If
        If k = 6 Then
            x1.Text = "x - " + xA.Text
            y1.Text = "y - (" + yA.Text + ")"
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If
        If k = 7 Then
            x1.Text = "x - (" + xA.Text + ")"
            y1.Text = "y - (" + yA.Text + ")"
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If

        ' The coefficients are a = yB - yA, b = -(xB - xA) and c = -xA*a + (xB - xA)*yA. The four
        ' tests cover every sign pair of b and c exactly once, so exactly one of them writes
        ' Equation. For example, A(1,2) and B(4,8) give a = 6, b = -3 and c = -6 + 6 = 0.
        If (-(xB.Text - xA.Text) >= 0) And (-xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text >= 0) Then
            Equation.Text = "(AB): " & (yB.Text - yA.Text) & "x + " & (-(xB.Text - xA.Text)) & "y + " & (-xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text) & " = 0"
        End If
        ' A negative coefficient carries its own minus sign, so no "+ " is inserted before it; a
        ' is printed first and never gets a "+".
        If (-(xB.Text - xA.Text) < 0) And (-xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text < 0) Then
            Equation.Text = "(AB): " & (yB.Text - yA.Text) & "x " & (-(xB.Text - xA.Text)) & "y " & (-xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text) & " = 0"
        End If

        ' For the example above, this branch gives "(AB): 6x -3y + 0 = 0". When A equals B, every
        ' coefficient is 0 and the text reads "0x + 0y + 0 = 0".
        If (-(xB.Text - xA.Text) < 0) And (-xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text >= 0) Then
            Equation.Text = "(AB): " & (yB.Text - yA.Text) & "x " & (-(xB.Text - xA.Text)) & "y + " & (-xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text) & " = 0"
        End If

        If (-(xB.Text - xA.Text) >= 0) And (-xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text < 0) Then
            Equation.Text = "(AB): " & (yB.Text - yA.Text) & "x + " & (-(xB.Text - xA.Text)) & "y " & (-xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text) & " = 0"
        End If
    End Sub
End Class
