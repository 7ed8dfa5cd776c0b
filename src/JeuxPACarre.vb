''' <summary>
''' Runs a timed exercise on a square. Each round draws a side length, shows it as both length and
''' width, and asks for the perimeter and the area. The load handler and BtnOperation set up a round
''' the same way: they reset the result controls, restart Timer1 from 180 and store the bare side in
''' Longueur.Text. BtnReponse reads that side back, writes the expected answers into the hidden
''' Tampon1Ok and Tampon2Ok labels, and grades both text boxes against them. Timer1_Tick counts
''' Chrono down and ends the round at zero, after which BtnReponse no longer grades.
''' </summary>
Public Class JeuxPACarre

    Private Sub JeuxPACarre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        Dim monNb As Integer
        ' Int(50 * Rnd()) lies in 0..49, so the side is 5..54; for example, a Rnd of 0.3 gives 15
        ' + 5 = 20, displayed as "20m".
        monNb = CInt(Int(50 * (Rnd() + 0)) + 5)
        Lon.Text = monNb.ToString & ("m")
        Larg.Text = Lon.Text
        ' Longueur keeps the number without the "m" unit, so BtnReponse can convert it straight
        ' back with Int.
        Longueur.Text = monNb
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
        Dim nbreErreur As Integer
        ' The perimeter is side x 4 and the area is side x side; a side of 20 gives the expected
        ' strings "80m" and "400m²".
        nbreErreur = Int(Longueur.Text) * 4
        Dim nbreErreur2 As Integer
        nbreErreur2 = Int(Longueur.Text) * Int(Longueur.Text)
        Tampon1Ok.Text = nbreErreur.ToString() + "m"
        Tampon2Ok.Text = nbreErreur2.ToString() + "m²"
        ReponseOk.Text = "P = " + Int(Longueur.Text).ToString() + "m x 4 = " + nbreErreur.ToString() + "m"
        Reponse2Ok.Text = "A = " + Int(Longueur.Text).ToString() + "m x " + Int(Longueur.Text).ToString() + "m = " + nbreErreur2.ToString() + "m²"
        ' Every click shows the worked solution (masquer1 and Masquer2 hide ReponseOk and
        ' Reponse2Ok); after time-up nothing is graded and the time-up result stays.
        DefAire.Visible = True
        DefPerimetre.Visible = True
        masquer1.Visible = False
        Masquer2.Visible = False
        If Chrono.Text = 0 Then Exit Sub
        ' Grading is an exact string comparison, so an answer counts only when typed with its unit
        ' exactly as built above: "80m" and "400m²", whereas "80" or "80 m" counts as wrong. The
        ' four conditions exclude each other, so exactly one branch runs per graded click.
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
        ' If the perimeter is right but the area is wrong, RaterSurface is shown; the next block
        ' handles the reverse case and shows RaterPerimetre.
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
    ''' Starts a new round with the same steps as the load handler, which also clears the previous
    ''' round's verdict, definitions, solution and typed answers.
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
        Randomize()
        Dim monNb As Integer
        monNb = CInt(Int(50 * (Rnd() + 0)) + 5)
        Lon.Text = monNb.ToString & ("m")
        Larg.Text = Lon.Text
        Longueur.Text = monNb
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
        ' Chrono holds the remaining count as text, and both the subtraction and the comparison
        ' with 0 rely on implicit string-to-number conversion. Starting from "180", it reaches 0
        ' after 180 ticks.
        Chrono.Text -= 1
        ' At zero the round ends as lost: the timer stops and both answer boxes lock until
        ' BtnOperation starts a new round.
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
