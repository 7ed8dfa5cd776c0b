''' <summary>
''' Sets up an exercise on the line through two random integer points A and B, and on request shows
''' the line's parametric parts and its Cartesian equation. Loading the form and the next button
''' each draw a sign pattern k and the four coordinates. The pattern is kept in a field so the
''' answer handler can format the terms to match. The answer handler hides the mask and writes x -
''' xA and y - yA, with brackets where a coordinate can be negative. It also writes the components
''' of vector AB and the equation ax + by + c = 0.
''' </summary>
Public Class FC1EquationDroite

    'Declaration des variables
    Dim xN, yN, xP, yP, z, Vx, Vy, a, b As Double
    ''' <summary>
    ''' Holds the sign pattern (0 to 7) of the current exercise. It is written on load and on each
    ''' next click, and read by the answer handler, so an answer always refers to the last pattern
    ''' drawn.
    ''' </summary>
    Dim k As Integer

    Private Sub FC1EquationDroite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Generation du premier exercice
        Randomize()
        ' Rnd returns a value in [0,1), so Int(8 * Rnd) gives 0 to 7 with equal chance. Each
        ' coordinate below is Int(20 * Rnd), from 0 to 19, negated in some cases to give -19 to 0.
        k = Int(8 * (Rnd() + 0))

        ' The eight cases fix which coordinates are non-positive. For example, k = 1 keeps A
        ' non-negative and makes both coordinates of B non-positive.
        If (k = 0) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
        End If

        If (k = 1) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
        End If

        If (k = 2) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
        End If

        If (k = 3) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
        End If

        If (k = 4) Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
        End If

        If (k = 5) Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
        End If

        If (k = 6) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
        End If

        If (k = 7) Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
        End If

    End Sub

    ''' <summary>
    ''' Repeats the generation done on load, so any change to the ranges or patterns must be made in
    ''' both handlers.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click

        'Effacement de la réponse précédente
        Equation.Text = ""
        ' Clears the previous equation and covers the answer again before the new points appear.
        BtnReponse.Text = "Answer"
        Masque.Visible = True

        'Generation du nouvel exercice
        Randomize()
        k = Int(8 * (Rnd() + 0))

        If (k = 0) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
        End If

        If (k = 1) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
        End If

        If (k = 2) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
        End If

        If (k = 3) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
        End If

        If (k = 4) Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
        End If

        If (k = 5) Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
        End If

        If (k = 6) Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
        End If

        If (k = 7) Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        'Afficher la réponse
        Masque.Visible = False

        ' In cases 0 to 3 both coordinates of A are non-negative, so they need no brackets. Later
        ' cases bracket each coordinate of A that is non-positive.
        If k = 0 Or k = 1 Or k = 2 Or k = 3 Then
            x1.Text = "x - " & xA.Text
            y1.Text = "y - " & yA.Text
            ' Subtracting one text from another converts both to numbers, which gives the
            ' components of vector AB. For example, A(2,3) and B(5,7) give 3 and 4.
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If

        If (k = 4) Then
            x1.Text = "x - (" & xA.Text & ")"
            y1.Text = "y - (" & yA.Text & ")"
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If

        If (k = 5) Then
            x1.Text = "x - (" & xA.Text & ")"
            y1.Text = "y - " & yA.Text
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If

        If (k = 6) Then
            x1.Text = "x - " & xA.Text
            y1.Text = "y - (" & yA.Text & ")"
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If

        If (k = 7) Then
            x1.Text = "x - (" & xA.Text & ")"
            y1.Text = "y - (" & yA.Text & ")"
            x2.Text = xB.Text - xA.Text
            y2.Text = yB.Text - yA.Text
        End If


        ' The coefficients are a = yB - yA, b = -(xB - xA) and c = -xA*a + (xB - xA)*yA.
        ' Substituting A or B makes the left side zero. Concatenation binds more loosely than
        ' arithmetic, so each value is computed before it is joined. This branch covers b and c
        ' both non-negative, so each gets "+ ".
        If -(xB.Text - xA.Text) >= 0 And (-xA.Text * (yB.Text - yA.Text)) + ((xB.Text - xA.Text) * yA.Text) >= 0 Then
            Equation.Text = "(AB): " & yB.Text - yA.Text & "x + " & -(xB.Text - xA.Text) & "y + " & -xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text & " = 0"
        End If

        ' When b and c are both negative, their own minus signs serve as the operators, so no "+"
        ' is written.
        If -(xB.Text - xA.Text) < 0 And (-xA.Text * (yB.Text - yA.Text)) + ((xB.Text - xA.Text) * yA.Text) < 0 Then
            Equation.Text = "(AB): " & yB.Text - yA.Text & "x " & -(xB.Text - xA.Text) & "y " & -xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text & " = 0"
        End If

        ' For A(2,3) and B(5,7): a = 4, b = -3 and c = -8 + 9 = 1. This branch then writes "(AB):
        ' 4x -3y + 1 = 0".
        If -(xB.Text - xA.Text) < 0 And (-xA.Text * (yB.Text - yA.Text)) + ((xB.Text - xA.Text) * yA.Text) >= 0 Then
            Equation.Text = "(AB): " & yB.Text - yA.Text & "x " & -(xB.Text - xA.Text) & "y + " & -xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text & " = 0"
        End If

        ' The four conditions never overlap, so exactly one branch sets the equation text.
        If -(xB.Text - xA.Text) >= 0 And (-xA.Text * (yB.Text - yA.Text)) + ((xB.Text - xA.Text) * yA.Text) < 0 Then
            Equation.Text = "(AB): " & yB.Text - yA.Text & "x + " & -(xB.Text - xA.Text) & "y " & -xA.Text * (yB.Text - yA.Text) + (xB.Text - xA.Text) * yA.Text & " = 0"
        End If

    End Sub

End Class
