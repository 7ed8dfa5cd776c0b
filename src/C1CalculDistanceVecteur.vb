''' <summary>
''' Runs a drill on the squared distance between two random points A and B with whole-number
''' coordinates. Loading the form and each click on BtnSuivant pick a sign pattern k from 0 to 7,
''' fill xA, yA, xB and yB, and store the expected value (xB−xA)²+(yB−yA)² as text in Tampon.
''' BtnReponse then shows that value in ReponseOk, copies the coordinates into the formula labels
''' with negative A coordinates in parentheses, and grades the typed answer in Reponse. Masque is
''' shown while a question is open and hidden when the answer is revealed. The field k is shared:
''' BtnReponse reads the k left by the last draw, so a question must be drawn before it runs.
''' </summary>
Public Class C1CalculDistanceVecteur
    'variables qui stockent les coordonnées
    Dim xN, yN As Double
    'variables qui stockent les coordonées écrites
    Dim xP, yP As Double
    'le z de normalisation
    Dim z As Double
    'variables qui stockent les coordonnées du vecteur
    Dim Vx, Vy As Double
    'variables des centres des boutons
    Dim a, b As Double
    'entier pour déigner le cadran dans lequel on se trouve
    Dim k As Integer
    'variable pour dessiner
    Dim g As Graphics
    ''' <summary>
    ''' Draws the first question when the form opens. This must stay the same as the draw in
    ''' BtnSuivant_Click, or the first question will follow different rules.
    ''' </summary>
    Private Sub C1CalculDistanceVecteur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'On crée un objet graphique
        g = Me.CreateGraphics
        'première question génération aléatoire de coordonnées
        Randomize()
        ' Rnd returns a value in [0, 1), so Int(8 * Rnd()) gives 0 to 7, each equally likely; the
        ' + 0 changes nothing. k picks which of the four coordinates are negated.
        k = Int(8 * (Rnd() + 0))
        If k = 0 Then
            ' Int(20 * Rnd()) gives a whole number from 0 to 19. The negated form used in other
            ' cases gives -19 to 0. With k = 0, all four coordinates are 0 or more.
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            ' Each difference is multiplied by itself and no square root is taken, so the expected
            ' answer is always a whole number. For example, A(3, 4) and B(-2, -1) give 25 + 25 =
            ' 50.
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        ' With k = 1, A stays 0 or more while B is 0 or less. The differences can then reach -38,
        ' so Tampon can reach 38² + 38² = 2888.
        If k = 1 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        ' With k = 2, only xB is negated.
        If k = 2 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        ' With k = 3, only yB is negated. Cases 0 to 3 all keep both of A's coordinates at 0 or
        ' more, and BtnReponse relies on that.
        If k = 3 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        ' Cases 4 to 7 negate one or both of A's coordinates. Those are the cases where BtnReponse
        ' adds parentheses.
        If k = 4 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        ' With k = 5, xA and xB are 0 or less and both y values are 0 or more.
        If k = 5 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        ' With k = 6, yA and yB are 0 or less and both x values are 0 or more.
        If k = 6 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        ' With k = 7, all four coordinates are 0 or less.
        If k = 7 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
    End Sub

    ''' <summary>
    ''' Clears the previous attempt and resets the grading button to its neutral look before a new
    ''' question is drawn, so an old "Juste" or "Faux" never shows beside new coordinates.
    ''' </summary>
    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Reponse.Text = ""
        BtnReponse.Text = "Réponse"
        BtnReponse.BackColor = Color.Turquoise
        ' Covers the solution area again until BtnReponse is clicked.
        Masque.Visible = True
        'génération aléatoire de coordonnées
        Randomize()
        ' Overwrites k, so the next reveal uses the sign pattern of this new question.
        k = Int(8 * (Rnd() + 0))
        If k = 0 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 1 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 2 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 3 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 4 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 5 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 6 Then
            xA.Text = Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
        If k = 7 Then
            xA.Text = -Int(20 * (Rnd() + 0))
            yA.Text = -Int(20 * (Rnd() + 0))
            xB.Text = -Int(20 * (Rnd() + 0))
            yB.Text = -Int(20 * (Rnd() + 0))
            Tampon.Text = (CDbl(xB.Text) - CDbl(xA.Text)) * (CDbl(xB.Text) - CDbl(xA.Text)) + (CDbl(yB.Text) - CDbl(yA.Text)) * (CDbl(yB.Text) - CDbl(yA.Text))
        End If
    End Sub

    ''' <summary>
    ''' Reveals the stored answer, fills the worked formula and grades Reponse, using the k and
    ''' Tampon left by the last draw.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Tampon already holds the computed answer as text, so the reveal does no arithmetic.
        ReponseOk.Text = Tampon.Text
        Masque.Visible = False
        ' In these cases A's coordinates come straight from Int(20 * Rnd()) and are never
        ' negative, so they are copied without parentheses.
        If k = 0 Or k = 1 Or k = 2 Or k = 3 Then
            xA1.Text = xA.Text
            yA1.Text = yA.Text
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            ' The check is an exact text comparison. If Tampon holds "50", then "50" is Juste, but
            ' " 50" or "50,0" is Faux.
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        ' With k = 4, both of A's coordinates can be negative. They are wrapped in parentheses so
        ' that the subtraction in the displayed formula reads like xB − (−3). B's values come
        ' first in each difference and are never wrapped.
        If k = 4 Then
            xA1.Text = "(" + xA.Text + ")"
            yA1.Text = "(" + yA.Text + ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        ' With k = 5, only xA was negated, so only xA is wrapped.
        If k = 5 Then
            xA1.Text = "(" + xA.Text + ")"
            yA1.Text = yA.Text
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        ' With k = 6, only yA was negated, so only yA is wrapped.
        If k = 6 Then
            xA1.Text = xA.Text
            yA1.Text = "(" + yA.Text + ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
        ' With k = 7, both of A's coordinates were negated and both are wrapped. B is copied as
        ' is, as in every other case.
        If k = 7 Then
            xA1.Text = "(" + xA.Text + ")"
            yA1.Text = "(" + yA.Text + ")"
            xB1.Text = xB.Text
            yB1.Text = yB.Text
            If Reponse.Text = ReponseOk.Text Then
                BtnReponse.Text = "Juste"
                BtnReponse.BackColor = Color.LightGreen
            Else
                BtnReponse.Text = "Faux"
                BtnReponse.BackColor = Color.OrangeRed
            End If
        End If
    End Sub

    ''' <summary>
    ''' Releases the graphics object when the window closes.
    ''' </summary>
    Private Sub C1CalculDistanceVecteur_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' g is only set in the Load handler, so it is checked before disposal. Clearing it
        ' afterwards leaves no reference to the disposed object.
        If g IsNot Nothing Then g.Dispose()
        g = Nothing
    End Sub

End Class
