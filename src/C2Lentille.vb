Public Class C2Lentille
    Dim xN As Double, yN As Double
    Dim xP As Double, yP As Double, z As Double

    ''' <summary>
    ''' All six are Integer, so each Double from Val or from the lens formula is rounded to a whole
    ''' pixel when stored. The optical centre sits at (400,400), and these values are pixel offsets
    ''' from it.
    ''' </summary>
    Dim LongueurOA, LongueurAB, LongueurOA2, LongueurOF1, LongueurOF2, LongueurAB2 As Integer
    Private Sub LentilleConvergenteFixe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Paint
        ' g is taken from CreateGraphics again in each handler. Lines drawn on it last only until
        ' the next Clear or repaint.
        g = CreateGraphics()
        LongueurOA = Val(OA.Text)
        LongueurAB = Val(AB.Text)
        LongueurOF1 = Val(OF1.Text)
        ' LongueurOF2 is the opposite of OF1, which is why the F2 markers are placed at 400 - OF1.
        LongueurOF2 = -(Val(OF1.Text))
        PointA1.Location = New Point(400 + LongueurOA, 410)
        PointOA.Location = New Point(400 + LongueurOA, 400)
        PointF1.Location = New Point(400 + LongueurOF1, 410)
        PointF2.Location = New Point(400 - LongueurOF1, 410)
        ' The B label is offset 10 px left of and 30 px above the top of the object.
        PointB1.Location = New Point((400 + LongueurOA) - 10, (400 - LongueurAB) - 30)
        PointOF1.Location = New Point((400 + LongueurOF1), 400)
        PointOF2.Location = New Point((400 - LongueurOF1), 400)
        g.DrawLine(Pens.Green, New Point(405 + LongueurOA, 400), New Point(405 + LongueurOA, 400 - LongueurAB))
    End Sub
    
    Private g As System.Drawing.Graphics
    ''' <summary>
    ''' This handler and AB_TextChanged both handle the same three TextChanged events, so both run
    ''' for every edit to any of the boxes.
    ''' </summary>
    Private Sub OA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OA.TextChanged, OF1.TextChanged, AB.TextChanged
        LongueurOA = Val(OA.Text)
        LongueurAB = Val(AB.Text)
        LongueurOF1 = Val(OF1.Text)
        LongueurOF2 = -(Val(OF1.Text))
        
        PointA1.Location = New Point(400 + LongueurOA, 410)
        PointOA.Location = New Point(400 + LongueurOA, 400)
        PointF1.Location = New Point(400 + LongueurOF1, 410)
        PointF2.Location = New Point(400 - LongueurOF1, 410)
        PointB1.Location = New Point((400 + LongueurOA) - 10, (400 - LongueurAB) - 30)
        PointOF1.Location = New Point(400 + LongueurOF1, 400)
        PointOF2.Location = New Point((400 - LongueurOF1), 400)

        g = CreateGraphics()
        ' Clearing wipes the previous ray construction before the object is redrawn with its new
        ' size.
        g.Clear(Color.White)
        g.DrawLine(Pens.Green, New Point(405 + LongueurOA, 400), New Point(405 + LongueurOA, 400 - LongueurAB))
    End Sub
    
    Private Sub AB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AB.TextChanged, OA.TextChanged, OF1.TextChanged
        LongueurOA = Val(OA.Text)
        LongueurAB = Val(AB.Text)
        LongueurOF1 = Val(OF1.Text)
        LongueurOF2 = -(Val(OF1.Text))
        PointA1.Location = New Point(400 + LongueurOA, 410)
        PointOA.Location = New Point(400 + LongueurOA, 400)
        PointF1.Location = New Point(400 + LongueurOF1, 410)
        PointF2.Location = New Point(400 - LongueurOF1, 410)
        PointB1.Location = New Point((400 + LongueurOA) - 10, (400 - LongueurAB) - 30)
        PointOF1.Location = New Point(400 + LongueurOF1, 400)
        PointOF2.Location = New Point((400 - LongueurOF1), 400)

        g = CreateGraphics()
        g.Clear(Color.White)
        g.DrawLine(Pens.Green, New Point(405 + LongueurOA, 400), New Point(405 + LongueurOA, 400 - LongueurAB))
        ' The construction divides by OA and by OF1. A zero in either box therefore disables the
        ' button instead of allowing that division.
        If LongueurOA = 0 Or LongueurOF1 = 0 Then
            NatureLentilles.Text = "Impossible"
            BtnConstruction.Enabled = False
            Exit Sub
        Else
            NatureLentilles.Text = "Nature de la lentille"
            BtnConstruction.Enabled = True
        End If
    End Sub
    
    Private Sub BtnConstruction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConstruction.Click
        LongueurOA = Val(OA.Text)
        LongueurAB = Val(AB.Text)
        LongueurOF1 = Val(OF1.Text)
        

        LongueurOF2 = -(Val(OF1.Text))
        ' When |OA| equals |OF1|, OA+OF1 can be zero. OA is moved by one pixel so the division
        ' below has a nonzero denominator. For example, OA=-100 and OF1=100 give OA=-99, and then
        ' OA2 = -9900/1 = -9900.
        If Math.Abs(LongueurOF2) = Math.Abs(LongueurOA) Then
            LongueurOA = Val(OA.Text) + 1
        End If
        g = CreateGraphics()
        ' The conjugation formula is solved as OA' = OA·f'/(OA+f'). For OA=-300 and f'=100 this
        ' gives -30000/-200 = 150. LongueurAB2 = -150·50/-300 = 25 is a downward screen offset,
        ' because screen y grows downward.
        LongueurOA2 = ((LongueurOA * LongueurOF1) / (LongueurOA + LongueurOF1))
        LongueurAB2 = ((-LongueurOA2 * LongueurAB) / LongueurOA)
        ' A ray from B runs parallel to the axis up to the lens plane at x=400.
        g.DrawLine(Pens.Red, New Point(405 + LongueurOA, 400 - LongueurAB), New Point(400, 400 - LongueurAB))
        PointOA2.Location = New Point(400 + LongueurOA2, 400)

        g.DrawLine(Pens.Green, New Point(405 + LongueurOA2, 400), New Point(405 + LongueurOA2, 400 + LongueurAB2))
        ' That ray then bends toward B'.
        g.DrawLine(Pens.Red, New Point(400, 400 - LongueurAB), New Point(405 + LongueurOA2, 400 + LongueurAB2))
        ' A ray runs from B straight to B'.
        g.DrawLine(Pens.Red, New Point(405 + LongueurOA, 400 - LongueurAB), New Point(405 + LongueurOA2, 400 + LongueurAB2))
        ' A ray from B meets the lens at the height of B', and the next line continues it parallel
        ' to the axis to B'.
        g.DrawLine(Pens.Red, New Point(405 + LongueurOA, 400 - LongueurAB), New Point(400, 400 + LongueurAB2))
        g.DrawLine(Pens.Red, New Point(400, 400 + LongueurAB2), New Point(405 + LongueurOA2, 400 + LongueurAB2))


        PointA1.Location = New Point(400 + LongueurOA, 410)
        PointOA.Location = New Point(400 + LongueurOA, 400)
        PointF1.Location = New Point(400 + LongueurOF1, 410)
        PointF2.Location = New Point(400 - LongueurOF1, 410)
        PointB1.Location = New Point((400 + LongueurOA) - 10, (400 - LongueurAB) - 30)
        PointOF1.Location = New Point(400 + LongueurOF1, 400)
        PointOF2.Location = New Point((400 - LongueurOF1), 400)
        PointA2.Location = New Point(410 + LongueurOA2, 410)
        PointB2.Location = New Point(410 + LongueurOA2, 400 + LongueurAB2 + 10)


        If LongueurOF2 > 0 And LongueurOA < 0 And Math.Abs(LongueurOF2) = Math.Abs(LongueurOA) Then
            OA2.Text = "oo"
            AB2.Text = "oo"
            Grandissement.Text = "oo"
        ElseIf LongueurOF2 < 0 And LongueurOA > 0 And Math.Abs(LongueurOF2) = Math.Abs(LongueurOA) Then
            OA2.Text = "oo"
            AB2.Text = "oo"
            Grandissement.Text = "oo"
        Else
            ' The displayed values use the unrounded Double from OA.Text and are rounded to 3
            ' decimals. With the example above, AB2 shows -25 and the magnification is -25/50 =
            ' -0.5.
            OA2.Text = Math.Round(Val(OA.Text) * LongueurOF1 / (Val(OA.Text) + LongueurOF1), 3)
            AB2.Text = Math.Round(LongueurOA2 * LongueurAB / Val(OA.Text), 3)
            Grandissement.Text = Math.Round(Val(AB2.Text) / Val(AB.Text), 3)
        End If
        ' The vergence is computed from OF1 as typed, for example 1/100 = 0.01.
        Vergence.Text = Math.Round((1 / LongueurOF1), 3) & "ᵟ"

        ' A magnification of exactly ±1 falls through to the "equal" message.
        If Math.Abs(Val(Grandissement.Text)) > 1 Then
            ObserveGrandi.Text = "L'image est plus grande que l'objet"
        ElseIf Math.Abs(Val(Grandissement.Text)) < 1 Then
            ObserveGrandi.Text = "L'image est plus petite que l'objet"
        Else
            ObserveGrandi.Text = "L'image est égale à l'objet"
        End If

        If LongueurOA2 > 0 Then
            NatureImage.Text = "réelle"
        Else
            NatureImage.Text = "virtuelle"
        End If


        ' The text is converted to a number for this comparison. A value of zero or below, such as
        ' -0.5, is reported as inverted.
        If Grandissement.Text > 0 Then
            SensImage.Text = "droite"
        Else
            SensImage.Text = "renversée"
        End If

        If LongueurOA > 0 Then
            NatureObjet.Text = "L'objet est virtuel"
        Else
            NatureObjet.Text = "L'objet est réel"
        End If

        If LongueurOF1 > 0 Then
            NatureLentilles.Text = "Lentille Convergente"
        Else
            NatureLentilles.Text = "Lentille Divergente"
        End If

        ' The summary joins the four observations set just above, so it must stay after them.
        ObserveGenerale.Text = ObserveGrandi.Text & ",  " & NatureImage.Text & ",  " & SensImage.Text & ",  " & NatureObjet.Text


    End Sub

End Class
