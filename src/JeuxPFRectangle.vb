''' <summary>
''' A timed rectangle exercise: each round draws random sides, shows them, and grades typed
''' perimeter and area against computed answers. The load handler and BtnOperation_Click set up a
''' round the same way: they reset the result controls, restart Timer1 with Chrono at 120 and draw
''' new sides. Timer1_Tick counts Chrono's text down and ends the round at zero. BtnReponse_Click
''' rebuilds both answers from the Longueur and Largeur text, shows the solution and grades unless
''' time is up. Chrono's text is the shared countdown state, converted between string and number
''' implicitly.
''' </summary>
Public Class JeuxPFRectangle
    Private Sub JeuxPFRectangle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        Chrono.Text = "120"
        Dim LongueurRectangle As Integer
        Dim LargeurRectangle As Integer
        Randomize()
        ' Rnd is in [0, 1) and Int floors, so this gives 0..24 and the next line gives 25..74.
        LongueurRectangle = Int(25 * (Rnd + 0))
        LargeurRectangle = Int(50 * (Rnd + 0)) + 25
        ' The shown length is the sum and the width the difference, so length ranges 25..98, width
        ' 1..74, and length is never below width; for example 10 and 40 give 50m by 30m.
        Lon.Text = (LargeurRectangle + LongueurRectangle).ToString + "m"
        Larg.Text = (LargeurRectangle - LongueurRectangle).ToString + "m"
        ' Bare numbers go here, without "m", so BtnReponse_Click can convert them with Int, while
        ' Lon and Larg carry the unit for display.
        Longueur.Text = (LargeurRectangle + LongueurRectangle)
        Largeur.Text = (LargeurRectangle - LongueurRectangle)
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

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Dim ReponseRectangle As Integer
        Dim ReponseRectangle2 As Integer
        ' With 50 and 30 this gives a perimeter of (50 + 30) x 2 = 160 and an area of 50 x 30 =
        ' 1500.
        ReponseRectangle = (Int(Longueur.Text) + Int(Largeur.Text)) * 2
        ReponseRectangle2 = (Int(Longueur.Text) * Int(Largeur.Text))
        ' These strings are the exact targets the typed answers are compared with, so the unit
        ' must be typed too: "160m" matches, but "160" or "160 m" does not.
        Tampon1Ok.Text = (ReponseRectangle.ToString + "m")
        Tampon2Ok.Text = (ReponseRectangle2.ToString + "m²")
        ReponseOk.Text = "P = (" + Int(Longueur.Text).ToString + "m + " + Int(Largeur.Text).ToString + "m" + ") x 2" + " = " + ReponseRectangle.ToString + "m"
        Reponse2Ok.Text = "A = " + Int(Longueur.Text).ToString + "m" + " x " + Int(Largeur.Text).ToString + "m" + " = " + ReponseRectangle2.ToString + "m²"
        ' Every click shows the worked solution (masquer1 and Masquer2 hide ReponseOk and
        ' Reponse2Ok); after time-up nothing is graded and the time-up result stays.
        DefAire.Visible = True
        DefPerimetre.Visible = True
        masquer1.Visible = False
        Masquer2.Visible = False
        ' Chrono holds text, so this comparison relies on implicit conversion of "0" to a number.
        If Chrono.Text = 0 Then Exit Sub


        ' The four tests cover every right/wrong combination and exactly one matches; each stops
        ' the timer and locks both inputs.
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

        ' Correct perimeter but wrong area shows RaterSurface.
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

        ' Correct area but wrong perimeter shows RaterPerimetre.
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

    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        ' Grading and time-up only ever show indicators, so a new round must hide everything the
        ' previous one left visible.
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
        ' The countdown restarts from 120 ticks for each new round.
        Chrono.Text = "120"
        Dim LongueurRectangle As Integer
        Dim LargeurRectangle As Integer
        Randomize()
        LongueurRectangle = Int(25 * (Rnd + 0))
        LargeurRectangle = Int(50 * (Rnd + 0)) + 25
        Lon.Text = (LargeurRectangle + LongueurRectangle).ToString + "m"
        Larg.Text = (LargeurRectangle - LongueurRectangle).ToString + "m"
        Longueur.Text = (LargeurRectangle + LongueurRectangle)
        Largeur.Text = (LargeurRectangle - LongueurRectangle)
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

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and stored back, so "120" becomes "119".
        Chrono.Text -= 1
        ' Time-up shows ImageRater with TempsFini but not TexteRater, and disables both inputs.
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
