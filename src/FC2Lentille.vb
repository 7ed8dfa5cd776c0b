''' <summary>
''' Draws a thin-lens ray construction on the form's own surface, with the lens centre at x = 400
''' and the optical axis at y = 400; screen x grows rightward and the upward height AB is drawn as
''' 400 − AB. Every handler re-reads the three text boxes into the shared integer fields, then moves
''' the point labels from them. The Paint handler and the two text-change handlers draw the green
''' object arrow. A text change also clears the surface and enables the construction button only for
''' non-zero OA and OF1. The button then computes the image with the conjugation formula, draws the
''' rays and fills in the result labels.
''' </summary>
Public Class FC2Lentille
    
    Dim xN, yN, xP, yP, z As Double
    ''' <summary>
    ''' Integer fields, so each Double from Val and each division result is rounded to a whole pixel
    ''' when stored.
    ''' </summary>
    Dim LongueurOA, LongueurAB, LongueurOA2, LongueurOF1, LongueurOF2, LongueurAB2 As Integer
    Dim g As Graphics

    ''' <summary>
    ''' Runs on every repaint and redraws only the object arrow, not the rays drawn by the button.
    ''' </summary>
    Private Sub LentilleConvergenteFixe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Paint
        g = CreateGraphics()

        LongueurOA = Val(OA.Text) ' Conversion TEXTBOX-nombre
        LongueurAB = Val(AB.Text)
        LongueurOF1 = Val(OF1.Text)
        LongueurOF2 = -Val(OF1.Text)

        ' Each label sits at its algebraic distance from the lens centre; the lines are drawn 5 px
        ' to the right of the labels.
        PointA1.Location = New Point(400 + LongueurOA, 410)
        PointOA.Location = New Point(400 + LongueurOA, 400)
        ' Implantation du point F1
        PointF1.Location = New Point(400 + LongueurOF1, 410)
        ' Implantation du point F2
        PointF2.Location = New Point(400 - LongueurOF1, 410)
        ' Implantation du point B1
        PointB1.Location = New Point(400 + LongueurOA - 10, 400 - LongueurAB - 30)
        PointOF1.Location = New Point(400 + LongueurOF1, 400)
        PointOF2.Location = New Point(400 - LongueurOF1, 400)
        g.DrawLine(Pens.Green, New Point(405 + LongueurOA, 400), New Point(405 + LongueurOA, 400 - LongueurAB))


    End Sub

    Private Sub OA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OA.TextChanged, AB.TextChanged, OF1.TextChanged
        LongueurOA = Val(OA.Text) ' Conversion TEXTBOX-nombre
        LongueurAB = Val(AB.Text)
        LongueurOF1 = Val(OF1.Text)
        LongueurOF2 = -Val(OF1.Text)

        PointA1.Location = New Point(400 + LongueurOA, 410)
        PointOA.Location = New Point(400 + LongueurOA, 400)


        ' Implantation du point F1
        PointF1.Location = New Point(400 + LongueurOF1, 410)
        ' Implantation du point F2
        PointF2.Location = New Point(400 - LongueurOF1, 410)
        ' Implantation du point B1
        PointB1.Location = New Point(400 + LongueurOA - 10, 400 - LongueurAB - 30)

        PointOF1.Location = New Point(400 + LongueurOF1, 400)
        PointOF2.Location = New Point(400 - LongueurOF1, 400)

        ' Retracage de l'objet
        g = CreateGraphics()
        ' Clearing first removes the previous object and construction before the arrow is drawn at
        ' its new place.
        g.Clear(Color.White)
        g.DrawLine(Pens.Green, New Point(405 + LongueurOA, 400), New Point(405 + LongueurOA, 400 - LongueurAB))

    End Sub

    ''' <summary>
    ''' Handles the same three events as OA_TextChanged, so both run for each edit; only this one
    ''' updates the button state.
    ''' </summary>
    Private Sub AB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AB.TextChanged, OA.TextChanged, OF1.TextChanged

        LongueurOA = Val(OA.Text) ' Conversion TEXTBOX-nombre
        LongueurAB = Val(AB.Text)
        LongueurOF1 = Val(OF1.Text)
        LongueurOF2 = -Val(OF1.Text)


        PointA1.Location = New Point(400 + LongueurOA, 410)
        PointOA.Location = New Point(400 + LongueurOA, 400)

        ' Implantation du point F1
        PointF1.Location = New Point(400 + LongueurOF1, 410)
        ' Implantation du point F2
        PointF2.Location = New Point(400 - LongueurOF1, 410)
        ' Implantation du point B1
        PointB1.Location = New Point(400 + LongueurOA - 10, 400 - LongueurAB - 30)

        PointOF1.Location = New Point(400 + LongueurOF1, 400)
        PointOF2.Location = New Point(400 - LongueurOF1, 400)

        ' Retracage de l'objet
        g = CreateGraphics()
        g.Clear(Color.White)
        g.DrawLine(Pens.Green, New Point(405 + LongueurOA, 400), New Point(405 + LongueurOA, 400 - LongueurAB))
        ' OA = 0 or OF1 = 0 would make the construction's formulas divide by zero or give no
        ' image, so the button is disabled.
        If LongueurOA = 0 Or LongueurOF1 = 0 Then
            NatureLentilles.Text = "Impossible"
            BtnConstruction.Enabled = False
        Else
            NatureLentilles.Text = "Nature of the lens"
            BtnConstruction.Enabled = True
        End If


    End Sub

    Private Sub BtnConstruction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConstruction.Click

        LongueurOA = Val(OA.Text) ' Conversion TEXTBOX-nombre
        LongueurAB = Val(AB.Text)
        LongueurOF1 = Val(OF1.Text)
        LongueurOF2 = -Val(OF1.Text)

        ' When the object is at either focal distance, OA is shifted by 1, so OA + OF1 is never
        ' zero in the division below and the object stays on its side of the lens.
        If Math.Abs(LongueurOF2) = Math.Abs(LongueurOA) Then
            LongueurOA = Val(OA.Text) + 1
        End If

        g = CreateGraphics()
        ' Conjugation relation OA' = OA·f'/(OA + f'). Example: OA = −200 and OF1 = 100 give −20000
        ' / −100 = 200.
        LongueurOA2 = (LongueurOA * LongueurOF1) / (LongueurOA + LongueurOF1)
        ' Negated because screen y points down. With the example and AB = 50, AB2 = 50, so the
        ' image top is drawn at y = 450, below the axis.
        LongueurAB2 = -LongueurOA2 * LongueurAB / LongueurOA
        ' The ray parallel to the axis, from the object top to the lens.
        g.DrawLine(Pens.Red, New Point(405 + LongueurOA, 400 - LongueurAB), New Point(400, 400 - LongueurAB))
        PointOA2.Location = New Point(400 + LongueurOA2, 400)
        g.DrawLine(Pens.Green, New Point(405 + LongueurOA2, 400), New Point(405 + LongueurOA2, 400 + LongueurAB2))
        ' That ray after the lens, reaching the image top.
        g.DrawLine(Pens.Red, New Point(400, 400 - LongueurAB), New Point(405 + LongueurOA2, 400 + LongueurAB2))
        ' A straight line from object top to image top, which passes through the lens centre by
        ' similar triangles.
        g.DrawLine(Pens.Red, New Point(405 + LongueurOA, 400 - LongueurAB), New Point(405 + LongueurOA2, 400 + LongueurAB2))
        g.DrawLine(Pens.Red, New Point(405 + LongueurOA, 400 - LongueurAB), New Point(400, 400 + LongueurAB2))
        g.DrawLine(Pens.Red, New Point(400, 400 + LongueurAB2), New Point(405 + LongueurOA2, 400 + LongueurAB2))


        ' Implantation du point A1
        PointA1.Location = New Point(400 + LongueurOA, 410)
        PointOA.Location = New Point(400 + LongueurOA, 400)
        ' Implantation du point F1
        PointF1.Location = New Point(400 + LongueurOF1, 410)
        ' Implantation du point F2
        PointF2.Location = New Point(400 - LongueurOF1, 410)
        PointB1.Location = New Point(400 + LongueurOA - 10, 400 - LongueurAB - 30)

        PointOF1.Location = New Point(400 + LongueurOF1, 400)
        PointOF2.Location = New Point(400 - LongueurOF1, 400)


        'INFORMATIONS
        PointA2.Location = New Point(410 + LongueurOA2, 410)
        PointB2.Location = New Point(410 + LongueurOA2, 400 + LongueurAB2 + 10)
        ' Recomputed in Double, so the displayed OA' is not pixel-rounded like LongueurOA2.
        OA2.Text = Math.Round((LongueurOA * LongueurOF1) / (LongueurOA + LongueurOF1), 3)
        ' Keeps the true sign. In the example it gives −50, the opposite of the drawing value.
        AB2.Text = Math.Round((LongueurOA2 * LongueurAB) / LongueurOA, 3)
        Vergence.Text = Math.Round((1 / (LongueurOF1)), 3) & "ᵟ"
        ' Magnification from the displayed values. In the example it is −50 / 50 = −1, so the
        ' image is equal in size and reversed.
        Grandissement.Text = Math.Round((Val(AB2.Text) / Val(AB.Text)), 3)

        ' Compares the rounded magnification; values within 0.0005 of ±1 count as equal.
        If Math.Abs(Val(Grandissement.Text)) > 1 Then
            ObserveGrandi.Text = "The image is larger than the object"

        ElseIf Math.Abs(Val(Grandissement.Text)) < 1 Then
            ObserveGrandi.Text = "he image is smaller than the object"

        Else
            ObserveGrandi.Text = "The image is equal to the object"

        End If

        ' A positive OA' means the image lies right of the lens, where light exits, so it is real.
        If LongueurOA2 > 0 Then
            NatureImage.Text = "real"
        Else : NatureImage.Text = "virtual"
        End If

        If Grandissement.Text > 0 Then
            SensImage.Text = "right"
        Else : SensImage.Text = "reversed"
        End If

        ' A positive OA places the object after the lens, which makes it virtual.
        If LongueurOA > 0 Then
            NatureObjet.Text = "The object is virtual"
        Else
            NatureObjet.Text = "The object is real"
        End If

        If LongueurOF1 > 0 Then
            NatureLentilles.Text = "Convergent Lens"
        Else : NatureLentilles.Text = "Divergent Lens"
        End If

        ' Joins the size, nature, orientation and object texts into one summary line.
        ObserveGenerale.Text = ObserveGrandi.Text & ",  " & NatureImage.Text & ",  " & SensImage.Text & ",  " & NatureObjet.Text


    End Sub


End Class
