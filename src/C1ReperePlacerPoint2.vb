''' <summary>
''' Coordinate-reading exercise. Tirage draws A from -9 to 9, keeps the expected values in TamponX
''' and TamponY, covers them with Masque and starts a countdown from 180. Repere_Paint always shows
''' A on the grid and adds dashed guides to both axes once the answer is revealed. BtnReponse_Click
''' runs from the button or from Timer1_Tick at zero; it copies the expected values into ReponseXOK
''' and ReponseYOK and grades the typed answers as text.
''' </summary>
Public Class C1ReperePlacerPoint2
    Dim xP, yP As Integer

    Private Sub C1ReperePlacerPoint2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        Tirage()
    End Sub

    '' Je tire le point A(x ; y) dessiné dans le repère, de -9 à 9
    Private Sub Tirage()
        Randomize()
        xP = Int(19 * Rnd()) - 9
        yP = Int(19 * Rnd()) - 9
        TamponX.Text = xP
        TamponY.Text = yP
        ReponseX.Text = ""
        ReponseY.Text = ""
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

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Timer1.Stop()
        ReponseXOK.Text = TamponX.Text
        ReponseYOK.Text = TamponY.Text
        Masque.Visible = False
        Solution.Text = "L'abscisse de A se lit sur l'axe horizontal : " & xP & " ; son ordonnée sur l'axe vertical : " & yP & ". Donc A(" & xP & " ; " & yP & ")."
        If ReponseX.Text = ReponseXOK.Text And ReponseY.Text = ReponseYOK.Text Then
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
        g.FillEllipse(Brushes.Red, 210 + 20 * xP - 4, 210 - 20 * yP - 4, 8, 8)
        g.DrawString("A", Me.Font, Brushes.Red, 210 + 20 * xP + 4, 210 - 20 * yP + 2)
        If Masque.Visible = False Then
            Dim p As New Pen(Color.Red) With {.DashStyle = Drawing2D.DashStyle.Dash}
            ' The dashed segments drop from A to its abscissa on the horizontal axis and run
            ' across to its ordinate on the vertical axis. They use the same mapping as the point,
            ' 210 + 20x and 210 - 20y.
            g.DrawLine(p, 210 + 20 * xP, 210 - 20 * yP, 210 + 20 * xP, 210)
            g.DrawLine(p, 210 + 20 * xP, 210 - 20 * yP, 210, 210 - 20 * yP)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono holds the remaining seconds as text, which is converted to a number for the
        ' decrement and the test. At 0 a button click is simulated, so the timeout grades whatever
        ' has been typed.
        Chrono.Text -= 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            BtnReponse.PerformClick()
        End If
    End Sub
End Class
