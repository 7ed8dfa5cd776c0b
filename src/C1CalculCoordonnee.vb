''' <summary>
''' Drills finding a vector's components from two points: it draws integer coordinates for A and B,
''' stores the expected differences xB − xA and yB − yA, and checks the user's typed answer against
''' them. A draw runs once at load and again on each BtnSuivant click, and each draw picks a sign
''' pattern k that later decides how A's coordinates are shown in the worked answer.
''' BtnReponse_Click relies on the latest draw, because it reads k and the expected values held in
''' TamponX and TamponY. The answer is judged by exact text match, and the verdict appears as the
''' button's caption and colour.
''' </summary>
Public Class C1CalculCoordonnee
    Dim xN, yN, xP, yP As Double
    Dim z As Double
    Dim Vx, Vy As Double
    Dim a, b As Double
    ''' <summary>
    ''' Sign pattern of the current draw, 0 to 7; it is written by each draw and read by
    ''' BtnReponse_Click, so it must not change between the two.
    ''' </summary>
    Dim k As Integer
    ''' <summary>
    ''' Created once at load and released in Form2_FormClosed.
    ''' </summary>
    Dim g As Graphics

    Private Sub C1CalculCoordonnee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        g = Me.CreateGraphics

        ' Seeds Rnd from the system timer so that each run gives a different exercise.
        Randomize()
        ' Rnd returns a value in [0, 1), so 8 * Rnd truncated gives an integer from 0 to 7
        ' inclusive, one value per sign pattern below.
        k = CInt(Int(8 * (Rnd() + 0)))
        If k = 0 Then
            ' Each coordinate is Int(20 * Rnd), an integer from 0 to 19; a leading minus turns it
            ' into one from −19 to 0.
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            ' The expected components are computed from the texts just written, e.g. xA = 3 and xB
            ' = 12 give TamponX = 9.
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 1 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            ' Here B's coordinates are negated, e.g. xA = 4 and xB = −7 give TamponX = −11.
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 2 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 3 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 4 Then
            ' In patterns 4, 5 and 7 xA is negated, and in 4, 6 and 7 yA is; these are exactly the
            ' cases in which BtnReponse_Click wraps that coordinate in parentheses.
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 5 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 6 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 7 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If
    End Sub

    Private Sub Form2_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Skips the release when the graphics object was never created.
        If g IsNot Nothing Then g.Dispose()
    End Sub

    ''' <summary>
    ''' Repeats the draw done in C1CalculCoordonnee_Load, so the two copies must be kept in step.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Clears the previous answer and restores the button's neutral caption and colour so that
        ' the verdict from the last exercise does not carry over.
        ReponseX.Text = ""
        ReponseY.Text = ""

        BtnReponse.Text = "Réponse"
        BtnReponse.BackColor = Color.Turquoise

        ' Hides the worked answer again; BtnReponse_Click uncovers it.
        Masque.Visible = True

        Randomize()
        ' Same draw as at load; changing the ranges or the sign patterns in only one of the two
        ' places would make the exercises differ depending on how they were reached.
        k = CInt(Int(8 * (Rnd() + 0)))
        If k = 0 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 1 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 2 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 3 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 4 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 5 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 6 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If

        If k = 7 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            TamponX.Text = CDbl(xB.Text) - CDbl(xA.Text)
            TamponY.Text = CDbl(yB.Text) - CDbl(yA.Text)
        End If
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Copies the stored expected components into the labels that show the correct answer, and
        ' these copies are also the values the typed answer is compared with.
        ReponseXOK.Text = TamponX.Text
        ReponseYOK.Text = TamponY.Text

        Masque.Visible = False

        ' In patterns 0 to 3 A's coordinates are never negative, so they are shown without
        ' parentheses.
        If k = 0 Or k = 1 Or k = 2 Or k = 3 Then
            xA1.Text = xA.Text
            yA1.Text = yA.Text
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            ' Plain string comparison: "-11" matches, but "−11" typed with a different minus sign,
            ' " -11" or "-11.0" counts as wrong. Both components must match for "Juste".
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If

        If k = 4 Then
            ' Both of A's coordinates were drawn negated, so they are wrapped, e.g. "(-5)". A
            ' drawn zero is still wrapped as "(0)", because the choice depends on k and not on the
            ' value.
            xA1.Text = "(" & xA.Text & ")"
            yA1.Text = "(" & yA.Text & ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If

        If k = 5 Then
            ' Only xA was drawn negated in this pattern, so yA is shown as it is.
            xA1.Text = "(" & xA.Text & ")"
            yA1.Text = yA.Text
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If

        If k = 6 Then
            xA1.Text = xA.Text
            ' Only yA was drawn negated in this pattern; B's values are never wrapped in any
            ' pattern.
            yA1.Text = "(" & yA.Text & ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If

        If k = 7 Then
            ' As in pattern 4, both of A's coordinates are wrapped. B's coordinates are also
            ' negative here but are shown without parentheses.
            xA1.Text = "(" & xA.Text & ")"
            yA1.Text = "(" & yA.Text & ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
    End Sub
End Class
