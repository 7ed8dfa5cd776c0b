''' <summary>
''' A rectangle quiz form that asks the player for a rectangle's perimeter and area before a
''' countdown runs out. The Load handler and BtnOperation start a round: they pick random
''' dimensions, reset every result indicator, set Chrono to 180 and start Timer1. Timer1_Tick counts
''' Chrono down and ends the round at zero. BtnReponse computes the expected answers into Tampon1Ok
''' and Tampon2Ok, reveals the worked solution and grades both answer boxes by exact text match.
''' Chrono's text is the countdown state that both the tick and the grading read.
''' </summary>
Public Class JeuxPARectangle

    ''' <summary>
    ''' Sets up the first round with the same steps as BtnOperation_Click, so any change to round
    ''' setup must be made in both places.
    ''' </summary>
    Private Sub JeuxPARectangle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '*******************************************************************************************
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
        ' Load and Tick both run on the UI thread, so no tick can run before Chrono is set to 180
        ' on the next line.
        Timer1.Start()
        Chrono.Text = "180"


        '********************Creation aleatoire de nombres
        Dim jour As Integer
        Dim mois As Integer
        Randomize()
        ' mois falls in 0..24 and jour in 25..74, so the length jour+mois is 25..98 and the width
        ' jour-mois is 1..74, never below 1; for example, jour 40 and mois 10 give 50m by 30m.
        mois = Int(25 * (Rnd() + 0))
        jour = Int(50 * (Rnd() + 0)) + 25
        Lon.Text = (jour + mois).ToString & "m"
        Larg.Text = (jour - mois).ToString & "m"

        ' Longueur and Largeur hold the bare numbers that BtnReponse_Click reads back, while Lon
        ' and Larg carry the "m" suffix for display only.
        Longueur.Text = jour + mois
        Largeur.Text = jour - mois

        '*********************************************************************************************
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
        '**********************************************************************************************

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Dim quotient As Integer
        Dim quotient2 As Integer
        ' With a length of 50 and a width of 30, quotient is (50+30)*2=160 and quotient2 is
        ' 50*30=1500.
        quotient = (Int(Longueur.Text) + Int(Largeur.Text)) * 2
        quotient2 = Int(Longueur.Text) * Int(Largeur.Text)

        ' The expected answers include their units, so the player must type "160m" and "1500m²"
        ' exactly; "160" or "160 m" is graded as wrong.
        Tampon1Ok.Text = quotient.ToString & "m"
        Tampon2Ok.Text = quotient2.ToString & "m²"

        ReponseOk.Text = "P = (" & Int(Longueur.Text).ToString & "m + " & Int(Largeur.Text).ToString & "m) x 2 = " & quotient.ToString & "m"

        '*********************************************************************
        Reponse2Ok.Text = "A = " & Int(Longueur.Text).ToString & "m x " & Int(Largeur.Text).ToString & "m = " & quotient2.ToString & "m²"
        ' Every click shows the worked solution (masquer1 and Masquer2 hide ReponseOk and
        ' Reponse2Ok); after time-up nothing is graded and the time-up result stays.
        DefAire.Visible = True
        DefPerimetre.Visible = True
        masquer1.Visible = False
        Masquer2.Visible = False
        ' Chrono.Text is compared to 0 through implicit numeric conversion; at zero, Timer1_Tick
        ' has already ended the round.
        If Chrono.Text = 0 Then Exit Sub

        ' The four conditions cover each right/wrong pair exactly once, and no block changes the
        ' compared texts, so exactly one block runs per click; each block stops the timer and
        ' locks both answer boxes.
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
        '*********************************************************************************************

        '*********************************************************************************************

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
        '*********************************************************************************************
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
        '*********************************************************************************************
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

        '*********************************************************************************************
    End Sub

    ''' <summary>
    ''' Starts a new round, clearing everything that the previous answer or time-up revealed; it
    ''' must stay in step with the Load handler.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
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
        Chrono.Text = "180"

        Dim jour As Integer
        Dim mois As Integer
        Randomize()
        mois = Int(25 * (Rnd() + 0))
        jour = Int(50 * (Rnd() + 0)) + 25
        Lon.Text = (jour + mois).ToString & "m"
        Larg.Text = (jour - mois).ToString & "m"

        Longueur.Text = jour + mois
        Largeur.Text = jour - mois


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


    'Dérouler le timer
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Chrono's text is converted to a number, decremented and written back as text; at 0 the
        ' round ends with the time-up picture and message and locks both answer boxes, while the
        ' solution stays hidden until BtnReponse is clicked.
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
