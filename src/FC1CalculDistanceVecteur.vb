''' <summary>
''' Sets exercises on computing the squared distance between two points A and B, then checks the
''' learner's typed answer. Load and BtnSuivant_Click each draw a sign pattern k and four integer
''' coordinates, write them to xA, yA, xB and yB, and store (xB-xA)²+(yB-yA)² as text in Tampon.
''' BtnReponse_Click reveals the solution: it copies Tampon to ReponseOk, hides Masque, shows the
''' coordinates again with brackets where k made an A coordinate negative, and colours the button
''' from a text comparison of Reponse with ReponseOk. It relies on k and Tampon from the most recent
''' deal, so the verdict always refers to the exercise on screen.
''' </summary>
Public Class FC1CalculDistanceVecteur
    Dim xN As Double
    Dim yN As Double
    Dim xP As Double
    Dim yP As Double
    Dim z As Double
    Dim Vx As Double
    Dim Vy As Double
    Dim a As Double
    Dim b As Double
    Dim k As Integer
    ''' <summary>
    ''' Created in the Load handler and disposed in the FormClosed handler.
    ''' </summary>
    Dim g As Graphics
    ''' <summary>
    ''' Deals the first exercise with the same branches as BtnSuivant_Click. A change to the ranges or
    ''' sign patterns must be made in both places.
    ''' </summary>
    Private Sub FC1CalculDistanceVecteur_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' CreateGraphics returns a surface bound to this form's handle. It is kept in g so
        ' FormClosed can dispose it.
        g = Me.CreateGraphics()

        ' Seeds Rnd from the system timer, so each opening deals a different first exercise.
        Randomize()
        ' Rnd returns a value in [0, 1), so k is 0 to 7. k picks which coordinates are negated,
        ' and BtnReponse_Click reads the same k to decide which coordinates get brackets.
        k = Int(8 * (Rnd() + 0))
        If k = 0 Then
            ' Int(20 * Rnd) is a whole number from 0 to 19, and a negated one runs from -19 to 0,
            ' so every coordinate lies between -19 and 19.
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            ' Tampon holds the squared distance, with no square root taken. Example: xA = 3, yA =
            ' 2, xB = 7, yB = 5 gives 4*4 + 3*3 = 25, stored as "25". Each difference is at most
            ' 38, so the value never exceeds 2 * 38 * 38 = 2888.
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 1 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            ' Only B is negated here. B comes first in each difference, so BtnReponse_Click shows
            ' no brackets for this pattern.
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 2 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 3 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 4 Then
            ' Both A coordinates are negated. BtnReponse_Click shows them as "(xA)" and "(yA)"
            ' because they are the subtracted terms.
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 5 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 6 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 7 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
    End Sub
    ''' <summary>
    ''' Resets the answer area before dealing: the typed answer is cleared, the button returns to
    ''' its "Answer" caption and colour, and Masque covers the previous solution again.
    ''' </summary>
    Private Sub BtnSuivant_Click(sender As System.Object, e As System.EventArgs) Handles BtnSuivant.Click
        Reponse.Text = ""
        BtnReponse.Text = "Answer"
        BtnReponse.BackColor = Color.Turquoise
        Masque.Visible = True
        Randomize()
        ' Uses the same range, 0 to 7, as Load. BtnReponse_Click reads this value later to choose
        ' the brackets.
        k = Int(8 * (Rnd() + 0))

        ' These branches mirror Load one for one. Only one of them runs, since k holds a single
        ' value.
        If k = 0 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 1 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 2 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 3 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 4 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 5 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 6 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 7 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            ' Example: xA = -3, yA = -2, xB = -7, yB = -5 gives (-7+3)² + (-5+2)² = 16 + 9 = 25.
            Tampon.Text = (CDbl(xB.Text) - (CDbl(xA.Text))) * (CDbl(xB.Text) - (CDbl(xA.Text))) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
    End Sub

    ''' <summary>
    ''' Works on the values from the last deal. Clicking twice shows the same solution and verdict
    ''' again, because nothing here changes k or Tampon.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As System.Object, e As System.EventArgs) Handles BtnReponse.Click
        ' The expected value enters ReponseOk only at this point, so it stays out of that box
        ' until the learner asks for the answer.
        ReponseOk.Text = Tampon.Text
        Masque.Visible = False
        ' In these four patterns both A coordinates are zero or positive, so the coordinates are
        ' shown exactly as dealt.
        If k = 0 Or k = 1 Or k = 2 Or k = 3 Then
            xA1.Text = xA.Text
            yA1.Text = yA.Text
            xB1.Text = xB.Text
            yB1.Text = yB.Text

            ' This is a plain string comparison, so "25 " or "25.0" counts as wrong even when the
            ' number is right. An empty Reponse never matches, because Tampon always holds a
            ' number.
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        If k = 4 Then
            ' A negative A coordinate is subtracted in the formula, so it is bracketed to read as
            ' xB - (-3) rather than xB - -3.
            xA1.Text = "(" & xA.Text & ")"
            yA1.Text = "(" & yA.Text & ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        If k = 5 Then
            xA1.Text = "(" & xA.Text & ")"
            ' k = 5 negates only xA among A's coordinates, so yA stays bare.
            yA1.Text = yA.Text
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        If k = 6 Then
            xA1.Text = xA.Text
            ' k = 6 negates only yA among A's coordinates, so xA stays bare.
            yA1.Text = "(" & yA.Text & ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        If k = 7 Then
            ' k = 7 negates all four coordinates, but only A's get brackets. B stays bare because
            ' it leads each difference.
            xA1.Text = "(" & xA.Text & ")"
            yA1.Text = "(" & yA.Text & ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
    End Sub

    Private Sub FC1CalculDistanceVecteur_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' g stays Nothing if Load never ran, and the check skips Dispose in that case.
        If g IsNot Nothing Then g.Dispose()
    End Sub

End Class
