''' <summary>
''' Runs a timed circle exercise in which the student computes a circle's perimeter and area from a
''' random radius. Load and BtnOperation_Click each start a round: they pick the radius, fill the
''' Rayon and Diametre labels, reset the visuals and start Timer1 with Chrono at 180.
''' BtnReponse_Click computes the expected answers, keeps them as text in Tampon1Ok and Tampon2Ok,
''' and grades the two text boxes against them. Timer1_Tick counts Chrono down and ends the round at
''' zero. The controls' visibility and Chrono's text are the only state the handlers share.
''' </summary>
Public Class JeuxPACercle

    Private Sub JeuxPACercle_Load(sender As Object, e As EventArgs) Handles MyBase.Load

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
        Chrono.Text = "180"

        Randomize()
        ' Rnd returns a value in [0, 1), so Int gives 0 to 49 and the radius falls between 5 and
        ' 54; for example, Rnd 0.3 gives 15 + 5 = 20 m.
        Dim lot As Integer = Int(50 * (Rnd() + 0)) + 5
        Lon.Text = lot.ToString & "m"
        ' Rayon and Diametre hold bare numbers because the answer handler reads them back with
        ' CDbl and Int; only Lon carries the unit.
        Rayon.Text = lot
        Diametre.Text = lot * 2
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


        ' The perimeter uses the diameter and the area uses the radius squared, both with 3.14 and
        ' rounded to three decimals; a radius of 20 gives 40 × 3.14 = 125.6 and 20 × 20 × 3.14 =
        ' 1256.
        Dim resultat1 As Double = Math.Round((CDbl(Diametre.Text) * 3.14), 3)
        Dim resultat2 As Double = Math.Round(CDbl(Rayon.Text) * CDbl(Rayon.Text) * 3.14, 3)
        ' The graded answers are these exact strings, unit included, so a typed answer counts only
        ' if it matches ToString's number format plus "m" or "m²" character for character.
        Tampon1Ok.Text = resultat1.ToString & "m"
        Tampon2Ok.Text = resultat2.ToString & "m²"

        ReponseOk.Text = "P = " & Int(Diametre.Text).ToString & "m" & " x 3,14 = " & resultat1.ToString & "m"
        Reponse2Ok.Text = "A = " & Int(Rayon.Text).ToString & "m" & " x " & Int(Rayon.Text).ToString & "m" & " x 3,14 = " & resultat2.ToString & "m²"
        ' Every click shows the worked solution (masquer1 and Masquer2 hide ReponseOk and
        ' Reponse2Ok); after time-up nothing is graded and the time-up result stays.
        DefAire.Visible = True
        DefPerimetre.Visible = True
        masquer1.Visible = False
        Masquer2.Visible = False
        ' Chrono holds text, and here it is compared with 0 through implicit conversion.
        If Chrono.Text = 0 Then Exit Sub

        ' Reponse is checked against the perimeter and Reponse2 against the area; the four tests
        ' cover each combination exactly once, and every branch stops the timer and locks both
        ' boxes.
        If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then

            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False 'empecher de manipuler la text box
            Reponse2.Enabled = False 'empecher de manipuler la text box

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
            Reponse.Enabled = False 'empecher de manipuler la text box
            Reponse2.Enabled = False 'empecher de manipuler la text box
        End If

        ' The perimeter is right and the area is wrong, so only the surface message is shown.
        If Reponse.Text = Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False 'empecher de manipuler la text box
            Reponse2.Enabled = False 'empecher de manipuler la text box
            RaterSurface.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
        End If
        ' The area is right and the perimeter is wrong, so only the perimeter message is shown.
        If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
            Timer1.Stop()
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = False 'empecher de manipuler la text box
            Reponse2.Enabled = False 'empecher de manipuler la text box
            RaterPerimetre.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Starts a new round with the same resets as Load: a fresh radius, the countdown back at 180,
    ''' and the previous answers and solution text cleared.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click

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
        Chrono.Text = "180"

        Randomize()
        Dim lot As Integer = Int(50 * (Rnd() + 0)) + 5
        Lon.Text = lot.ToString & "m"
        Rayon.Text = Lon.Text
        Rayon.Text = lot
        Diametre.Text = lot * 2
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

        ' The text is converted to a number, decremented and written back, so 180 ticks bring it
        ' to zero.
        Chrono.Text -= 1

        ' At zero the round counts as failed and both boxes are locked; a later answer click only
        ' reveals the solution.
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
