''' <summary>
''' Generates a random exercise with two points A and B that have integer coordinates, then checks
''' the user's answer for the vector components xB - xA and yB - yA. Load and the next button share
''' the same generation steps. A random case number k from 0 to 7 sets the signs of the four
''' coordinates, each with a magnitude from 0 to 19, and the expected differences are stored as text
''' in TamponX and TamponY. The answer button later reads k and those stored texts, so it must
''' follow a generation. It copies the coordinates into the xA1..yB1 labels, puts parentheses around
''' A coordinates generated with a minus sign, shows the expected values, and marks the button Good
''' or Not.
''' </summary>
Public Class FC1CalculCoordonnee

    Dim xN, yN As Double
    Dim xP, yP As Double
    Dim z As Double
    Dim Vx, Vy As Double
    Dim a, b As Double
    ''' <summary>
    ''' The sign case chosen by the last generation, from 0 to 7. BtnReponse_Click relies on it
    ''' still matching the coordinates on screen, so only the generation code should change it.
    ''' </summary>
    Dim k As Integer
    ''' <summary>
    ''' A Graphics for the form's surface, created in Load and released only in FormClosed.
    ''' </summary>
    Dim g As Graphics

    Private Sub FC1CalculCoordonnee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        g = Me.CreateGraphics()
        ' Randomize seeds Rnd from the system timer, and Rnd returns a value in [0, 1). So Int(8 *
        ' Rnd()) is 0 to 7, and exactly one of the eight If blocks below runs; adding 0 leaves the
        ' value unchanged.
        Randomize()
        k = Int(8 * (Rnd() + 0))
        ' Case 0 keeps all four coordinates in 0 to 19, and the other cases negate chosen ones. A
        ' keeps both signs in cases 0 to 3, xA is negated in cases 4, 5 and 7, and yA in cases 4,
        ' 6 and 7, while B's signs vary separately.
        If k = 0 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            ' The numbers are written to the text boxes first and parsed back with CDbl, so the
            ' stored answer is computed from exactly what is displayed. For example, xA = 12 and
            ' xB = 5 give TamponX = 5 - 12 = -7.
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
            ' Example for case 4: xA = -3, yA = -7, xB = 5 and yB = 2 give TamponX = 5 - (-3) = 8
            ' and TamponY = 2 - (-7) = 9.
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
        ' g is Nothing only if Load never ran, and the check keeps Dispose from being called on
        ' Nothing in that case.
        If g IsNot Nothing Then g.Dispose()
    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        ' Clears the previous input and restores the button's neutral text, colour and the Masque
        ' control before drawing a new exercise. The generation below repeats the Load logic, so a
        ' change to the coordinate rules must be made in both places.
        ReponseX.Text = ""
        ReponseY.Text = ""
        BtnReponse.Text = "Answer"
        BtnReponse.BackColor = Color.Turquoise
        Masque.Visible = True
        Randomize()
        k = Int(8 * (Rnd() + 0))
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
        ' The expected values are taken from the text stored at generation time, not recomputed
        ' from xA..yB.
        ReponseXOK.Text = TamponX.Text
        ReponseYOK.Text = TamponY.Text
        Masque.Visible = False
        ' Cases 0 to 3 have non-negative A coordinates, so they are copied as they are. Later
        ' cases wrap each A coordinate generated with a minus sign in parentheses, so -3 shows as
        ' (-3) and xB - xA reads 5 - (-3). B coordinates are copied unchanged in every case.
        If k = 0 Or k = 1 Or k = 2 Or k = 3 Then
            xA1.Text = xA.Text
            yA1.Text = yA.Text
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            ' The check is an exact string match against the expected text. For an expected 8, "8"
            ' is Good while "08", " 8" or "8.0" is Not, and an empty input is always Not.
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        ' Case 4 negated both A coordinates, so both get parentheses.
        If k = 4 Then
            xA1.Text = "(" + xA.Text + ")"
            yA1.Text = "(" + yA.Text + ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        ' Case 5 negated only xA, so only xA is wrapped.
        If k = 5 Then
            xA1.Text = "(" + xA.Text + ")"
            yA1.Text = yA.Text
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        ' Case 6 negated only yA, so only yA is wrapped.
        If k = 6 Then
            xA1.Text = xA.Text
            yA1.Text = "(" + yA.Text + ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        ' Case 7 negated all four coordinates, but only A's values are wrapped, as in the other
        ' cases.
        If k = 7 Then
            xA1.Text = "(" + xA.Text + ")"
            yA1.Text = "(" + yA.Text + ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
                BtnReponse.Text = "Good"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Not"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If

    End Sub
End Class
