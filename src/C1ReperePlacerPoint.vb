''' <summary>
''' Point-placing exercise. Tirage draws target coordinates from -9 to 9, shows them in xA and yA,
''' hides the answer behind Masque and starts a countdown from 180. A click on the Repere grid snaps
''' to the nearest node, records M and repaints. BtnReponse_Click runs from the button or from the
''' timer when Chrono reaches 0; it reveals A and compares the snapped coordinates with the target
''' as text. Repere_Paint draws the grid, M once it has been placed, and A only while Masque is
''' hidden.
''' </summary>
Public Class C1ReperePlacerPoint
    Dim xP, yP, xM, yM As Integer
    Dim Place As Boolean

    Private Sub C1ReperePlacerPoint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Tirage()
    End Sub

    '' Je tire un point A(x ; y) à placer, de -9 à 9
    Private Sub Tirage()
        Randomize()
        ' Int(19 * Rnd()) gives 0 to 18, so subtracting 9 yields -9 to 9 with zero included, which
        ' means A may lie on an axis.
        xP = Int(19 * Rnd()) - 9
        yP = Int(19 * Rnd()) - 9
        xA.Text = xP
        yA.Text = yP
        ReponseX.Text = ""
        ReponseY.Text = ""
        Place = False
        BtnReponse.Text = "Réponse"
        BtnReponse.BackColor = Color.Turquoise
        Masque.Visible = True
        Timer1.Start()
        Chrono.Text = "180"
        Repere.Invalidate()
    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Tirage()
    End Sub

    '' Le clic sur le repère place le point M au noeud le plus proche
    Private Sub Repere_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Repere.MouseClick
        ' Pixel 210 is the origin, one unit is 20 pixels, and screen y grows downward. For
        ' example, a click at (253, 148) gives xM = round(2.15) = 2 and yM = round(3.1) = 3.
        xM = Math.Round((e.X - 210) / 20)
        yM = Math.Round((210 - e.Y) / 20)
        ReponseX.Text = xM
        ReponseY.Text = yM
        Place = True
        Repere.Invalidate()
    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Timer1.Stop()
        Masque.Visible = False
        Solution.Text = "A(" & xP & " ; " & yP & ") : on avance de " & xP & " sur l'axe des abscisses, puis de " & yP & " parallèlement à l'axe des ordonnées."
        ' The text boxes are compared directly, so if the grid was never clicked the empty strings
        ' cannot equal the displayed target numbers.
        If ReponseX.Text = xA.Text And ReponseY.Text = yA.Text Then
            BtnReponse.Text = "Juste"
            BtnReponse.BackColor = Color.LightGreen
        Else
            BtnReponse.Text = "Faux"
            BtnReponse.BackColor = Color.OrangeRed
        End If
        Repere.Invalidate()
    End Sub

    Private Sub Repere_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Repere.Paint
        Dim g As Graphics = e.Graphics
        For n As Integer = -10 To 10
            g.DrawLine(Pens.LightGray, 210 + 20 * n, 10, 210 + 20 * n, 410)
            g.DrawLine(Pens.LightGray, 10, 210 + 20 * n, 410, 210 + 20 * n)
        Next
        g.DrawLine(Pens.Black, 10, 210, 410, 210)
        g.DrawLine(Pens.Black, 210, 10, 210, 410)
        g.DrawString("O", Me.Font, Brushes.Black, 196, 212)
        g.DrawString("1", Me.Font, Brushes.Black, 226, 212)
        g.DrawString("1", Me.Font, Brushes.Black, 198, 184)
        If Place Then
            g.FillEllipse(Brushes.Blue, 210 + 20 * xM - 4, 210 - 20 * yM - 4, 8, 8)
            g.DrawString("M", Me.Font, Brushes.Blue, 210 + 20 * xM + 4, 210 - 20 * yM - 16)
        End If
        If Masque.Visible = False Then
            g.FillEllipse(Brushes.Red, 210 + 20 * xP - 4, 210 - 20 * yP - 4, 8, 8)
            g.DrawString("A", Me.Font, Brushes.Red, 210 + 20 * xP + 4, 210 - 20 * yP + 2)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            BtnReponse.PerformClick()
        End If
    End Sub
End Class
