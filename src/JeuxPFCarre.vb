''' <summary>
''' Runs a timed square exercise: a random side length is drawn, the player types the perimeter and
''' area, and the answers are graded against values computed from that side. The Load handler and
''' BtnOperation_Click perform the same reset (new side, countdown restarted, inputs cleared and
''' re-enabled), so a change to one should be mirrored in the other. Chrono.Text is the shared
''' countdown: Timer1_Tick lowers it and ends the round at zero, and BtnReponse_Click reads it to
''' skip grading once time is up. Longueur.Text keeps the bare side as a number for arithmetic,
''' while Lon and Larg show it with its unit.
''' </summary>
Public Class JeuxPFCarre

    Private Sub JeuxPFCarre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        masquer1.Visible = True
        Masquer2.Visible = True
        Timer1.Start()
        ' The countdown starts at 180 ticks of Timer1, and each Tick subtracts one.
        Chrono.Text = 180
        Randomize()
        Dim X As Integer
        ' Rnd returns a value in [0, 1), so the side ranges from 5 to 54; for example, Rnd 0.5
        ' gives Int(25) + 5 = 30.
        X = Int(50 * (Rnd() + 0)) + 5
        Lon.Text = X.ToString() + "m"
        ' A square has equal sides, so the width label copies the length label, unit included.
        Larg.Text = Lon.Text
        ' Holds the bare number with no unit, because BtnReponse_Click reads it back through Int.
        Longueur.Text = X
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        DefAire.Visible = False
        DefPerimetre.Visible = False
        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""

    End Sub

    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click

        Dim Calcul1 As Integer
        Dim Calcul2 As Integer
        Dim Resultat1 As String
        Dim Resultat2 As String
        ' The perimeter is 4 × side and the area is side²; for a side of 7 these give 28 and 49.
        Calcul1 = Int(Longueur.Text) * 4
        Calcul2 = Int(Longueur.Text) * Int(Longueur.Text)
        ' The unit is part of the expected text, so for side 7 the player must type exactly 28m
        ' and 49m²; 28 alone or 28 m fails the string comparison.
        Resultat1 = Calcul1.ToString() + "m"
        Resultat2 = Calcul2.ToString() + "m²"
        Tampon1Ok.Text = Resultat1
        Tampon2Ok.Text = Resultat2
        ReponseOk.Text = "P = " & Int(Longueur.Text).ToString() & "m x 4 = " & Calcul1.ToString() & "m"
        Reponse2Ok.Text = "A = " & Int(Longueur.Text).ToString() & "m x " & Int(Longueur.Text).ToString() & "m = " & Calcul2.ToString() + "m²"
        ' Every click shows the worked solution (masquer1 and Masquer2 hide ReponseOk and
        ' Reponse2Ok); after time-up nothing is graded and the time-up result stays.
        DefAire.Visible = True
        DefPerimetre.Visible = True
        masquer1.Visible = False
        Masquer2.Visible = False
        If Chrono.Text = 0 Then Exit Sub

        ' The four conditions cover every mix of right and wrong answers, and no branch changes
        ' the texts being compared, so exactly one branch runs per click.
        If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
        End If

        If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
        End If

        ' Only the perimeter is right, so RaterSurface flags the missed area.
        If Reponse.Text = Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            RaterSurface.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
        End If

        ' Only the area is right, so RaterPerimetre flags the missed perimeter.
        If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            RaterPerimetre.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
        End If
    End Sub

    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        DefAire.Visible = False
        DefPerimetre.Visible = False
        masquer1.Visible = True
        Masquer2.Visible = True
        Timer1.Start()
        ' This is the same reset as the Load handler, so a new round also restarts the countdown
        ' and re-enables both answer boxes.
        Chrono.Text = 180
        Randomize()
        Dim X As Integer
        X = Int(50 * (Rnd() + 0)) + 5
        Lon.Text = X.ToString() + "m"
        Larg.Text = Lon.Text
        Longueur.Text = X
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True

        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Chrono.Text is converted to a number, decremented and stored back as text.
        Chrono.Text -= 1
        ' At zero the round ends as a loss; a later answer click still shows the solution but
        ' grades nothing, because it sees the same zero.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
        End If

    End Sub
End Class
