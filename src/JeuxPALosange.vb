''' <summary>
''' Runs a timed rhombus exercise: it draws random diagonals and a side, shows them with an "m"
''' suffix, and asks for the perimeter and the area. Form load and BtnOperation_Click run the same
''' setup, which resets the display, refills both answer boxes' targets and restarts Timer1 with
''' Chrono at 180. BtnReponse_Click recomputes both results from the unit-free copies Gd2, Pd2 and
''' cote2, then grades the typed text. Timer1_Tick counts Chrono down and ends the round at zero.
''' </summary>
Public Class JeuxPALosange

    Private Sub JeuxPALosange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' Chrono holds the countdown as text; Timer1_Tick decrements it by one per tick through
        ' implicit string-to-number conversion.
        Chrono.Text = 180

        Dim ImplPetite As Integer
        Dim ImplGrande As Integer
        Dim Plargeur As Integer

        Randomize()

        ' Both offsets fall in 0..24, since Rnd returns a value in [0, 1).
        ImplPetite = Int(25 * (Rnd + 0))
        ImplGrande = Int(25 * (Rnd + 0))

        ' Plargeur falls in 25..74, so every side and diagonal stays at least 1. For example,
        ' Plargeur 40, ImplPetite 10 and ImplGrande 5 give Pd 30m, Gd 50m and side 35m.
        Plargeur = Int(50 * (Rnd + 0)) + 25

        Pd.Text = CStr(Plargeur - ImplPetite) & "m"
        Gd.Text = CStr(Plargeur + ImplPetite) & "m"
        Cote.Text = CStr(Plargeur - ImplGrande) & "m"


        ' These unit-free copies are the values BtnReponse_Click parses for arithmetic, because
        ' Pd, Gd and Cote carry the "m" suffix.
        Gd2.Text = Plargeur + ImplPetite
        Pd2.Text = Plargeur - ImplPetite
        cote2.Text = Plargeur - ImplGrande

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


    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' deux tampons pour la réponse calculée par l'ordi
        Dim Reponse2A As Double
        Dim ReponseA As Integer

        ' Perimeter is four times the side, so a side of 35 gives 140.
        ReponseA = cote2.Text * 4

        ' Area is half the product of the diagonals, held as Double because the product can be
        ' odd: 50 x 30 / 2 = 750, but 49 x 31 / 2 = 759.5, which is formatted with the current
        ' culture's decimal separator.
        Reponse2A = Int(Gd2.Text) * Int(Pd2.Text) / 2

        ' affectation des textesboxes
        Tampon1Ok.Text = CStr(ReponseA & "m")
        ' Tampon1Ok and Tampon2Ok hold the exact strings the typed answers are compared against,
        ' units included, such as "140m" and "750m²".
        Tampon2Ok.Text = CStr(Reponse2A & "m²")


        ReponseOk.Text = "P = (" & Int(cote2.Text) & "m) x 4 = " & ReponseA & "m"

        Reponse2Ok.Text = "A = (" & Int(Gd2.Text) & "m x " & Int(Pd2.Text) & "m) / 2 = " & Reponse2A & "m²"
        ' Every click shows the worked solution (masquer1 and Masquer2 hide ReponseOk and
        ' Reponse2Ok); after time-up nothing is graded and the time-up result stays.
        masquer1.Visible = False
        Masquer2.Visible = False
        If Me.Chrono.Text = 0 Then Exit Sub

        ' Each comparison is an exact string match, so "140" without the "m" counts as wrong.
        ' Exactly one of the four following branches matches.
        If Me.Reponse.Text = Me.Tampon1Ok.Text And Me.Reponse2.Text = Me.Tampon2Ok.Text Then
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
        ' Both answers wrong: this shows the failure image and text.
        If Me.Reponse.Text <> Me.Tampon1Ok.Text And Me.Reponse2.Text <> Me.Tampon2Ok.Text Then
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
        ' Perimeter right but area wrong: only RaterSurface is shown.
        If Me.Reponse.Text = Me.Tampon1Ok.Text And Me.Reponse2.Text <> Me.Tampon2Ok.Text Then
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


        ' Area right but perimeter wrong: only RaterPerimetre is shown.
        If Me.Reponse.Text <> Me.Tampon1Ok.Text And Me.Reponse2.Text = Me.Tampon2Ok.Text Then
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
    ''' Starts a new round with the same reset and draw as form load.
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
        masquer1.Visible = True
        Masquer2.Visible = True
        Timer1.Start()
        Chrono.Text = 180

        Dim ImplPetite As Integer
        Dim ImplGrande As Integer
        Dim Plargeur As Integer

        Randomize()

        ImplPetite = Int(25 * (Rnd + 0))
        ImplGrande = Int(25 * (Rnd + 0))

        Plargeur = Int(50 * (Rnd + 0)) + 25

        Pd.Text = CStr(Plargeur - ImplPetite) & "m"
        Gd.Text = CStr(Plargeur + ImplPetite) & "m"
        Cote.Text = CStr(Plargeur - ImplGrande) & "m"

        Gd2.Text = Plargeur + ImplPetite
        Pd2.Text = Plargeur - ImplPetite
        cote2.Text = Plargeur - ImplGrande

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
        Chrono.Text -= 1

        ' At zero, the round ends as a failure with TempsFini shown and both answer boxes locked.
        ' BtnReponse_Click then skips grading.
        If Me.Chrono.Text = 0 Then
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
