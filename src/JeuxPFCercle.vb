''' <summary>
''' A timed circle exercise with pi taken as 3.14. Loading the form or clicking BtnOperation draws a
''' random radius, shows it with its diameter, clears both answer boxes and restarts a 120-second
''' countdown. Timer1 takes one second off Chrono's text each tick and locks the inputs at zero.
''' BtnReponse builds the expected perimeter and area strings, reveals the worked formulas and
''' grades the typed text against them, so answers must match the number format and unit suffix
''' exactly.
''' </summary>
Public Class JeuxPFCercle
    Private Sub JeuxPFCercle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim NbRC As Integer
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
        ' Chrono's text is the only record of remaining seconds, and the tick and answer handlers
        ' convert it back to a number implicitly.
        Chrono.Text = 120
        Randomize()
        ' Rnd returns a value from 0 up to but not including 1, so NbRC ranges from 5 to 54; for
        ' example, 0.5 gives 30, shown with a diameter of 60.
        NbRC = (Int(50 * (Rnd() + 0)) + 5)
        Lon.Text = NbRC.ToString + "m"
        Rayon.Text = NbRC
        Diametre.Text = NbRC * 2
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
        Dim Reponse2Ok As Double
        Dim ReponseOk As Double
        ' With radius 30, the perimeter is 60 x 3.14 = 188.4 and the area is 30 x 30 x 3.14 =
        ' 2826. ToString formats these with the current culture's decimal separator.
        ReponseOk = Math.Round(Diametre.Text * 3.14, 3)
        Reponse2Ok = Math.Round(Rayon.Text * Rayon.Text * 3.14, 3)
        ' These hidden labels hold the exact strings, units included, that the typed answers are
        ' compared against below.
        Tampon1Ok.Text = ReponseOk.ToString + "m"
        Tampon2Ok.Text = Reponse2Ok.ToString + "m²"
        Me.ReponseOk.Text = "P = " + (Int(Diametre.Text)).ToString + "m x 3,14 = " + ReponseOk.ToString + "m"
        Me.Reponse2Ok.Text = "A = " + (Int(Rayon.Text)).ToString + "m x " + (Int(Rayon.Text)).ToString + "m x 3,14 = " + Reponse2Ok.ToString + "m²"
        ' Every click shows the worked solution (masquer1 and Masquer2 hide ReponseOk and
        ' Reponse2Ok); after time-up nothing is graded and the time-up result stays.
        DefAire.Visible = True
        DefPerimetre.Visible = True
        masquer1.Visible = False
        Masquer2.Visible = False
        If Chrono.Text = 0 Then Exit Sub

        ' The four conditions cover every right/wrong pairing, so exactly one branch runs; each
        ' one stops the timer and disables both answer boxes.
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
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
        End If
        ' Only the perimeter is right, so only the RaterSurface message is shown.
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
        ' Only the area is right, so only the RaterPerimetre message is shown.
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
    ''' <summary>
    ''' Starts a new round like the Load handler does, and also hides the results and definitions
    ''' left over from the previous round.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        Dim NbRC As Integer
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        DefAire.Visible = False
        DefPerimetre.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        masquer1.Visible = True
        Masquer2.Visible = True
        Timer1.Start()
        Chrono.Text = 120
        Randomize()
        NbRC = (Int(50 * (Rnd() + 0)) + 5)
        Lon.Text = NbRC.ToString + "m"
        Rayon.Text = Lon.Text
        Rayon.Text = NbRC
        Diametre.Text = NbRC * 2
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
        ' The text is converted to a number, decremented and written back; at zero the inputs
        ' lock, and later answer clicks skip grading.
        Chrono.Text -= 1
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
